''' <summary>The address book of contacts (suppliers, labs, colleagues).</summary>
Partial Public Class dsContacts
    Inherits cTypedDataSet

    Public Sub New()
        ' The only table of this dataset. It is found again by the name "CONTACTS".
        MyBase.New("dsContacts", New CONTACTSDataTable)
    End Sub

    Public ReadOnly Property CONTACTS As CONTACTSDataTable
        Get
            Return Table(Of CONTACTSDataTable)("CONTACTS")
        End Get
    End Property

    Public Class CONTACTSDataTable
        Inherits cTypedTable(Of CONTACTSRow)

        Public Sub New()
            ' Apart from the Integer ID and the two Date columns, BIRTHDATE and DATECREATED, every
            ' column is text. There is no SetKeyID call, so the table has no primary key and
            ' FindByID throws on it.
            MyBase.New("CONTACTS",
                       "ID", GetType(Integer), "FIRSTNAME", GetType(String), "LASTNAME", GetType(String), "MIDDLENAME", GetType(String),
                       "COMPANY", GetType(String), "ADDRESS", GetType(String), "STATEREGION", GetType(String), "CITY", GetType(String),
                       "POSTALCODE", GetType(String), "COUNTRY", GetType(String), "MOBILEPHONE", GetType(String), "HOMEPHONE", GetType(String),
                       "WORKPHONE", GetType(String), "OTHERPHONE", GetType(String), "FAX", GetType(String), "EMAIL", GetType(String),
                       "WEBPAGE", GetType(String), "BIRTHDATE", GetType(Date), "PROFESSION", GetType(String), "DATECREATED", GetType(Date),
                       "NOTES", GetType(String))
        End Sub
    End Class

    Public Class CONTACTSRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            ' This row class has no typed properties. Its fields are read through the DataRow
            ' indexer.
            MyBase.New(Builder)
        End Sub
    End Class
End Class
