''' <summary>The charges and payments of each insurance fund's patients, for the insurance-fund totals report.</summary>
Partial Public Class ReportAsfalistikaTameiaSynollaDataset
    Inherits cTypedDataSet

    Public Sub New()
        ' The dataset is created with its single table; that table's name must match the name the
        ' property below looks up.
        MyBase.New("ReportAsfalistikaTameiaSynollaDataset", New AsfalistikaTameiaSynollaDataTable)
    End Sub

    Public ReadOnly Property AsfalistikaTameiaSynolla As AsfalistikaTameiaSynollaDataTable
        Get
            Return Table(Of AsfalistikaTameiaSynollaDataTable)("AsfalistikaTameiaSynolla")
        End Get
    End Property

    Public Class AsfalistikaTameiaSynollaDataTable
        Inherits cTypedTable(Of AsfalistikaTameiaSynollaRow)

        Public Sub New()
            ' Columns are passed as name and type pairs: each fund's ID and description, then the
            ' charges total, the payments total and the balance.
            MyBase.New("AsfalistikaTameiaSynolla", "ID", GetType(Integer), "DESCRIPTION", GetType(String),
                       "SUMXREWSEIS", GetType(Double), "SUMPLIRWMES", GetType(Double), "BALANCE", GetType(Double))
        End Sub
    End Class

    Public Class AsfalistikaTameiaSynollaRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub
    End Class
End Class
