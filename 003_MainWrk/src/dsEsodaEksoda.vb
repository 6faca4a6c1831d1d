''' <summary>
''' Income and expenses: the entries, their categories, the monthly totals and tmp, a table of no
''' columns whose one row marks the categories request in ctlListEsodaEksoda.
''' </summary>
Partial Public Class dsEsodaEksoda
    Inherits cTypedDataSet

    Public Sub New()
        ' Four tables are added in this order. tmp carries no columns, and the properties below
        ' reach each table by its name.
        MyBase.New("dsEsodaEksoda", New ESODA_EKSODADataTable, New ESODA_EKSODA_CATEGORIESDataTable, New ESODA_EKSODA_TOTALSDataTable, New tmpDataTable)
    End Sub

    Public ReadOnly Property ESODA_EKSODA As ESODA_EKSODADataTable
        Get
            ' Looked up by name on each call rather than cached, so a Clone, Copy or Merge result
            ' hands out its own tables.
            Return Table(Of ESODA_EKSODADataTable)("ESODA_EKSODA")
        End Get
    End Property

    Public ReadOnly Property ESODA_EKSODA_CATEGORIES As ESODA_EKSODA_CATEGORIESDataTable
        Get
            Return Table(Of ESODA_EKSODA_CATEGORIESDataTable)("ESODA_EKSODA_CATEGORIES")
        End Get
    End Property

    Public ReadOnly Property ESODA_EKSODA_TOTALS As ESODA_EKSODA_TOTALSDataTable
        Get
            Return Table(Of ESODA_EKSODA_TOTALSDataTable)("ESODA_EKSODA_TOTALS")
        End Get
    End Property

    Public ReadOnly Property tmp As tmpDataTable
        Get
            Return Table(Of tmpDataTable)("tmp")
        End Get
    End Property

    ''' <summary>
    ''' HOSTID, HOST_TYPE (a modEnums.Hosts) and HOST_DESCRIPTION come from ctlListEsodaEksoda's
    ''' query, which adds the payments of patients, technicians and suppliers; their IDs repeat
    ''' across sources, so ID is no key here.
    ''' </summary>
    Public Class ESODA_EKSODADataTable
        Inherits cTypedTable(Of ESODA_EKSODARow)

        Public Sub New()
            ' The amounts are Double. ID gets no key or auto-increment, so rows from different
            ' sources may share an ID, and FindByID throws on this table.
            MyBase.New("ESODA_EKSODA",
                       "ID", GetType(Integer), "TRANSACTION_DATE", GetType(Date), "CATEGORY", GetType(Integer),
                       "ESODA_AMOUNT", GetType(Double), "EKSODA_AMOUNT", GetType(Double), "NOTES", GetType(String),
                       "HOSTID", GetType(Integer), "HOST_TYPE", GetType(Integer), "HOST_DESCRIPTION", GetType(String))
        End Sub

        Public ReadOnly Property HOST_TYPEColumn As DataColumn
            Get
                ' Read by name from this table's own Columns, so the column returned belongs to
                ' this instance.
                Return Columns("HOST_TYPE")
            End Get
        End Property

        Public ReadOnly Property HOST_DESCRIPTIONColumn As DataColumn
            Get
                Return Columns("HOST_DESCRIPTION")
            End Get
        End Property
    End Class

    Public Class ESODA_EKSODARow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        Public Property TRANSACTION_DATE As Date
            Get
                ' Throws StrongTypingException when the entry has no date.
                Return GetValue(Of Date)("TRANSACTION_DATE")
            End Get
            Set(ByVal value As Date)
                Me("TRANSACTION_DATE") = value
            End Set
        End Property
    End Class

    Public Class ESODA_EKSODA_CATEGORIESDataTable
        Inherits cTypedTable(Of ESODA_EKSODA_CATEGORIESRow)

        Public Sub New()
            ' Categories do have a key. New ones are numbered -1, -2 and so on until they are
            ' saved, and FindByID looks them up by ID.
            MyBase.New("ESODA_EKSODA_CATEGORIES", "ID", GetType(Integer), "CATEGORY", GetType(String), "TYPE", GetType(Short))
            SetKeyID()
        End Sub

        Public ReadOnly Property IDColumn As DataColumn
            Get
                Return Columns("ID")
            End Get
        End Property

        Public ReadOnly Property CATEGORYColumn As DataColumn
            Get
                Return Columns("CATEGORY")
            End Get
        End Property
    End Class

    Public Class ESODA_EKSODA_CATEGORIESRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        ''' <summary>0 for an income category, otherwise expenses.</summary>
        Public Property TYPE As Short
            Get
                ' The cast needs a boxed Short; the column's declared type Short ensures that for
                ' stored values. A DBNull TYPE throws.
                Return GetValue(Of Short)("TYPE")
            End Get
            Set(ByVal value As Short)
                Me("TYPE") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Totals per month; ID is set only on the twelve placeholder months (-1 to -12) that
    ''' ctlEsodaEksodaPivot adds.
    ''' </summary>
    Public Class ESODA_EKSODA_TOTALSDataTable
        Inherits cTypedTable(Of ESODA_EKSODA_TOTALSRow)

        Public Sub New()
            ' ID has no key and is not filled automatically. It stays DBNull on every row except
            ' the -1 to -12 placeholders, so the ID getter throws on those rows unless
            ' IsNull("ID") is checked first.
            MyBase.New("ESODA_EKSODA_TOTALS",
                       "ID", GetType(Integer), "TRANSACTION_DATE", GetType(Date),
                       "ESODA_AMOUNT", GetType(Double), "EKSODA_AMOUNT", GetType(Double), "KERDOS_AMOUNT", GetType(Double))
        End Sub

        Public ReadOnly Property IDColumn As DataColumn
            Get
                Return Columns("ID")
            End Get
        End Property

        Public ReadOnly Property TRANSACTION_DATEColumn As DataColumn
            Get
                Return Columns("TRANSACTION_DATE")
            End Get
        End Property

        Public Function NewESODA_EKSODA_TOTALSRow() As ESODA_EKSODA_TOTALSRow
            ' NewRow builds the row through NewRowFromBuilder, which creates an
            ' ESODA_EKSODA_TOTALSRow, so the cast holds. The row stays detached until it is added
            ' to Rows.
            Return DirectCast(NewRow(), ESODA_EKSODA_TOTALSRow)
        End Function
    End Class

    Public Class ESODA_EKSODA_TOTALSRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub

        Public Property ID As Integer
            Get
                ' Throws StrongTypingException on any row whose ID is DBNull, which here means
                ' every row that is not a placeholder month.
                Return GetValue(Of Integer)("ID")
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property TRANSACTION_DATE As Date
            Get
                Return GetValue(Of Date)("TRANSACTION_DATE")
            End Get
            Set(ByVal value As Date)
                Me("TRANSACTION_DATE") = value
            End Set
        End Property
    End Class

    Public Class tmpDataTable
        Inherits cTypedTable(Of tmpRow)

        Public Sub New()
            ' No column pairs are given. The base loop runs from 0 to -2 and never executes, so
            ' the table has no columns at all.
            MyBase.New("tmp")
        End Sub

        Public Function NewtmpRow() As tmpRow
            ' Returns a detached tmpRow with no fields. Only its presence in the table carries
            ' meaning.
            Return DirectCast(NewRow(), tmpRow)
        End Function

        Public Sub AddtmpRow(ByVal Row As tmpRow)
            ' Adds the row to the table. Adding the same row a second time throws, as
            ' DataRowCollection.Add does for a row that already belongs to a table.
            Rows.Add(Row)
        End Sub
    End Class

    Public Class tmpRow
        Inherits cTypedRow

        Friend Sub New(ByVal Builder As DataRowBuilder)
            MyBase.New(Builder)
        End Sub
    End Class
End Class
