''' <summary>The providers: the users, doctors and chairs of the practice.</summary>
Partial Public Class dsProviders
    Inherits cTypedDataSet

    Public Sub New()
        MyBase.New("dsProviders", New PROVIDERSDataTable)
    End Sub

    Public ReadOnly Property PROVIDERS As PROVIDERSDataTable
        Get
            ' Looked up by the name PROVIDERSDataTable gives its base; the two strings must stay
            ' equal.
            Return Table(Of PROVIDERSDataTable)("PROVIDERS")
        End Get
    End Property

    Public Class PROVIDERSDataTable
        Inherits cTypedTable(Of PROVIDERSRow)

        Public Sub New()
            ' PROVIDERTYPE holds a modEnums.ProviderType value from 0 to 3. The CH day columns,
            ' CHDEFAULT and CHHIDE are Decimals, while NOT_IN_APPOINTMENT and STATUS are Shorts.
            MyBase.New("PROVIDERS",
                       "ID", GetType(Integer), "PROVIDERTYPE", GetType(Integer), "NAME", GetType(String), "ABBREVIATION", GetType(String),
                       "CHMONDAY", GetType(Decimal), "CHTUESDAY", GetType(Decimal), "CHWEDNESDAY", GetType(Decimal), "CHTHURSDAY", GetType(Decimal),
                       "CHFRIDAY", GetType(Decimal), "CHSATURDAY", GetType(Decimal), "CHSUNDAY", GetType(Decimal), "NOTES", GetType(String),
                       "APPOINTMENTCOLOR", GetType(Integer), "CHDEFAULT", GetType(Decimal), "CHHIDE", GetType(Decimal), "LISTPOSITION", GetType(Integer),
                       "NOT_IN_APPOINTMENT", GetType(Short), "LAST_NAME", GetType(String), "MOBILE_PHONE", GetType(String), "LANDLINE_PHONE", GetType(String),
                       "PASSWORD", GetType(String), "ROLE", GetType(Integer), "STATUS", GetType(Short))
        End Sub
    End Class

    Public Class PROVIDERSRow
        Inherits cTypedRow

        ''' <summary>
        ''' PROVIDERSRow adds no properties, so every column, PASSWORD included, is reached by name
        ''' through the row's indexer.
        ''' </summary>
        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub
    End Class
End Class
