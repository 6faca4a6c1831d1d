Imports System.Reflection

''' <summary>
''' Base of MainWrk's typed DataSets. The tables are looked up by name, so the typed tables that
''' Clone, Copy and Merge build anew are the ones handed out.
''' </summary>
Public MustInherit Class cTypedDataSet
    Inherits DataSet

    Protected Sub New(ByVal Name As String, ByVal ParamArray Tables() As DataTable)
        MyBase.New(Name)
        MyBase.Tables.AddRange(Tables)
    End Sub

    ''' <summary>The typed table of that name.</summary>
    Protected Function Table(Of T As DataTable)(ByVal Name As String) As T
        Return DirectCast(MyBase.Tables(Name), T)
    End Function
End Class

''' <summary>
''' Base of the typed DataTables: the columns are given once as name/type pairs, the rows come out
''' typed (Item, For Each, FindByID).
''' </summary>
Public MustInherit Class cTypedTable(Of TRow As DataRow)
    Inherits TypedTableBase(Of TRow)

    ''' <param name="Columns">Column name and type pairs, e.g. "ID", GetType(Integer), "NAME", GetType(String).</param>
    Protected Sub New(ByVal Name As String, ByVal ParamArray Columns() As Object)
        TableName = Name
        For i As Integer = 0 To Columns.Length - 2 Step 2
            Me.Columns.Add(CStr(Columns(i)), DirectCast(Columns(i + 1), Type))
        Next
    End Sub

    ''' <summary>
    ''' Makes ID the key FindByID searches. New rows count down from -1 until the database's insert
    ''' procedure returns their real ID.
    ''' </summary>
    Protected Sub SetKeyID()
        With Columns("ID")
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
        PrimaryKey = New DataColumn() {Columns("ID")}
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As TRow
        Get
            Return DirectCast(Rows(Index), TRow)
        End Get
    End Property

    ''' <summary>The row with that ID, or Nothing.</summary>
    Public Function FindByID(ByVal ID As Integer) As TRow
        Return DirectCast(Rows.Find(ID), TRow)
    End Function

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal Builder As DataRowBuilder) As DataRow
        Return DirectCast(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, New Object() {Builder}, Nothing), DataRow)
    End Function
End Class

''' <summary>Base of the typed rows.</summary>
Public MustInherit Class cTypedRow
    Inherits DataRow

    Protected Friend Sub New(ByVal Builder As DataRowBuilder)
        MyBase.New(Builder)
    End Sub

    ''' <summary>The column's value; a DBNull throws, as a typed row does.</summary>
    Protected Function GetValue(Of T)(ByVal Column As String) As T
        Dim Value As Object = Me(Column)
        If IsDBNull(Value) Then Throw New StrongTypingException(String.Format("The value for column '{0}' in table '{1}' is DBNull.", Column, Table.TableName), Nothing)
        Return DirectCast(Value, T)
    End Function

    ''' <summary>A text column's value, with DBNull read as an empty string.</summary>
    Protected Function GetText(ByVal Column As String) As String
        If IsNull(Column) Then Return ""
        Return CStr(Me(Column))
    End Function
End Class
