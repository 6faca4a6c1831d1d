''' <summary>The treatments recorded on a patient's teeth, and the treatment categories.</summary>
Partial Public Class dsPatientTreatment
    Inherits cTypedDataSet

    Public Sub New()
        ' Both tables are put into one set, but no relation or key between them is declared here.
        MyBase.New("dsPatientTreatment", New PatientTreatmentDataTable, New TREATMENT_CATEGORIESDataTable)
    End Sub

    Public ReadOnly Property PatientTreatment As PatientTreatmentDataTable
        Get
            ' The lookup name must match the one PatientTreatmentDataTable passes to its base;
            ' modReportData.PatientTreatments also names its own result table PatientTreatment.
            Return Table(Of PatientTreatmentDataTable)("PatientTreatment")
        End Get
    End Property

    Public ReadOnly Property TREATMENT_CATEGORIES As TREATMENT_CATEGORIESDataTable
        Get
            Return Table(Of TREATMENT_CATEGORIESDataTable)("TREATMENT_CATEGORIES")
        End Get
    End Property

    Public Class PatientTreatmentDataTable
        Inherits cTypedTable(Of PatientTreatmentRow)

        Public Sub New()
            ' TreatmentCategory is a Short that holds a modEnums.TreatmentCategory value (0
            ' existing work, 1 plan, 2 other doctor). Price is a Double, while the invoice total
            ' is a Decimal, so sums across the two need a conversion. Photo is typed Object, so
            ' the column accepts any value.
            MyBase.New("PatientTreatment",
                       "ID", GetType(Integer), "PatientID", GetType(Integer), "ToothNumber", GetType(Short), "TreatmentWork", GetType(Integer),
                       "Price", GetType(Double), "DateAdded", GetType(Date), "TreatmentCategory", GetType(Short), "Notes", GetType(String),
                       "Photo", GetType(Object), "AutoXrewsi", GetType(Boolean), "Xrwma", GetType(String),
                       "GefyraApo", GetType(Integer), "GefyraEws", GetType(Integer), "z_order", GetType(Integer),
                       "Panw", GetType(Boolean), "Katw", GetType(Boolean), "Aristera", GetType(Boolean), "Deksia", GetType(Boolean),
                       "KentroA", GetType(Boolean), "KentroD", GetType(Boolean), "Afxenika", GetType(Boolean), "Epifaneias", GetType(Boolean),
                       "Vothriou", GetType(Boolean), "PERIOXI_FRAGMOU", GetType(String))
        End Sub
    End Class

    Public Class PatientTreatmentRow
        Inherits cTypedRow

        ''' <summary>
        ''' Rows are built from the DataRowBuilder that ADO.NET supplies when the table creates a
        ''' row; because the constructor is Friend, code outside this assembly gets rows from the
        ''' table, not through New.
        ''' </summary>
        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub
    End Class

    Public Class TREATMENT_CATEGORIESDataTable
        Inherits cTypedTable(Of TREATMENT_CATEGORIESRow)

        Public Sub New()
            MyBase.New("TREATMENT_CATEGORIES", "ID", GetType(Integer), "DESCRIPTION", GetType(String), "SORT_ORDER", GetType(Integer))
        End Sub
    End Class

    Public Class TREATMENT_CATEGORIESRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        ''' <summary>
        ''' The typed properties read through GetValue and write through the row's indexer by column
        ''' name, so a renamed column breaks them only at run time; DESCRIPTION has no property and
        ''' is reached through the indexer.
        ''' </summary>
        Public Property ID As Integer
            Get
                Return GetValue(Of Integer)("ID")
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property SORT_ORDER As Integer
            Get
                Return GetValue(Of Integer)("SORT_ORDER")
            End Get
            Set(ByVal value As Integer)
                Me("SORT_ORDER") = value
            End Set
        End Property
    End Class
End Class
