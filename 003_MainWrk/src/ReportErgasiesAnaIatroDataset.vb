''' <summary>The works each doctor did, for the works-per-doctor report.</summary>
Partial Public Class ReportErgasiesAnaIatroDataset
    Inherits cTypedDataSet

    Public Sub New()
        ' The table's type is ErgasiesAnaIatroDataTableDataTable, while the table itself is named
        ' ErgasiesAnaIatroDataTable; the property below must use that exact name.
        MyBase.New("ReportErgasiesAnaIatroDataset", New ErgasiesAnaIatroDataTableDataTable)
    End Sub

    Public ReadOnly Property ErgasiesAnaIatroDataTable As ErgasiesAnaIatroDataTableDataTable
        Get
            Return Table(Of ErgasiesAnaIatroDataTableDataTable)("ErgasiesAnaIatroDataTable")
        End Get
    End Property

    Public Class ErgasiesAnaIatroDataTableDataTable
        Inherits cTypedTable(Of ErgasiesAnaIatroDataTableRow)

        Public Sub New()
            ' One row per work: its date, patient, tooth number, description, price and notes,
            ' followed by the doctor's name and CONF_PROVIDER_FULL_NAME.
            MyBase.New("ErgasiesAnaIatroDataTable", "ID", GetType(Integer), "DATEADDED", GetType(Date), "PATIENT_FULL_NAME", GetType(String),
                       "TOOTHNUMBER", GetType(Integer), "DESCRIPTION", GetType(String), "PRICE", GetType(Double), "NOTES", GetType(String),
                       "PROVIDER_FULL_NAME", GetType(String), "CONF_PROVIDER_FULL_NAME", GetType(String))
        End Sub
    End Class

    Public Class ErgasiesAnaIatroDataTableRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub
    End Class
End Class
