''' <summary>The payment methods an invoice can name.</summary>
Partial Public Class dsPaymentMethods
    Inherits cTypedDataSet

    Public Sub New()
        ' Registers the set's only table, created empty; the set holds only what a caller loads
        ' into it.
        MyBase.New("dsPaymentMethods", New PAYMENT_METHODSDataTable)
    End Sub

    Public ReadOnly Property PAYMENT_METHODS As PAYMENT_METHODSDataTable
        Get
            Return Table(Of PAYMENT_METHODSDataTable)("PAYMENT_METHODS")
        End Get
    End Property

    Public Class PAYMENT_METHODSDataTable
        Inherits cTypedTable(Of PAYMENT_METHODSRow)

        Public Sub New()
            ' E_INVOICE_TYPE and DEFAULT are Shorts, not Booleans or enums; the columns follow the
            ' same name and type pair order as the other sets.
            MyBase.New("PAYMENT_METHODS", "ID", GetType(Integer), "NAME", GetType(String), "E_INVOICE_TYPE", GetType(Short), "DEFAULT", GetType(Short))
        End Sub

        ''' <summary>
        ''' Columns("ID") returns Nothing when no column has that name, so these three properties
        ''' depend on the names given in the constructor; DEFAULT has no column property.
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

        Public ReadOnly Property E_INVOICE_TYPEColumn As DataColumn
            Get
                Return Columns("E_INVOICE_TYPE")
            End Get
        End Property
    End Class

    Public Class PAYMENT_METHODSRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        Public Property ID As Integer
            Get
                Return GetValue(Of Integer)("ID")
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' NAME goes through GetValue(Of String) and the indexer; E_INVOICE_TYPE and DEFAULT have
        ''' no row property and are read by name.
        ''' </summary>
        Public Property NAME As String
            Get
                Return GetValue(Of String)("NAME")
            End Get
            Set(ByVal value As String)
                Me("NAME") = value
            End Set
        End Property
    End Class
End Class
