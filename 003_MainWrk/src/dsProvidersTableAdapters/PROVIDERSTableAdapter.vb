Namespace dsProvidersTableAdapters
    ''' <summary>
    ''' Reads and writes the PROVIDERS staff table. One SELECT loads every row, and INSERT, UPDATE
    ''' and DELETE commands write changes back. Updates and deletes match the row on its original
    ''' values, so they affect nothing when the stored record has changed since it was read. All
    ''' commands share one FbConnection and, when set, one FbTransaction. The adapter, connection
    ''' and SELECT are built on first use.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class PROVIDERSTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Built by InitAdapter on the first read of Adapter. It holds the INSERT, UPDATE and
        ''' DELETE commands and receives the SELECT at each Fill or GetData.
        ''' </summary>
        Private WithEvents _adapter As FirebirdSql.Data.FirebirdClient.FbDataAdapter
        ''' <summary>
        ''' Created from application settings on first read of Connection, unless one is assigned
        ''' through the Connection setter first.
        ''' </summary>
        Private _connection As FirebirdSql.Data.FirebirdClient.FbConnection
        ''' <summary>
        ''' Nothing by default, in which case each command runs outside any explicit transaction.
        ''' </summary>
        Private _transaction As FirebirdSql.Data.FirebirdClient.FbTransaction
        ''' <summary>
        ''' An array with one element; index 0 is the SELECT used by both Fill and GetData.
        ''' </summary>
        Private _commandCollection() As FirebirdSql.Data.FirebirdClient.FbCommand
        ''' <summary>
        ''' Backs ClearBeforeFill. Only Fill reads it; GetData and the write methods ignore it. Its
        ''' language default is False, so the True that callers first see comes from the constructor
        ''' and not from this declaration.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Creating an instance does no database or settings work. The adapter, the connection and
        ''' the SELECT all stay Nothing until a member first reads Adapter, Connection or
        ''' CommandCollection. The connection string is therefore read only when one of those
        ''' members is first used, not when the object is constructed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' By default, Fill replaces the table's contents rather than adding to them.
            Me.ClearBeforeFill = True
        End Sub

        ''' <summary>
        ''' Protected Friend gives derived classes and code in the same assembly the FbDataAdapter
        ''' itself, and through it the three write commands and their parameter collections. The
        ''' commands are built once and reused, so a change to a command or parameter made through
        ''' this property lasts for every later call on this instance.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Friend ReadOnly Property Adapter() As FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                ' The first read of Adapter builds all three write commands and their parameter
                ' lists. InitAdapter reads Connection, so it also creates the connection from
                ' settings if none was assigned.
                If (Me._adapter Is Nothing) Then
                    ' InitAdapter creates only DELETE, INSERT and UPDATE. SelectCommand stays
                    ' Nothing until Fill or GetData assigns the SELECT from CommandCollection, so
                    ' code that calls Adapter.Fill directly before either of those has run has no
                    ' SELECT to execute.
                    Me.InitAdapter()
                End If
                ' From the second read on, the same object comes back, carrying whatever
                ' SelectCommand, connection and transaction earlier calls gave it.
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' Friend limits swapping the connection to code in this assembly. Getter and setter
        ''' together keep one rule: the SELECT and all three write commands point at the same
        ''' FbConnection that _connection holds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Property Connection() As FirebirdSql.Data.FirebirdClient.FbConnection
            Get
                ' The connection is created but not opened here. Each write method opens and
                ' closes it as needed, and Fill leaves that to the DataAdapter.
                If (Me._connection Is Nothing) Then
                    ' InitConnection only builds the object and copies the connection string into
                    ' it; Open is not called. A connection string that names an unreachable
                    ' database therefore shows up as an error only when a command first opens the
                    ' connection, not here.
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As FirebirdSql.Data.FirebirdClient.FbConnection)
                ' The new connection is stored before Adapter or CommandCollection is touched. If
                ' either has not been built yet, its Init method reads Connection and so picks up
                ' this value instead of creating a connection from settings.
                Me._connection = value
                ' Reading Adapter runs InitAdapter if the adapter has not been built yet.
                ' _connection was assigned just above, so InitAdapter binds its commands to value
                ' directly, and the assignments that follow set the same value a second time.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' The SELECT in CommandCollection is repointed as well. Otherwise Fill and GetData
                ' would keep running on the old connection while inserts, updates and deletes used
                ' the new one.
                Dim i As Integer = 0
                ' CommandCollection likewise builds the SELECT on its first read. After this
                ' setter returns, both the write commands and the SELECT exist, even if neither
                ' had been used before.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i), FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        ''' <summary>
        ''' The setter does not check that value was begun on Connection; matching the transaction
        ''' to the connection the commands use is left to the caller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Property Transaction() As FirebirdSql.Data.FirebirdClient.FbTransaction
            Get
                ' Returns Nothing until a transaction is assigned. Unlike Connection and Adapter,
                ' reading this property has no side effects and never creates or begins a
                ' transaction.
                Return Me._transaction
            End Get
            Set(ByVal value As FirebirdSql.Data.FirebirdClient.FbTransaction)
                ' Every command gets the same transaction, so Fill, GetData, Insert, Update and
                ' Delete all run inside it. Committing or rolling back is left to the caller; this
                ' class never does either. Assigning Nothing detaches all commands again.
                Me._transaction = value
                ' This loop has no Nothing check because CommandCollection always holds a built
                ' command at index 0.
                Dim i As Integer = 0
                ' Reading CommandCollection here, and Adapter below, builds the commands if
                ' needed, and building them reads Connection. Assigning a transaction to a fresh
                ' instance therefore also creates the connection from settings when none exists
                ' yet.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The write commands take the same transaction as the SELECT. A Fill followed by
                ' Update(...) inside one transaction therefore reads and writes in the same
                ' transaction, and Fill sees that transaction's own uncommitted changes.
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        ''' <summary>
        ''' Protected, so only this class and derived classes reach the SELECT. A derived class can
        ''' change the CommandText of element 0, for example to filter or sort. Fill and GetData run
        ''' the changed text on their next call, because both assign this element as SelectCommand
        ''' each time.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As FirebirdSql.Data.FirebirdClient.FbCommand()
            Get
                ' The SELECT is built on first use and uses whatever Connection is current at that
                ' moment.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        ''' <summary>
        ''' Public, so callers can switch Fill into merge mode. A change affects only later Fill
        ''' calls and has no effect on GetData or on any write method.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Maps the first result set onto the PROVIDERS DataTable column by column under the same
        ''' names. It then builds DELETE, INSERT and UPDATE with parameters bound by SourceColumn,
        ''' so Adapter.Update can fill them from each DataRow without further code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            ' The adapter is created without a SELECT. The three write commands built below are
            ' attached to it and kept for the life of this instance.
            Me._adapter = New FirebirdSql.Data.FirebirdClient.FbDataAdapter()
            ' One mapping object serves both directions. Fill uses it to route result columns into
            ' the DataTable, and Adapter.Update uses it to find each parameter's SourceColumn in a
            ' row.
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            ' "Table" is the name DataAdapter.Fill gives the first result set when no other name
            ' is supplied. This mapping routes that result set into the PROVIDERS DataTable.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PROVIDERS"
            ' Each mapping pairs a result column with the DataTable column of the same name, so
            ' nothing is renamed; the list ties these columns to the PROVIDERS table under one
            ' mapping. A result column missing from the list would still pass through by name
            ' under the adapter's default MissingMappingAction, Passthrough.
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("PROVIDERTYPE", "PROVIDERTYPE")
            tableMapping.ColumnMappings.Add("NAME", "NAME")
            tableMapping.ColumnMappings.Add("ABBREVIATION", "ABBREVIATION")
            tableMapping.ColumnMappings.Add("CHMONDAY", "CHMONDAY")
            tableMapping.ColumnMappings.Add("CHTUESDAY", "CHTUESDAY")
            tableMapping.ColumnMappings.Add("CHWEDNESDAY", "CHWEDNESDAY")
            tableMapping.ColumnMappings.Add("CHTHURSDAY", "CHTHURSDAY")
            tableMapping.ColumnMappings.Add("CHFRIDAY", "CHFRIDAY")
            tableMapping.ColumnMappings.Add("CHSATURDAY", "CHSATURDAY")
            tableMapping.ColumnMappings.Add("CHSUNDAY", "CHSUNDAY")
            tableMapping.ColumnMappings.Add("NOTES", "NOTES")
            tableMapping.ColumnMappings.Add("APPOINTMENTCOLOR", "APPOINTMENTCOLOR")
            tableMapping.ColumnMappings.Add("CHDEFAULT", "CHDEFAULT")
            tableMapping.ColumnMappings.Add("CHHIDE", "CHHIDE")
            tableMapping.ColumnMappings.Add("LISTPOSITION", "LISTPOSITION")
            tableMapping.ColumnMappings.Add("NOT_IN_APPOINTMENT", "NOT_IN_APPOINTMENT")
            tableMapping.ColumnMappings.Add("LAST_NAME", "LAST_NAME")
            tableMapping.ColumnMappings.Add("MOBILE_PHONE", "MOBILE_PHONE")
            tableMapping.ColumnMappings.Add("LANDLINE_PHONE", "LANDLINE_PHONE")
            tableMapping.ColumnMappings.Add("PASSWORD", "PASSWORD")
            tableMapping.ColumnMappings.Add("ROLE", "ROLE")
            tableMapping.ColumnMappings.Add("STATUS", "STATUS")
            ' InitAdapter runs only once per instance, because the Adapter getter calls it only
            ' while _adapter is Nothing. This mapping and the parameter lists below are therefore
            ' each built a single time.
            Me._adapter.TableMappings.Add(tableMapping)
            ' DELETE is built first. Its parameters are added in the exact order that Delete(...)
            ' later uses as indices.
            Me._adapter.DeleteCommand = New FirebirdSql.Data.FirebirdClient.FbCommand()
            ' Reading Connection here is the first point at which the connection may be created.
            ' All three write commands receive this same object, so a connection opened by one
            ' write method is also open for the others.
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The DELETE removes the row only if every compared column still holds the value it
            ' had when the row was loaded. ID alone would find the row; the other conditions make
            ' the delete match nothing when another session has changed the record since it was
            ' read. A failed match affects 0 rows. Through Adapter.Update that raises a
            ' DBConcurrencyException. Through Delete(...) the caller simply gets 0 back. NOTES is
            ' not among the compared columns, so a concurrent change to NOTES alone does not stop
            ' the delete.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""PROVIDERS"" WHERE ((""ID"" = @Original_ID) AND ((@IsNull_PROVIDERTYPE = 1 AND ""PROVIDERTYPE"" IS NULL) OR (""PROVIDERTYPE"" = @Original_PROVIDERTYPE)) AND" &
    " ((@IsNull_NAME = 1 AND ""NAME"" IS NULL) OR (""NAME"" = @Original_NAME)) AND ((@IsNull_ABBREVIATION = 1 AND ""ABBREVIATION"" IS NULL) OR (""ABBREVIATION"" = @Original_ABBREVIATION)) AND" &
    " ((@IsNull_CHMONDAY = 1 AND ""CHMONDAY"" IS NULL) OR (""CHMONDAY"" = @Original_CHMONDAY)) AND ((@IsNull_CHTUESDAY = 1 AND ""CHTUESDAY"" IS NULL) OR (""CHTUESDAY"" = @Original_CHTUESDAY)) AND" &
    " ((@IsNull_CHWEDNESDAY = 1 AND ""CHWEDNESDAY"" IS NULL) OR (""CHWEDNESDAY"" = @Original_CHWEDNESDAY)) AND ((@IsNull_CHTHURSDAY = 1 AND ""CHTHURSDAY"" IS NULL) OR (""CHTHURSDAY"" = @Original_CHTHURSDAY)) AND" &
    " ((@IsNull_CHFRIDAY = 1 AND ""CHFRIDAY"" IS NULL) OR (""CHFRIDAY"" = @Original_CHFRIDAY)) AND ((@IsNull_CHSATURDAY = 1 AND ""CHSATURDAY"" IS NULL) OR (""CHSATURDAY"" = @Original_CHSATURDAY)) AND" &
    " ((@IsNull_CHSUNDAY = 1 AND ""CHSUNDAY"" IS NULL) OR (""CHSUNDAY"" = @Original_CHSUNDAY)) AND ((@IsNull_APPOINTMENTCOLOR = 1 AND ""APPOINTMENTCOLOR"" IS NULL) OR (""APPOINTMENTCOLOR"" = @Original_APPOINTMENTCOLOR)) AND" &
    " ((@IsNull_CHDEFAULT = 1 AND ""CHDEFAULT"" IS NULL) OR (""CHDEFAULT"" = @Original_CHDEFAULT)) AND ((@IsNull_CHHIDE = 1 AND ""CHHIDE"" IS NULL) OR (""CHHIDE"" = @Original_CHHIDE)) AND" &
    " ((@IsNull_LISTPOSITION = 1 AND ""LISTPOSITION"" IS NULL) OR (""LISTPOSITION"" = @Original_LISTPOSITION)) AND (""NOT_IN_APPOINTMENT"" = @Original_NOT_IN_APPOINTMENT) AND" &
    " ((@IsNull_LAST_NAME = 1 AND ""LAST_NAME"" IS NULL) OR (""LAST_NAME"" = @Original_LAST_NAME)) AND ((@IsNull_MOBILE_PHONE = 1 AND ""MOBILE_PHONE"" IS NULL) OR (""MOBILE_PHONE"" = @Original_MOBILE_PHONE)) AND" &
    " ((@IsNull_LANDLINE_PHONE = 1 AND ""LANDLINE_PHONE"" IS NULL) OR (""LANDLINE_PHONE"" = @Original_LANDLINE_PHONE)) AND ((@IsNull_PASSWORD = 1 AND ""PASSWORD"" IS NULL) OR (""PASSWORD"" = @Original_PASSWORD)) AND (""ROLE"" = @Original_ROLE))"
            ' Text makes the provider send the string as an SQL statement rather than treat it as
            ' the name of a stored procedure.
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            ' A single variable is reused, but it gets a new FbParameter before each set of
            ' property assignments. The collection keeps a reference to each object added, so
            ' editing the previous object instead would change a parameter that is already in the
            ' command.
            Dim param As FirebirdSql.Data.FirebirdClient.FbParameter = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' The parameters are later set by index, not by name, so the order of the Add calls
            ' below is part of the contract with Delete(...). Original_ID is 0, each nullable
            ' column then takes an IsNull/Original pair, NOT_IN_APPOINTMENT is 29 and ROLE is 38,
            ' 39 parameters in all. Inserting, removing or reordering a parameter here shifts
            ' every later index used there.
            param.ParameterName = "@Original_ID"
            ' Int32 with Size 4 matches the Integer argument of Delete(...). Original_ID has no
            ' IsNull partner, so the WHERE clause always compares ID by value, and a row whose ID
            ' is NULL is never matched.
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            ' SourceVersion Original makes Adapter.Update read the value the row had when it was
            ' filled or last accepted, not the edited value. That is what lets the WHERE clause
            ' find the row as it is stored.
            param.SourceVersion = System.Data.DataRowVersion.Original
            ' This becomes DELETE index 0, the slot Delete(...) fills from Original_ID.
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Every nullable compared column gets two parameters: this flag and the original
            ' value. In SQL, "column = NULL" is never true, so when the original was NULL the flag
            ' is 1 and the "IS NULL" branch does the matching. Example: an original ABBREVIATION
            ' of Nothing gives @IsNull_ABBREVIATION = 1 and @Original_ABBREVIATION = NULL, so the
            ' condition holds only while ABBREVIATION is still NULL. An original "AB" gives 0 and
            ' "AB", so only ABBREVIATION = 'AB' matches.
            param.ParameterName = "@IsNull_PROVIDERTYPE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "PROVIDERTYPE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            ' With SourceColumnNullMapping set, Adapter.Update fills this parameter itself from
            ' the row's original value: 1 when that value is DBNull, 0 otherwise. The Delete(...)
            ' and Update(...) methods that take explicit arguments set the flag by hand instead.
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Index 2 is the value half of the PROVIDERTYPE pair, whose flag is at 1. Delete(...)
            ' fills both together, and UPDATE repeats the pair at 23 and 24.
            param.ParameterName = "@Original_PROVIDERTYPE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "PROVIDERTYPE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' For the nullable columns before NOT_IN_APPOINTMENT, the k-th column takes flag 2k -
            ' 1 and value 2k. NAME is k = 2, which gives 3 and 4.
            param.ParameterName = "@IsNull_NAME"
            param.DbType = System.Data.DbType.Int32
            param.Size = 100
            param.IsNullable = True
            param.SourceColumn = "NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' The string parameters set no DbType, unlike the numeric ones, so their type is left
            ' to the provider, which works from the assigned value. Every NAME parameter in all
            ' three commands uses Size 100.
            param.ParameterName = "@Original_NAME"
            param.Size = 100
            param.IsNullable = True
            param.SourceColumn = "NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' ABBREVIATION is k = 3 and takes 5 and 6. Its parameters carry Size 10 here and in
            ' INSERT and UPDATE.
            param.ParameterName = "@IsNull_ABBREVIATION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "ABBREVIATION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ABBREVIATION"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "ABBREVIATION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' CHMONDAY is k = 4 and takes 7 and 8. The seven day columns follow in calendar order,
            ' one pair each: Monday 7 and 8, Tuesday 9 and 10, and so on to Sunday at 19 and 20.
            param.ParameterName = "@IsNull_CHMONDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHMONDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHMONDAY"
            ' The day values are compared as Decimal, matching the Nullable(Of Decimal) arguments.
            ' Example: an original CHMONDAY of 1 gives flag 0 and value 1, so the condition holds
            ' only while the stored value still equals 1.
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHMONDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHTUESDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTUESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHTUESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTUESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHWEDNESDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHWEDNESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHWEDNESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHWEDNESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHTHURSDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTHURSDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHTHURSDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTHURSDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHFRIDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHFRIDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHFRIDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHFRIDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHSATURDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSATURDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHSATURDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSATURDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHSUNDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSUNDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHSUNDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSUNDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' APPOINTMENTCOLOR is k = 11 and takes 21 and 22. Its value is compared as Int32, not
            ' as Decimal like the day columns.
            param.ParameterName = "@IsNull_APPOINTMENTCOLOR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "APPOINTMENTCOLOR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_APPOINTMENTCOLOR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "APPOINTMENTCOLOR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' CHDEFAULT and CHHIDE use Decimal like the day columns and take 23 and 24, then 25
            ' and 26.
            param.ParameterName = "@IsNull_CHDEFAULT"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHDEFAULT"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHDEFAULT"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHDEFAULT"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHHIDE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHHIDE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHHIDE"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHHIDE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' LISTPOSITION is k = 14, the last column of the first run, and takes 27 and 28. The
            ' next index, 29, goes to NOT_IN_APPOINTMENT, which has no flag.
            param.ParameterName = "@IsNull_LISTPOSITION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "LISTPOSITION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LISTPOSITION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "LISTPOSITION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            ' NOT_IN_APPOINTMENT has no IsNull flag and is compared with plain equality, as ROLE
            ' is at the end of the list. A stored NULL in either column never equals the
            ' parameter, so such a row is not matched by DELETE or UPDATE. The Short and Integer
            ' arguments of Delete(...) and Update(...) cannot carry a NULL for these two columns
            ' either.
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_NOT_IN_APPOINTMENT"
            param.DbType = System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "NOT_IN_APPOINTMENT"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' After the flagless NOT_IN_APPOINTMENT the pattern shifts by one, and the k-th
            ' nullable column now takes 2k and 2k + 1. LAST_NAME is k = 15, so its flag is 30 and
            ' its value 31; its parameters use Size 30 in all three commands.
            param.ParameterName = "@IsNull_LAST_NAME"
            param.DbType = System.Data.DbType.Int32
            param.Size = 30
            param.IsNullable = True
            param.SourceColumn = "LAST_NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LAST_NAME"
            param.Size = 30
            param.IsNullable = True
            param.SourceColumn = "LAST_NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' MOBILE_PHONE is k = 16 and takes 32 and 33. LANDLINE_PHONE is k = 17 and takes 34
            ' and 35. Both use Size 20.
            param.ParameterName = "@IsNull_MOBILE_PHONE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_MOBILE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LANDLINE_PHONE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "LANDLINE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LANDLINE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "LANDLINE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' PASSWORD is k = 18 and takes 36 and 37. Its original value is compared in the WHERE
            ' clause like any other column, so the stored string must equal it for the delete to
            ' proceed.
            param.ParameterName = "@IsNull_PASSWORD"
            param.DbType = System.Data.DbType.Int32
            param.Size = 32
            param.IsNullable = True
            param.SourceColumn = "PASSWORD"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PASSWORD"
            param.Size = 32
            param.IsNullable = True
            param.SourceColumn = "PASSWORD"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' ROLE ends the list at 38 with plain equality. With 39 parameters the last valid
            ' index is 38, and Delete(...) writes exactly indices 0 through 38.
            param.ParameterName = "@Original_ROLE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ROLE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            ' INSERT is the only statement here that writes USER_NAME. The SELECT does not read
            ' that column back, and UPDATE leaves it as inserted.
            Me._adapter.InsertCommand = New FirebirdSql.Data.FirebirdClient.FbCommand()
            ' The INSERT shares the connection object with DELETE, so the open-state check in
            ' Insert(...) can find the connection already open, for example when the caller opened
            ' it.
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The INSERT has 23 parameters, set by index in Insert(...): ID is 0,
            ' NOT_IN_APPOINTMENT is 16, USER_NAME is 20, PASSWORD is 21 and ROLE is 22. The Add
            ' order below must stay in step with those indices.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO ""PROVIDERS"" (""ID"", ""PROVIDERTYPE"", ""NAME"", ""ABBREVIATION"", ""CHMONDAY"", ""CHTUESDAY"", ""CHWEDNESDAY"", ""CHTHURSDAY"", ""CHFRIDAY"", ""CHSATURDAY"", ""CHSUNDAY"", ""NOTES""," &
    " ""APPOINTMENTCOLOR"", ""CHDEFAULT"", ""CHHIDE"", ""LISTPOSITION"", ""NOT_IN_APPOINTMENT"", ""LAST_NAME"", ""MOBILE_PHONE"", ""LANDLINE_PHONE"", ""USER_NAME"", ""PASSWORD"", ""ROLE"")" &
    " VALUES (@ID, @PROVIDERTYPE, @NAME, @ABBREVIATION, @CHMONDAY, @CHTUESDAY, @CHWEDNESDAY, @CHTHURSDAY, @CHFRIDAY, @CHSATURDAY, @CHSUNDAY, @NOTES, @APPOINTMENTCOLOR, @CHDEFAULT, @CHHIDE," &
    " @LISTPOSITION, @NOT_IN_APPOINTMENT, @LAST_NAME, @MOBILE_PHONE, @LANDLINE_PHONE, @USER_NAME, @PASSWORD, @ROLE)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' ID is taken from the row or the caller. Nothing in this class generates it, so a new
            ' row needs its ID filled in before it is inserted.
            param.ParameterName = "@ID"
            ' INSERT parameters set no SourceVersion, so the default, Current, applies.
            ' Adapter.Update then sends the row's present values, the only version an added row
            ' has.
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            ' INSERT carries no IsNull flags because it compares nothing. A NULL travels simply as
            ' DBNull in the value parameter.
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@PROVIDERTYPE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "PROVIDERTYPE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@NAME"
            param.Size = 100
            param.IsNullable = True
            param.SourceColumn = "NAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ABBREVIATION"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "ABBREVIATION"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHMONDAY"
            ' The day columns take INSERT indices 4 through 10, Monday first, in the same order as
            ' the statement's column list.
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHMONDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHTUESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTUESDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHWEDNESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHWEDNESDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHTHURSDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTHURSDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHFRIDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHFRIDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHSATURDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSATURDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHSUNDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSUNDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@NOTES"
            ' NOTES has no length cap on the parameter side, since Size is Int32.MaxValue. It is
            ' written by INSERT and UPDATE but never compared in a WHERE clause.
            param.Size = 2147483647
            param.IsNullable = True
            param.SourceColumn = "NOTES"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@APPOINTMENTCOLOR"
            ' APPOINTMENTCOLOR is index 12, right after NOTES at 11. NOTES has a slot in INSERT
            ' and UPDATE but none in DELETE's parameter list.
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "APPOINTMENTCOLOR"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHDEFAULT"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHDEFAULT"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHHIDE"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHHIDE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LISTPOSITION"
            ' LISTPOSITION is index 15 and may be NULL on insert; nothing in this class computes a
            ' position, so the stored value is whatever the row or the caller supplies.
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "LISTPOSITION"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@NOT_IN_APPOINTMENT"
            ' Index 16. Through Adapter.Update, a DBNull in this column of the row is sent as
            ' NULL, whereas Insert(...) has no way to pass one.
            param.DbType = System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "NOT_IN_APPOINTMENT"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LAST_NAME"
            param.Size = 30
            param.IsNullable = True
            param.SourceColumn = "LAST_NAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@MOBILE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILE_PHONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LANDLINE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "LANDLINE_PHONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            ' USER_NAME has a parameter only on INSERT. The UPDATE and DELETE parameter lists have
            ' no entry for it.
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@USER_NAME"
            ' USER_NAME is INSERT index 20 with Size 20. That places PASSWORD at 21 and ROLE at
            ' 22, one place later than in UPDATE's list of new values.
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "USER_NAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@PASSWORD"
            param.Size = 32
            param.IsNullable = True
            param.SourceColumn = "PASSWORD"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ROLE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ROLE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New FirebirdSql.Data.FirebirdClient.FbCommand()
            ' The UPDATE gets the same connection object as the other two commands, so the SELECT
            ' and all three writes run against one database.
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' UPDATE sets every column except USER_NAME, including ID, from the new values. It
            ' finds the row with the same all-column comparison as DELETE. The key can therefore
            ' be changed: @ID holds the new value and @Original_ID the old one. PASSWORD is among
            ' the compared columns, so a password change made in another session makes this update
            ' match 0 rows.
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""PROVIDERS"" SET ""ID"" = @ID, ""PROVIDERTYPE"" = @PROVIDERTYPE, ""NAME"" = @NAME, ""ABBREVIATION"" = @ABBREVIATION, ""CHMONDAY"" = @CHMONDAY, ""CHTUESDAY"" = @CHTUESDAY," &
    " ""CHWEDNESDAY"" = @CHWEDNESDAY, ""CHTHURSDAY"" = @CHTHURSDAY, ""CHFRIDAY"" = @CHFRIDAY, ""CHSATURDAY"" = @CHSATURDAY, ""CHSUNDAY"" = @CHSUNDAY, ""NOTES"" = @NOTES," &
    " ""APPOINTMENTCOLOR"" = @APPOINTMENTCOLOR, ""CHDEFAULT"" = @CHDEFAULT, ""CHHIDE"" = @CHHIDE, ""LISTPOSITION"" = @LISTPOSITION, ""NOT_IN_APPOINTMENT"" = @NOT_IN_APPOINTMENT," &
    " ""LAST_NAME"" = @LAST_NAME, ""MOBILE_PHONE"" = @MOBILE_PHONE, ""LANDLINE_PHONE"" = @LANDLINE_PHONE, ""PASSWORD"" = @PASSWORD, ""ROLE"" = @ROLE WHERE ((""ID"" = @Original_ID) AND" &
    " ((@IsNull_PROVIDERTYPE = 1 AND ""PROVIDERTYPE"" IS NULL) OR (""PROVIDERTYPE"" = @Original_PROVIDERTYPE)) AND" &
    " ((@IsNull_NAME = 1 AND ""NAME"" IS NULL) OR (""NAME"" = @Original_NAME)) AND ((@IsNull_ABBREVIATION = 1 AND ""ABBREVIATION"" IS NULL) OR (""ABBREVIATION"" = @Original_ABBREVIATION)) AND" &
    " ((@IsNull_CHMONDAY = 1 AND ""CHMONDAY"" IS NULL) OR (""CHMONDAY"" = @Original_CHMONDAY)) AND ((@IsNull_CHTUESDAY = 1 AND ""CHTUESDAY"" IS NULL) OR (""CHTUESDAY"" = @Original_CHTUESDAY)) AND" &
    " ((@IsNull_CHWEDNESDAY = 1 AND ""CHWEDNESDAY"" IS NULL) OR (""CHWEDNESDAY"" = @Original_CHWEDNESDAY)) AND ((@IsNull_CHTHURSDAY = 1 AND ""CHTHURSDAY"" IS NULL) OR (""CHTHURSDAY"" = @Original_CHTHURSDAY)) AND" &
    " ((@IsNull_CHFRIDAY = 1 AND ""CHFRIDAY"" IS NULL) OR (""CHFRIDAY"" = @Original_CHFRIDAY)) AND ((@IsNull_CHSATURDAY = 1 AND ""CHSATURDAY"" IS NULL) OR (""CHSATURDAY"" = @Original_CHSATURDAY)) AND" &
    " ((@IsNull_CHSUNDAY = 1 AND ""CHSUNDAY"" IS NULL) OR (""CHSUNDAY"" = @Original_CHSUNDAY)) AND ((@IsNull_APPOINTMENTCOLOR = 1 AND ""APPOINTMENTCOLOR"" IS NULL) OR (""APPOINTMENTCOLOR"" = @Original_APPOINTMENTCOLOR)) AND" &
    " ((@IsNull_CHDEFAULT = 1 AND ""CHDEFAULT"" IS NULL) OR (""CHDEFAULT"" = @Original_CHDEFAULT)) AND ((@IsNull_CHHIDE = 1 AND ""CHHIDE"" IS NULL) OR (""CHHIDE"" = @Original_CHHIDE)) AND" &
    " ((@IsNull_LISTPOSITION = 1 AND ""LISTPOSITION"" IS NULL) OR (""LISTPOSITION"" = @Original_LISTPOSITION)) AND (""NOT_IN_APPOINTMENT"" = @Original_NOT_IN_APPOINTMENT) AND" &
    " ((@IsNull_LAST_NAME = 1 AND ""LAST_NAME"" IS NULL) OR (""LAST_NAME"" = @Original_LAST_NAME)) AND ((@IsNull_MOBILE_PHONE = 1 AND ""MOBILE_PHONE"" IS NULL) OR (""MOBILE_PHONE"" = @Original_MOBILE_PHONE)) AND" &
    " ((@IsNull_LANDLINE_PHONE = 1 AND ""LANDLINE_PHONE"" IS NULL) OR (""LANDLINE_PHONE"" = @Original_LANDLINE_PHONE)) AND ((@IsNull_PASSWORD = 1 AND ""PASSWORD"" IS NULL) OR (""PASSWORD"" = @Original_PASSWORD)) AND (""ROLE"" = @Original_ROLE))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            ' Update(...) sets these parameters by index. Indices 0 to 21 are the new values in
            ' SET order, and 22 to 60 are the original-value parameters in the same order as
            ' DELETE's. The Add order here and the indices there must move together.
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' New-value parameters carry no SourceVersion, so Adapter.Update fills them from the
            ' Current version of the row, while the Original_ parameters further down read its
            ' Original version. Example: a row loaded with NAME 'A' and edited to 'B' sends @NAME
            ' = 'B' and @Original_NAME = 'A'.
            param.ParameterName = "@ID"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@PROVIDERTYPE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "PROVIDERTYPE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@NAME"
            param.Size = 100
            param.IsNullable = True
            param.SourceColumn = "NAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ABBREVIATION"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "ABBREVIATION"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHMONDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHMONDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHTUESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTUESDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHWEDNESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHWEDNESDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHTHURSDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTHURSDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHFRIDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHFRIDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHSATURDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSATURDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHSUNDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSUNDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@NOTES"
            param.Size = 2147483647
            param.IsNullable = True
            param.SourceColumn = "NOTES"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@APPOINTMENTCOLOR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "APPOINTMENTCOLOR"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHDEFAULT"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHDEFAULT"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CHHIDE"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHHIDE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LISTPOSITION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "LISTPOSITION"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@NOT_IN_APPOINTMENT"
            param.DbType = System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "NOT_IN_APPOINTMENT"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LAST_NAME"
            param.Size = 30
            param.IsNullable = True
            param.SourceColumn = "LAST_NAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@MOBILE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILE_PHONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LANDLINE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "LANDLINE_PHONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' PASSWORD is UPDATE index 20, not 21 as in INSERT, because UPDATE has no USER_NAME
            ' parameter ahead of it.
            param.ParameterName = "@PASSWORD"
            param.Size = 32
            param.IsNullable = True
            param.SourceColumn = "PASSWORD"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ROLE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ROLE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            ' From here the list mirrors the DELETE parameters shifted by 22: DELETE index n
            ' becomes UPDATE index n + 22. For example, Original_NOT_IN_APPOINTMENT moves from 29
            ' to 51 and Original_ROLE from 38 to 60.
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Original_ID is index 22, DELETE's 0 plus 22. Apart from NOT_IN_APPOINTMENT and ROLE,
            ' it is the only original without an IsNull flag.
            param.ParameterName = "@Original_ID"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' IsNull_PROVIDERTYPE is 23 and Original_PROVIDERTYPE is 24. Among UPDATE's originals,
            ' the k-th nullable column before NOT_IN_APPOINTMENT takes 2k + 21 and 2k + 22.
            param.ParameterName = "@IsNull_PROVIDERTYPE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "PROVIDERTYPE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PROVIDERTYPE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "PROVIDERTYPE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_NAME"
            param.DbType = System.Data.DbType.Int32
            param.Size = 100
            param.IsNullable = True
            param.SourceColumn = "NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_NAME"
            param.Size = 100
            param.IsNullable = True
            param.SourceColumn = "NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_ABBREVIATION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "ABBREVIATION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ABBREVIATION"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "ABBREVIATION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' The day pairs among the originals run from 29 and 30 for Monday to 41 and 42 for
            ' Sunday.
            param.ParameterName = "@IsNull_CHMONDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHMONDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHMONDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHMONDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHTUESDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTUESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHTUESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTUESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHWEDNESDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHWEDNESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHWEDNESDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHWEDNESDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHTHURSDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTHURSDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHTHURSDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHTHURSDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHFRIDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHFRIDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHFRIDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHFRIDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHSATURDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSATURDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHSATURDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSATURDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHSUNDAY"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSUNDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHSUNDAY"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHSUNDAY"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' The remaining pairs of the first run are APPOINTMENTCOLOR at 43 and 44, CHDEFAULT at
            ' 45 and 46, CHHIDE at 47 and 48, and LISTPOSITION at 49 and 50.
            param.ParameterName = "@IsNull_APPOINTMENTCOLOR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "APPOINTMENTCOLOR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_APPOINTMENTCOLOR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "APPOINTMENTCOLOR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHDEFAULT"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHDEFAULT"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHDEFAULT"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHDEFAULT"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CHHIDE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHHIDE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CHHIDE"
            param.DbType = System.Data.DbType.[Decimal]
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "CHHIDE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LISTPOSITION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "LISTPOSITION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LISTPOSITION"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "LISTPOSITION"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Original_NOT_IN_APPOINTMENT sits at 51, between LISTPOSITION's value at 50 and
            ' LAST_NAME's flag at 52. After it, the k-th nullable column takes 2k + 22 and 2k +
            ' 23; for LAST_NAME, k = 15, that is 52 and 53.
            param.ParameterName = "@Original_NOT_IN_APPOINTMENT"
            param.DbType = System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = True
            param.SourceColumn = "NOT_IN_APPOINTMENT"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LAST_NAME"
            param.DbType = System.Data.DbType.Int32
            param.Size = 30
            param.IsNullable = True
            param.SourceColumn = "LAST_NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LAST_NAME"
            param.Size = 30
            param.IsNullable = True
            param.SourceColumn = "LAST_NAME"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_MOBILE_PHONE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_MOBILE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LANDLINE_PHONE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "LANDLINE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LANDLINE_PHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "LANDLINE_PHONE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            ' PASSWORD's original pair is 58 and 59. The new password at 20 and the old one at 59
            ' go out in the same statement: the row is found by the old value and given the new
            ' one.
            param.ParameterName = "@IsNull_PASSWORD"
            param.DbType = System.Data.DbType.Int32
            param.Size = 32
            param.IsNullable = True
            param.SourceColumn = "PASSWORD"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PASSWORD"
            param.Size = 32
            param.IsNullable = True
            param.SourceColumn = "PASSWORD"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ROLE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ROLE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub

        ''' <summary>
        ''' Reads the connection string from settings once, when the connection is first needed.
        ''' Later changes to that setting do not affect an adapter that already has a connection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            ' Each instance that builds its own connection gets its own FbConnection object. Two
            ' adapters created this way share a connection only if a caller assigns the same
            ' object to both through Connection.
            Me._connection = New FirebirdSql.Data.FirebirdClient.FbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString2
        End Sub

        ''' <summary>
        ''' Builds the array that holds the SELECT. It runs once per instance, from the
        ''' CommandCollection getter, and the command it creates is then shared by Fill and GetData.
        ''' Unlike the write commands, this command is not part of the DataAdapter until one of
        ''' those methods assigns it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            ' A bound of 0 gives an array of exactly one element.
            Me._commandCollection = New FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            ' The SELECT is a separate FbCommand from the three write commands, so it receives its
            ' Transaction through the loop over CommandCollection in the Transaction setter rather
            ' than through Adapter.
            Me._commandCollection(0) = New FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The SELECT reads every column except USER_NAME and has no WHERE or ORDER BY clause.
            ' Fill always loads the whole table, in whatever order Firebird returns the rows;
            ' nothing here sorts by LISTPOSITION. Quoted identifiers are case-sensitive in
            ' Firebird, so "PASSWORD" and "ROLE" must match the stored names exactly.
            Me._commandCollection(0).CommandText = "SELECT ID, PROVIDERTYPE, NAME, ABBREVIATION, CHMONDAY, CHTUESDAY, CHWEDNESDAY, CHTHURSDAY, CHFRIDAY, CHSATURDAY, CHSUNDAY, NOTES, APPOINTMENTCOLOR, CHDEFAULT, CHHIDE," &
    " LISTPOSITION, NOT_IN_APPOINTMENT, LAST_NAME, MOBILE_PHONE, LANDLINE_PHONE, ""PASSWORD"", ""ROLE"" FROM PROVIDERS"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads all PROVIDERS rows into the given table and returns the number of rows added or
        ''' refreshed. If the connection is closed, the DataAdapter opens it and closes it again
        ''' afterwards.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsProviders.PROVIDERSDataTable) As Integer
            ' Assigned on every call so the adapter runs the current SELECT, with whatever
            ' connection and transaction it carries now.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill set to False, existing rows stay. Loaded rows are added, or
            ' refresh rows with the same primary key if the table defines one.
            If (Me.ClearBeforeFill = True) Then
                ' Clear removes rows outright rather than marking them Deleted. Any unsaved edits
                ' in the table are discarded, and a later Update will not delete those rows from
                ' the database.
                dataTable.Clear()
            End If
            ' Rows arrive with RowState Unchanged, because the adapter accepts changes during Fill
            ' by default, so an Update straight after Fill sends nothing. With ClearBeforeFill
            ' True, the return value equals the number of rows the SELECT returned.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Returns a new table on every call, so ClearBeforeFill has no effect here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As dsProviders.PROVIDERSDataTable
            ' This is the same assignment Fill makes, so GetData and Fill always run the same
            ' statement, with the connection and transaction the SELECT carries at that moment.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsProviders.PROVIDERSDataTable = New dsProviders.PROVIDERSDataTable()
            ' The count returned by Adapter.Fill is discarded here; callers can read it from the
            ' returned table's Rows.Count.
            Me.Adapter.Fill(dataTable)
            ' The caller owns the returned table. The adapter keeps no reference to it, so each
            ' call's result is independent of the others.
            Return dataTable
        End Function

        ''' <summary>
        ''' Sends each Added, Modified and Deleted row through INSERT, UPDATE or DELETE and skips
        ''' Unchanged rows. It returns the total number of rows affected. An UPDATE or DELETE that
        ''' matches nothing raises DBConcurrencyException and stops the run. Rows already sent stay
        ''' written unless they ran inside a Transaction that the caller rolls back.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As dsProviders.PROVIDERSDataTable) As Integer
            ' After each row is written successfully, the adapter accepts its changes. A Modified
            ' row becomes Unchanged, with its Original values set to what was sent, and a Deleted
            ' row is removed from the table, so a second Update straight after sends nothing.
            Return Me.Adapter.Update(dataTable)
        End Function

        ''' <summary>
        ''' Passes the table name explicitly, so the adapter finds PROVIDERS in the DataSet through
        ''' the mapping and sends only that table's changes. Any other tables in dsProviders are
        ''' left untouched.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As dsProviders) As Integer
            ' The table name must equal the DataSetTable set in InitAdapter's mapping,
            ' "PROVIDERS", or no rows are found to send.
            Return Me.Adapter.Update(dataSet, "PROVIDERS")
        End Function

        ''' <summary>
        ''' Only the given row is sent. Other changed rows in the same table keep their RowState and
        ''' remain pending.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            ' Wraps the single row in an array and follows the same rules as the array overload,
            ' including DBConcurrencyException when nothing matches.
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function

        ''' <summary>
        ''' An empty array sends nothing and returns 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            ' Rows are sent in array order. Each row's RowState decides which command runs for it.
            Return Me.Adapter.Update(dataRows)
        End Function

        ''' <summary>
        ''' Deletes one record by ID, but only if every compared column still equals the given
        ''' original, NOTES excepted. Pass Nothing, or a Nullable without a value, exactly where the
        ''' stored value is NULL. Returns the affected-row count, which is 0 when nothing matched.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_PROVIDERTYPE As System.Nullable(Of Integer), ByVal Original_NAME As String, ByVal Original_ABBREVIATION As String, ByVal Original_CHMONDAY As System.Nullable(Of Decimal), ByVal Original_CHTUESDAY As System.Nullable(Of Decimal), ByVal Original_CHWEDNESDAY As System.Nullable(Of Decimal), ByVal Original_CHTHURSDAY As System.Nullable(Of Decimal), ByVal Original_CHFRIDAY As System.Nullable(Of Decimal), ByVal Original_CHSATURDAY As System.Nullable(Of Decimal), ByVal Original_CHSUNDAY As System.Nullable(Of Decimal), ByVal Original_APPOINTMENTCOLOR As System.Nullable(Of Integer), ByVal Original_CHDEFAULT As System.Nullable(Of Decimal), ByVal Original_CHHIDE As System.Nullable(Of Decimal), ByVal Original_LISTPOSITION As System.Nullable(Of Integer), ByVal Original_NOT_IN_APPOINTMENT As Short, ByVal Original_LAST_NAME As String, ByVal Original_MOBILE_PHONE As String, ByVal Original_LANDLINE_PHONE As String, ByVal Original_PASSWORD As String, ByVal Original_ROLE As Integer) As Integer
            ' Index 0 takes the key straight from the argument. The assignments that follow keep
            ' the index layout built in InitAdapter, with the flag before the value for each
            ' nullable column.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID, Integer)
            ' HasValue picks the branch: flag 0 with the value, or flag 1 with DBNull. The
            ' parameter objects are reused across calls, so both the flag and the value are
            ' assigned on every call and no value from an earlier call can remain.
            If (Original_PROVIDERTYPE.HasValue = True) Then
                ' The flag is boxed as Object to fill an Int32 parameter. The SQL compares it with
                ' the literal 1, so any flag other than 1 turns off the IS NULL branch.
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_PROVIDERTYPE.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = System.DBNull.Value
            End If
            ' For strings, only Nothing means NULL. An empty string is sent as '' and does not
            ' match a row whose stored value is NULL; the reverse does not match either.
            If (Original_NAME Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_NAME, String)
            End If
            If (Original_ABBREVIATION Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_ABBREVIATION, String)
            End If
            ' HasValue = True is the same test as HasValue alone. A Nullable(Of Decimal) that
            ' holds 0 still has a value, so 0 is compared as 0 and is not treated as NULL.
            If (Original_CHMONDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_CHMONDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (Original_CHTUESDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_CHTUESDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = System.DBNull.Value
            End If
            If (Original_CHWEDNESDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_CHWEDNESDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (Original_CHTHURSDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_CHTHURSDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (Original_CHFRIDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_CHFRIDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = System.DBNull.Value
            End If
            If (Original_CHSATURDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_CHSATURDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = System.DBNull.Value
            End If
            If (Original_CHSUNDAY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_CHSUNDAY.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = System.DBNull.Value
            End If
            If (Original_APPOINTMENTCOLOR.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_APPOINTMENTCOLOR.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = System.DBNull.Value
            End If
            If (Original_CHDEFAULT.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_CHDEFAULT.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = System.DBNull.Value
            End If
            If (Original_CHHIDE.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_CHHIDE.Value, Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = System.DBNull.Value
            End If
            ' A LISTPOSITION without a value, not 0, is what matches a stored NULL. Passing 0 for
            ' a row whose position is NULL makes the delete affect nothing.
            If (Original_LISTPOSITION.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_LISTPOSITION.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = System.DBNull.Value
            End If
            ' NOT_IN_APPOINTMENT goes straight in at index 29, with no flag, because the argument
            ' is a non-nullable Short.
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_NOT_IN_APPOINTMENT, Short)
            If (Original_LAST_NAME Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_LAST_NAME, String)
            End If
            If (Original_MOBILE_PHONE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_MOBILE_PHONE, String)
            End If
            If (Original_LANDLINE_PHONE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_LANDLINE_PHONE, String)
            End If
            If (Original_PASSWORD Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_PASSWORD, String)
            End If
            ' ROLE is the last DELETE parameter, index 38, and is always compared as a value.
            Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_ROLE, Integer)
            ' Record the state before opening so that the Finally block closes the connection only
            ' if this method opened it. A connection the caller opened stays open, for example to
            ' run several calls inside one Transaction.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' Open is a bit in the ConnectionState flags, so the And test treats any state that
            ' includes the Open bit as already open and does not open it again.
            If ((Me.Adapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                ' If Open throws, the Try block has not started yet, so the Finally below does not
                ' run and there is nothing to close; the exception goes straight to the caller.
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                ' ExecuteNonQuery returns the number of rows affected. A result of 0 means no row
                ' matched all the original values: the record was deleted or changed elsewhere, or
                ' an original was passed as NULL when it was stored as a value, or the reverse.
                ' Unlike Adapter.Update, this method raises no exception for 0, so the caller must
                ' check the result.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                ' ID is the first condition, so only rows that share the given ID can match. The
                ' count is therefore normally 0 or 1, and it can exceed 1 only if ID values repeat
                ' in the table.
                Return returnValue
            Finally
                ' The connection is closed here only when it was Closed on entry, and this runs
                ' even when ExecuteNonQuery throws.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Adds one record with the given values, including a caller-chosen ID and USER_NAME.
        ''' Nothing, or a Nullable without a value, is stored as NULL; NOT_IN_APPOINTMENT and ROLE
        ''' always get a value. A database rejection, such as a duplicate key, surfaces as an
        ''' exception from ExecuteNonQuery.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert(ByVal ID As Integer, ByVal PROVIDERTYPE As System.Nullable(Of Integer), ByVal NAME As String, ByVal ABBREVIATION As String, ByVal CHMONDAY As System.Nullable(Of Decimal), ByVal CHTUESDAY As System.Nullable(Of Decimal), ByVal CHWEDNESDAY As System.Nullable(Of Decimal), ByVal CHTHURSDAY As System.Nullable(Of Decimal), ByVal CHFRIDAY As System.Nullable(Of Decimal), ByVal CHSATURDAY As System.Nullable(Of Decimal), ByVal CHSUNDAY As System.Nullable(Of Decimal), ByVal NOTES As String, ByVal APPOINTMENTCOLOR As System.Nullable(Of Integer), ByVal CHDEFAULT As System.Nullable(Of Decimal), ByVal CHHIDE As System.Nullable(Of Decimal), ByVal LISTPOSITION As System.Nullable(Of Integer), ByVal NOT_IN_APPOINTMENT As Short, ByVal LAST_NAME As String, ByVal MOBILE_PHONE As String, ByVal LANDLINE_PHONE As String, ByVal USER_NAME As String, ByVal PASSWORD As String, ByVal ROLE As Integer) As Integer
            ' Unlike Delete(...), each column takes a single index, since INSERT has no flags.
            ' Index n is the n-th column of the INSERT column list.
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID, Integer)
            If (PROVIDERTYPE.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(PROVIDERTYPE.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = System.DBNull.Value
            End If
            ' An empty NAME string is stored as an empty string, not as NULL; only Nothing becomes
            ' NULL.
            If (NAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(NAME, String)
            End If
            If (ABBREVIATION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ABBREVIATION, String)
            End If
            If (CHMONDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(CHMONDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (CHTUESDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(CHTUESDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (CHWEDNESDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(CHWEDNESDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (CHTHURSDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(CHTHURSDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (CHFRIDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(CHFRIDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (CHSATURDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(CHSATURDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (CHSUNDAY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(CHSUNDAY.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = System.DBNull.Value
            End If
            If (NOTES Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(NOTES, String)
            End If
            If (APPOINTMENTCOLOR.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(APPOINTMENTCOLOR.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (CHDEFAULT.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(CHDEFAULT.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = System.DBNull.Value
            End If
            If (CHHIDE.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(CHHIDE.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = System.DBNull.Value
            End If
            ' LISTPOSITION at 15: a Nullable without a value stores NULL, which the IsNull branch
            ' of a later DELETE or UPDATE can still match.
            If (LISTPOSITION.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(LISTPOSITION.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = System.DBNull.Value
            End If
            ' NOT_IN_APPOINTMENT is a non-nullable Short, so an insert through this method never
            ' stores NULL in it.
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(NOT_IN_APPOINTMENT, Short)
            If (LAST_NAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(LAST_NAME, String)
            End If
            If (MOBILE_PHONE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(MOBILE_PHONE, String)
            End If
            If (LANDLINE_PHONE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(LANDLINE_PHONE, String)
            End If
            ' Insert(...) is the only place in this class where a USER_NAME value is passed in.
            If (USER_NAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(USER_NAME, String)
            End If
            If (PASSWORD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(PASSWORD, String)
            End If
            ' ROLE is a plain Integer, so an insert through this method always stores a value,
            ' never NULL.
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(ROLE, Integer)
            ' The same open and close rule as in Delete(...) applies: this method closes the
            ' connection only if it opened it.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                ' A transaction can only be begun on an open connection, so when Transaction is
                ' set the connection is normally already open and this branch does not run. The
                ' Finally block then leaves the connection open as well.
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                ' On success ExecuteNonQuery reports 1, the single inserted row. A rejected
                ' insert, such as a NULL in a column the database requires, raises an exception
                ' instead of returning 0.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Writes the new values and matches the record on the original ones. ID may differ from
        ''' Original_ID to move the record to a new key. As with Delete(...), a result of 0 means
        ''' nothing matched, and no exception is raised.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal ID As Integer, ByVal PROVIDERTYPE As System.Nullable(Of Integer), ByVal NAME As String, ByVal ABBREVIATION As String, ByVal CHMONDAY As System.Nullable(Of Decimal), ByVal CHTUESDAY As System.Nullable(Of Decimal), ByVal CHWEDNESDAY As System.Nullable(Of Decimal), ByVal CHTHURSDAY As System.Nullable(Of Decimal), ByVal CHFRIDAY As System.Nullable(Of Decimal), ByVal CHSATURDAY As System.Nullable(Of Decimal), ByVal CHSUNDAY As System.Nullable(Of Decimal), ByVal NOTES As String, ByVal APPOINTMENTCOLOR As System.Nullable(Of Integer), ByVal CHDEFAULT As System.Nullable(Of Decimal), ByVal CHHIDE As System.Nullable(Of Decimal), ByVal LISTPOSITION As System.Nullable(Of Integer), ByVal NOT_IN_APPOINTMENT As Short, ByVal LAST_NAME As String, ByVal MOBILE_PHONE As String, ByVal LANDLINE_PHONE As String, ByVal PASSWORD As String, ByVal ROLE As Integer, ByVal Original_ID As Integer, ByVal Original_PROVIDERTYPE As System.Nullable(Of Integer), ByVal Original_NAME As String, ByVal Original_ABBREVIATION As String, ByVal Original_CHMONDAY As System.Nullable(Of Decimal), ByVal Original_CHTUESDAY As System.Nullable(Of Decimal), ByVal Original_CHWEDNESDAY As System.Nullable(Of Decimal), ByVal Original_CHTHURSDAY As System.Nullable(Of Decimal), ByVal Original_CHFRIDAY As System.Nullable(Of Decimal), ByVal Original_CHSATURDAY As System.Nullable(Of Decimal), ByVal Original_CHSUNDAY As System.Nullable(Of Decimal), ByVal Original_APPOINTMENTCOLOR As System.Nullable(Of Integer), ByVal Original_CHDEFAULT As System.Nullable(Of Decimal), ByVal Original_CHHIDE As System.Nullable(Of Decimal), ByVal Original_LISTPOSITION As System.Nullable(Of Integer), ByVal Original_NOT_IN_APPOINTMENT As Short, ByVal Original_LAST_NAME As String, ByVal Original_MOBILE_PHONE As String, ByVal Original_LANDLINE_PHONE As String, ByVal Original_PASSWORD As String, ByVal Original_ROLE As Integer) As Integer
            ' The new-value half, indices 0 to 21, is filled first, in SET order. The new ID goes
            ' to 0 and is written into the row even when it equals Original_ID.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID, Integer)
            ' PROVIDERTYPE at 1: a Nullable without a value stores NULL, while a value of 0 stores
            ' 0. The two differ in the database and in the next WHERE comparison.
            If (PROVIDERTYPE.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(PROVIDERTYPE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (NAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(NAME, String)
            End If
            If (ABBREVIATION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ABBREVIATION, String)
            End If
            ' Each day column, from CHMONDAY at 4 to CHSUNDAY at 10, is written independently. A
            ' Nullable without a value sets that day to NULL whatever its old value was.
            If (CHMONDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(CHMONDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (CHTUESDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(CHTUESDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (CHWEDNESDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(CHWEDNESDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (CHTHURSDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(CHTHURSDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = System.DBNull.Value
            End If
            If (CHFRIDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(CHFRIDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (CHSATURDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(CHSATURDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = System.DBNull.Value
            End If
            If (CHSUNDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(CHSUNDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = System.DBNull.Value
            End If
            ' NOTES is set like any other new value, but it has no original counterpart. The
            ' original-value list therefore goes straight from CHSUNDAY's pair to
            ' APPOINTMENTCOLOR's.
            If (NOTES Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(NOTES, String)
            End If
            If (APPOINTMENTCOLOR.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(APPOINTMENTCOLOR.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = System.DBNull.Value
            End If
            If (CHDEFAULT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(CHDEFAULT.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = System.DBNull.Value
            End If
            If (CHHIDE.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(CHHIDE.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = System.DBNull.Value
            End If
            If (LISTPOSITION.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(LISTPOSITION.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = System.DBNull.Value
            End If
            ' The new NOT_IN_APPOINTMENT, at index 16, always carries a value, as the new ROLE
            ' does at index 21.
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(NOT_IN_APPOINTMENT, Short)
            If (LAST_NAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(LAST_NAME, String)
            End If
            If (MOBILE_PHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(MOBILE_PHONE, String)
            End If
            If (LANDLINE_PHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(LANDLINE_PHONE, String)
            End If
            ' PASSWORD at 20: passing Nothing sets the stored password to NULL, and passing the
            ' same string as Original_PASSWORD leaves it unchanged.
            If (PASSWORD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(PASSWORD, String)
            End If
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(ROLE, Integer)
            ' Original_ID at index 22 is what locates the row; ID at index 0 is only the value
            ' written into it.
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_ID, Integer)
            ' Original values start at index 22. Each index here is the matching DELETE index plus
            ' 22; for example, this IsNull flag is DELETE's 1 plus 22.
            If (Original_PROVIDERTYPE.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_PROVIDERTYPE.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = System.DBNull.Value
            End If
            If (Original_NAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(26).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_NAME, String)
            End If
            If (Original_ABBREVIATION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_ABBREVIATION, String)
            End If
            If (Original_CHMONDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_CHMONDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(30).Value = System.DBNull.Value
            End If
            If (Original_CHTUESDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_CHTUESDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(32).Value = System.DBNull.Value
            End If
            If (Original_CHWEDNESDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_CHWEDNESDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(34).Value = System.DBNull.Value
            End If
            If (Original_CHTHURSDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_CHTHURSDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = System.DBNull.Value
            End If
            If (Original_CHFRIDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_CHFRIDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = System.DBNull.Value
            End If
            If (Original_CHSATURDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_CHSATURDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = System.DBNull.Value
            End If
            If (Original_CHSUNDAY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_CHSUNDAY.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = System.DBNull.Value
            End If
            If (Original_APPOINTMENTCOLOR.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_APPOINTMENTCOLOR.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = System.DBNull.Value
            End If
            If (Original_CHDEFAULT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_CHDEFAULT.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = System.DBNull.Value
            End If
            If (Original_CHHIDE.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_CHHIDE.Value, Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = System.DBNull.Value
            End If
            If (Original_LISTPOSITION.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_LISTPOSITION.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = System.DBNull.Value
            End If
            ' NOT_IN_APPOINTMENT's original at 51 has no flag, matching DELETE's 29 plus 22.
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_NOT_IN_APPOINTMENT, Short)
            If (Original_LAST_NAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_LAST_NAME, String)
            End If
            If (Original_MOBILE_PHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_MOBILE_PHONE, String)
            End If
            If (Original_LANDLINE_PHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_LANDLINE_PHONE, String)
            End If
            ' The original password is part of the match, so an update that changes only
            ' MOBILE_PHONE still needs the current stored password passed as Original_PASSWORD, or
            ' it affects 0 rows.
            If (Original_PASSWORD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_PASSWORD, String)
            End If
            ' Original_ROLE at 60 is the last parameter: 22 new values plus 39 originals make 61.
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_ROLE, Integer)
            ' The same open and close rule as in Delete(...) applies: this method closes the
            ' connection only if it opened it.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                ' A result of 0 leaves the record untouched. ID is both set and compared, so if ID
                ' is unique in the database, changing the key to a value another record already
                ' holds makes the database reject the statement with an exception rather than
                ' return 0.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' This overload has no new-ID argument, so it cannot change the key. It otherwise behaves
        ''' exactly as the full Update(...) and returns the same affected-row count.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal PROVIDERTYPE As System.Nullable(Of Integer), ByVal NAME As String, ByVal ABBREVIATION As String, ByVal CHMONDAY As System.Nullable(Of Decimal), ByVal CHTUESDAY As System.Nullable(Of Decimal), ByVal CHWEDNESDAY As System.Nullable(Of Decimal), ByVal CHTHURSDAY As System.Nullable(Of Decimal), ByVal CHFRIDAY As System.Nullable(Of Decimal), ByVal CHSATURDAY As System.Nullable(Of Decimal), ByVal CHSUNDAY As System.Nullable(Of Decimal), ByVal NOTES As String, ByVal APPOINTMENTCOLOR As System.Nullable(Of Integer), ByVal CHDEFAULT As System.Nullable(Of Decimal), ByVal CHHIDE As System.Nullable(Of Decimal), ByVal LISTPOSITION As System.Nullable(Of Integer), ByVal NOT_IN_APPOINTMENT As Short, ByVal LAST_NAME As String, ByVal MOBILE_PHONE As String, ByVal LANDLINE_PHONE As String, ByVal PASSWORD As String, ByVal ROLE As Integer, ByVal Original_ID As Integer, ByVal Original_PROVIDERTYPE As System.Nullable(Of Integer), ByVal Original_NAME As String, ByVal Original_ABBREVIATION As String, ByVal Original_CHMONDAY As System.Nullable(Of Decimal), ByVal Original_CHTUESDAY As System.Nullable(Of Decimal), ByVal Original_CHWEDNESDAY As System.Nullable(Of Decimal), ByVal Original_CHTHURSDAY As System.Nullable(Of Decimal), ByVal Original_CHFRIDAY As System.Nullable(Of Decimal), ByVal Original_CHSATURDAY As System.Nullable(Of Decimal), ByVal Original_CHSUNDAY As System.Nullable(Of Decimal), ByVal Original_APPOINTMENTCOLOR As System.Nullable(Of Integer), ByVal Original_CHDEFAULT As System.Nullable(Of Decimal), ByVal Original_CHHIDE As System.Nullable(Of Decimal), ByVal Original_LISTPOSITION As System.Nullable(Of Integer), ByVal Original_NOT_IN_APPOINTMENT As Short, ByVal Original_LAST_NAME As String, ByVal Original_MOBILE_PHONE As String, ByVal Original_LANDLINE_PHONE As String, ByVal Original_PASSWORD As String, ByVal Original_ROLE As Integer) As Integer
            ' Original_ID is passed twice: once as the new ID and once as the key to match. SET
            ' "ID" therefore writes back the value it already has, and the record keeps its key.
            Return Me.Update(Original_ID, PROVIDERTYPE, NAME, ABBREVIATION, CHMONDAY, CHTUESDAY, CHWEDNESDAY, CHTHURSDAY, CHFRIDAY, CHSATURDAY, CHSUNDAY, NOTES, APPOINTMENTCOLOR, CHDEFAULT, CHHIDE, LISTPOSITION, NOT_IN_APPOINTMENT, LAST_NAME, MOBILE_PHONE, LANDLINE_PHONE, PASSWORD, ROLE, Original_ID, Original_PROVIDERTYPE, Original_NAME, Original_ABBREVIATION, Original_CHMONDAY, Original_CHTUESDAY, Original_CHWEDNESDAY, Original_CHTHURSDAY, Original_CHFRIDAY, Original_CHSATURDAY, Original_CHSUNDAY, Original_APPOINTMENTCOLOR, Original_CHDEFAULT, Original_CHHIDE, Original_LISTPOSITION, Original_NOT_IN_APPOINTMENT, Original_LAST_NAME, Original_MOBILE_PHONE, Original_LANDLINE_PHONE, Original_PASSWORD, Original_ROLE)
        End Function
    End Class
End Namespace
