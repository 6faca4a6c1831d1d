''' <summary>The invoice series (name, abbreviation, next number, e-invoice type).</summary>
Partial Public Class dsSeries
    Inherits cTypedDataSet

    Public Sub New()
        ' Registers the set's only table, created empty and filled by the caller.
        MyBase.New("dsSeries", New SERIESDataTable)
    End Sub

    Public ReadOnly Property SERIES As SERIESDataTable
        Get
            Return Table(Of SERIESDataTable)("SERIES")
        End Get
    End Property

    Public Class SERIESDataTable
        Inherits cTypedTable(Of SERIESRow)

        Public Sub New()
            ' SERIAL_NUMBER is an Integer kept per series. INVOICES carries only
            ' SERIES_ABBREVIATION as text and has no series id column, so the abbreviation is the
            ' only link between the two tables as declared.
            MyBase.New("SERIES", "ID", GetType(Integer), "NAME", GetType(String), "ABBREVIATION", GetType(String), "SERIAL_NUMBER", GetType(Integer),
                       "SERIES_TYPE", GetType(Short), "E_INVOICE_TYPE", GetType(Short), "DEFAULT", GetType(Short))
        End Sub

        ''' <summary>
        ''' These return Nothing when the name is absent, as DataColumnCollection's string indexer
        ''' does; SERIAL_NUMBER, SERIES_TYPE and DEFAULT have no column property.
        ''' </summary>
        Public ReadOnly Property IDColumn As DataColumn
            Get
                Return Columns("ID")
            End Get
        End Property

        Public ReadOnly Property NAMEColumn As DataColumn
            Get
                Return Columns("NAME")
            End Get
        End Property

        Public ReadOnly Property ABBREVIATIONColumn As DataColumn
            Get
                Return Columns("ABBREVIATION")
            End Get
        End Property

        Public ReadOnly Property E_INVOICE_TYPEColumn As DataColumn
            Get
                Return Columns("E_INVOICE_TYPE")
            End Get
        End Property
    End Class

    Public Class SERIESRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        ''' <summary>
        ''' Each property reads through GetValue and writes through the row's indexer by column
        ''' name; SERIAL_NUMBER, SERIES_TYPE, E_INVOICE_TYPE and DEFAULT are reached by name only.
        ''' </summary>
        Public Property ID As Integer
            Get
                Return GetValue(Of Integer)("ID")
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property NAME As String
            Get
                Return GetValue(Of String)("NAME")
            End Get
            Set(ByVal value As String)
                Me("NAME") = value
            End Set
        End Property

        Public Property ABBREVIATION As String
            Get
                Return GetValue(Of String)("ABBREVIATION")
            End Get
            Set(ByVal value As String)
                Me("ABBREVIATION") = value
            End Set
        End Property
    End Class
End Class
