''' <summary>A patient's total charges, payments and balance, for the patient's account report.</summary>
Partial Public Class ReportAstheneisXrewseisPlirwmesDataset
    Inherits cTypedDataSet

    Public Sub New()
        ' The dataset is created with its only table, whose name must match the one Table(Of ...)
        ' looks up in the property below.
        MyBase.New("ReportAstheneisXrewseisPlirwmesDataset", New ReportAstheneisXrewseisPlirwmesDataTable)
    End Sub

    Public ReadOnly Property ReportAstheneisXrewseisPlirwmes As ReportAstheneisXrewseisPlirwmesDataTable
        Get
            Return Table(Of ReportAstheneisXrewseisPlirwmesDataTable)("ReportAstheneisXrewseisPlirwmes")
        End Get
    End Property

    Public Class ReportAstheneisXrewseisPlirwmesDataTable
        Inherits cTypedTable(Of ReportAstheneisXrewseisPlirwmesRow)

        Public Sub New()
            ' Name and type pairs: the patient's ID, names and address, postcode, email and birth
            ' date, then the PERTIL1-4 and TIL1-4 text columns, and finally the three totals.
            MyBase.New("ReportAstheneisXrewseisPlirwmes",
                       "ID", GetType(Integer), "ONOMA", GetType(String), "EPONIMO", GetType(String), "PATRONIMO", GetType(String),
                       "DIEFTINSI", GetType(String), "NOMOSPERIOXI", GetType(String), "POLI", GetType(String), "TK", GetType(String),
                       "EMAIL", GetType(String), "GENISI", GetType(Date),
                       "PERTIL1", GetType(String), "PERTIL2", GetType(String), "PERTIL3", GetType(String), "PERTIL4", GetType(String),
                       "TIL1", GetType(String), "TIL2", GetType(String), "TIL3", GetType(String), "TIL4", GetType(String),
                       "SUMXREWSEIS", GetType(Double), "SUMPLIRWMES", GetType(Double), "BALANCE", GetType(Double))
        End Sub

        ''' <summary>
        ''' Each call looks the column up by name; it exists because the constructor declared it
        ''' with this exact name.
        ''' </summary>
        Public ReadOnly Property SUMXREWSEISColumn As DataColumn
            Get
                Return Columns("SUMXREWSEIS")
            End Get
        End Property

        Public ReadOnly Property SUMPLIRWMESColumn As DataColumn
            Get
                Return Columns("SUMPLIRWMES")
            End Get
        End Property

        ''' <summary>
        ''' Like the two properties above, a typo in this name would return Nothing rather than fail
        ''' at compile time.
        ''' </summary>
        Public ReadOnly Property BALANCEColumn As DataColumn
            Get
                Return Columns("BALANCE")
            End Get
        End Property
    End Class

    Public Class ReportAstheneisXrewseisPlirwmesRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            ' Friend limits the constructor to this assembly; a row receives its DataRowBuilder
            ' from the table that creates it.
            MyBase.New(Builder)
        End Sub
    End Class
End Class
