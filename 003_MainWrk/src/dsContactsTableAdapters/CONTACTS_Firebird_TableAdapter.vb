Namespace dsContactsTableAdapters
    
    ''' <summary>
    ''' Data access for the CONTACTS table. Fill and GetData load every contact, the table and row
    ''' based Update overloads save edited rows, and Delete, Insert and the field based Update
    ''' overloads each run a single command. Updates and deletes use optimistic concurrency: they
    ''' only touch a row whose stored values still equal the values originally read. The adapter,
    ''' the connection and the select command are each built the first time they are used.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class CONTACTS_Firebird_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
#Region "Private member variables"

        ''' <summary>
        ''' The one FbDataAdapter behind every load and save. It stays Nothing until the Adapter
        ''' property first runs InitAdapter, so code in the class reads Adapter rather than this
        ''' field. WithEvents lets a method of this class subscribe to the adapter's events, such as
        ''' RowUpdating and RowUpdated, through a Handles clause.
        ''' </summary>
        Private WithEvents _adapter As FirebirdSql.Data.FirebirdClient.FbDataAdapter

        ''' <summary>
        ''' The connection object that every command points at. It is filled in one of two ways: the
        ''' Connection setter stores a caller's FbConnection, or the first read of the Connection
        ''' getter runs InitConnection. Each command holds a reference to this same object, so
        ''' opening it once makes it open for all of them.
        ''' </summary>
        Dim _connection As FirebirdSql.Data.FirebirdClient.FbConnection

        ''' <summary>
        ''' The read commands. InitCommandCollection puts one SELECT at index 0, and Fill and
        ''' GetData each copy that entry into Adapter.SelectCommand before reading. The array is
        ''' Nothing until CommandCollection is first read.
        ''' </summary>
        Dim _commandCollection() As FirebirdSql.Data.FirebirdClient.FbCommand

        ''' <summary>
        ''' Backing field for ClearBeforeFill. A Boolean field starts as False, so True is the
        ''' default only because the constructor assigns it.
        ''' </summary>
        Dim _clearBeforeFill As Boolean

#End Region
        
        ''' <summary>
        ''' The constructor sets only ClearBeforeFill. It builds no adapter, connection or command,
        ''' reads no settings and opens nothing. That work waits until Adapter, Connection or
        ''' CommandCollection is first used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            ' By default, Fill empties the table before loading. Callers can set this to False to
            ' add to the existing rows instead.
            Me.ClearBeforeFill = True
        End Sub

        ''' <summary>
        ''' Every data method reaches its commands through this property. The first call to any of
        ''' them builds all three commands and their parameter lists at once: Fill, GetData, an
        ''' Update, Insert or Delete, or an assignment to Connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private ReadOnly Property Adapter() As FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                ' InitAdapter runs only once. After that, the same command objects are reused, and
                ' their parameter values persist between calls until they are set again.
                If (Me._adapter Is Nothing) Then
                    ' InitAdapter reads Me.Connection for each command it creates. If no
                    ' connection was assigned before this first call, the default one is created
                    ' from settings along the way.
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' Public so a caller can hand in its own FbConnection, for example one that is already
        ''' open. Once a connection exists, the getter never replaces it. The setter pushes the new
        ''' object into every command it can reach.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Connection() As FirebirdSql.Data.FirebirdClient.FbConnection
            Get
                ' If no connection was assigned, the first read creates one from settings. That
                ' one object is then shared by the insert, update, delete and select commands.
                If (Me._connection Is Nothing) Then
                    ' InitConnection creates the object and sets its connection string but does
                    ' not open it. Opening is left to the adapter during Fill and GetData, and to
                    ' the Delete, Insert and field based Update methods, which close it again only
                    ' if they found it closed.
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As FirebirdSql.Data.FirebirdClient.FbConnection)
                ' The field is set before Adapter is read. Reading Adapter for the first time runs
                ' InitAdapter, which takes Me.Connection. Because the field already holds the new
                ' value, the commands built there get this connection and no default one is
                ' created from settings.
                Me._connection = value
                ' The select command is not handled by these checks. It sits in CommandCollection
                ' and is reached by the loop below.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    ' Each command keeps its own Connection reference, so assigning the field
                    ' alone would leave the commands on the previous object. That is why each
                    ' command is repointed one by one. InitAdapter creates all three commands, so
                    ' these checks pass whenever the adapter was built in this class.
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    ' With the delete command repointed, the field based Delete, and deletions
                    ' sent by the row based Update, run on the new connection.
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    ' The update command serves both the row based Update overloads and the field
                    ' based ones, so both kinds of save now go to the new connection.
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Counter for the walk over CommandCollection. Length is read on every pass, and
                ' the array InitCommandCollection builds has one entry, so the body runs once.
                Dim i As Integer = 0
                ' Reading CommandCollection builds it if needed, and every entry is moved to the
                ' new connection so that Fill and GetData use it.
                Do While (i < Me.CommandCollection.Length)
                    ' An empty slot is skipped, so assigning Connection cannot fail on it with a
                    ' NullReferenceException.
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        ' The element is already typed FbCommand, so the CType changes nothing at
                        ' run time. Only the Connection assignment has an effect.
                        CType(Me.CommandCollection(i), Global.FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        ''' <summary>
        ''' Protected, so a derived adapter can reach the read commands. Like Adapter and
        ''' Connection, the array is built on first read. InitCommandCollection itself reads
        ''' Me.Connection, so that first read can also create the default connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As FirebirdSql.Data.FirebirdClient.FbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    ' This is the only place the array is created. After that, Fill and GetData
                    ' reuse the same FbCommand object on every call, together with whatever
                    ' connection it currently holds.
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        ''' <summary>
        ''' Only Fill reads this flag. GetData, the Update overloads, Insert and Delete never look
        ''' at it, and a change takes effect on the next Fill.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' InitAdapter builds the adapter's table mapping and its delete, insert and update
        ''' commands. The order of each command's parameters must match the indexes used by Delete,
        ''' Insert and Update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            ' Runs only from the Adapter getter while _adapter is Nothing, so each instance builds
            ' its adapter once. Later calls find the field set and skip straight to the existing
            ' object.
            Me._adapter = New FirebirdSql.Data.FirebirdClient.FbDataAdapter()
            ' Fill returns its result under the default source table name "Table". This mapping
            ' sends that result to the CONTACTS table, with each column mapped to the column of
            ' the same name.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CONTACTS"
            ' The 21 column mappings follow the SELECT's column list in the same order, ID first
            ' and NOTES last. The same 21 columns appear again as insert inputs 0 to 20 and as
            ' update values 0 to 20.
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("FIRSTNAME", "FIRSTNAME")
            tableMapping.ColumnMappings.Add("LASTNAME", "LASTNAME")
            tableMapping.ColumnMappings.Add("MIDDLENAME", "MIDDLENAME")
            tableMapping.ColumnMappings.Add("COMPANY", "COMPANY")
            tableMapping.ColumnMappings.Add("ADDRESS", "ADDRESS")
            tableMapping.ColumnMappings.Add("STATEREGION", "STATEREGION")
            tableMapping.ColumnMappings.Add("CITY", "CITY")
            tableMapping.ColumnMappings.Add("POSTALCODE", "POSTALCODE")
            tableMapping.ColumnMappings.Add("COUNTRY", "COUNTRY")
            tableMapping.ColumnMappings.Add("MOBILEPHONE", "MOBILEPHONE")
            tableMapping.ColumnMappings.Add("HOMEPHONE", "HOMEPHONE")
            tableMapping.ColumnMappings.Add("WORKPHONE", "WORKPHONE")
            tableMapping.ColumnMappings.Add("OTHERPHONE", "OTHERPHONE")
            tableMapping.ColumnMappings.Add("FAX", "FAX")
            tableMapping.ColumnMappings.Add("EMAIL", "EMAIL")
            tableMapping.ColumnMappings.Add("WEBPAGE", "WEBPAGE")
            tableMapping.ColumnMappings.Add("BIRTHDATE", "BIRTHDATE")
            tableMapping.ColumnMappings.Add("PROFESSION", "PROFESSION")
            tableMapping.ColumnMappings.Add("DATECREATED", "DATECREATED")
            tableMapping.ColumnMappings.Add("NOTES", "NOTES")
            ' The mapping is registered on the adapter itself, so it applies to every Fill and
            ' Update that passes through this adapter, not only to the first.
            Me._adapter.TableMappings.Add(tableMapping)
            ' The delete command is built first. Its parameter list has 39 entries, indexes 0 to
            ' 38: Original_ID plus 19 IsNull/Original pairs. Delete fills this list by position.
            Me._adapter.DeleteCommand = New FirebirdSql.Data.FirebirdClient.FbCommand()
            ' Reading the Connection property here, not the field, is what can run InitConnection.
            ' So on an adapter that was never given a connection, the connection string from
            ' settings is read inside this method.
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' This deletes only when the stored row still matches every original value. Each
            ' column is tested as (@IsNull_X = 1 AND X IS NULL) OR (X = @Original_X). X = NULL is
            ' never true in SQL, so without the IS NULL branch a column that was NULL when read
            ' could never match. NOTES takes no part in the test, so a change made elsewhere only
            ' to NOTES does not stop the delete.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""CONTACTS"" WHERE ((""ID"" = @Original_ID) AND ((@IsNull_FIRSTNAME = 1 A" & _
                "ND ""FIRSTNAME"" IS NULL) OR (""FIRSTNAME"" = @Original_FIRSTNAME)) AND ((@IsNull_LA" & _
                "STNAME = 1 AND ""LASTNAME"" IS NULL) OR (""LASTNAME"" = @Original_LASTNAME)) AND ((@" & _
                "IsNull_MIDDLENAME = 1 AND ""MIDDLENAME"" IS NULL) OR (""MIDDLENAME"" = @Original_MI" & _
                "DDLENAME)) AND ((@IsNull_COMPANY = 1 AND ""COMPANY"" IS NULL) OR (""COMPANY"" = @Or" & _
                "iginal_COMPANY)) AND ((@IsNull_ADDRESS = 1 AND ""ADDRESS"" IS NULL) OR (""ADDRESS"" " & _
                "= @Original_ADDRESS)) AND ((@IsNull_STATEREGION = 1 AND ""STATEREGION"" IS NULL) O" & _
                "R (""STATEREGION"" = @Original_STATEREGION)) AND ((@IsNull_CITY = 1 AND ""CITY"" IS" & _
                " NULL) OR (""CITY"" = @Original_CITY)) AND ((@IsNull_POSTALCODE = 1 AND ""POSTALCODE" & _
                """ IS NULL) OR (""POSTALCODE"" = @Original_POSTALCODE)) AND ((@IsNull_COUNTRY = 1 A" & _
                "ND ""COUNTRY"" IS NULL) OR (""COUNTRY"" = @Original_COUNTRY)) AND ((@IsNull_MOBILEP" & _
                "HONE = 1 AND ""MOBILEPHONE"" IS NULL) OR (""MOBILEPHONE"" = @Original_MOBILEPHONE)) " & _
                "AND ((@IsNull_HOMEPHONE = 1 AND ""HOMEPHONE"" IS NULL) OR (""HOMEPHONE"" = @Original" & _
                "_HOMEPHONE)) AND ((@IsNull_WORKPHONE = 1 AND ""WORKPHONE"" IS NULL) OR (""WORKPHONE" & _
                """ = @Original_WORKPHONE)) AND ((@IsNull_OTHERPHONE = 1 AND ""OTHERPHONE"" IS NULL) " & _
                "OR (""OTHERPHONE"" = @Original_OTHERPHONE)) AND ((@IsNull_FAX = 1 AND ""FAX"" IS NUL" & _
                "L) OR (""FAX"" = @Original_FAX)) AND ((@IsNull_EMAIL = 1 AND ""EMAIL"" IS NULL) OR " & _
                "(""EMAIL"" = @Original_EMAIL)) AND ((@IsNull_WEBPAGE = 1 AND ""WEBPAGE"" IS NULL) OR " & _
                "(""WEBPAGE"" = @Original_WEBPAGE)) AND ((@IsNull_BIRTHDATE = 1 AND ""BIRTHDATE"" IS" & _
                " NULL) OR (""BIRTHDATE"" = @Original_BIRTHDATE)) AND ((@IsNull_PROFESSION = 1 AND " & _
                """PROFESSION"" IS NULL) OR (""PROFESSION"" = @Original_PROFESSION)) AND ((@IsNull_DA" & _
                "TECREATED = 1 AND ""DATECREATED"" IS NULL) OR (""DATECREATED"" = @Original_DATECREAT" & _
                "ED)))"
            ' Text, not StoredProcedure. The delete runs the SQL above directly, while the insert
            ' built below calls a procedure by name.
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameters are added in the exact order that the Delete method addresses by index.
            ' Index 0 is Original_ID. Each checked column then gets an IsNull/Original pair, with
            ' the k-th column (FIRSTNAME being k = 0) at 1 + 2k and 2 + 2k. For example,
            ' DATECREATED with k = 18 lands at 37 and 38. Reordering or removing an Add shifts
            ' every later index.
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Original_ID is the only checked column without an IsNull partner. That is why the
            ' pairs start at index 1 rather than 0.
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            ' Original is the value the row held when it was filled or last accepted, not the
            ' edited value. The WHERE clause therefore compares against what was read, not against
            ' what the user typed.
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' FIRSTNAME is k = 0, so its pair occupies indexes 1 and 2. DbType is Int32 because
            ' this parameter carries the flag 0 or 1, not the name. Its Size of 40 matches the
            ' value parameter that follows.
            param.ParameterName = "@IsNull_FIRSTNAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "FIRSTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            ' SourceColumnNullMapping makes the adapter fill this parameter itself when saving
            ' rows. It becomes 1 when the original FIRSTNAME is DBNull and 0 otherwise, which is
            ' what the @IsNull_FIRSTNAME = 1 test expects. The same holds for every IsNull_
            ' parameter that follows.
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' The value half of the pair. It has no DbType, so its type follows the value
            ' assigned. Because SourceVersion is Original, a row that was edited and then deleted
            ' still sends the name as it was read.
            param.ParameterName = "@Original_FIRSTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "FIRSTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' LASTNAME, k = 1, takes indexes 3 and 4: the flag here, the value in the next block.
            ' Delete fills them from Original_LASTNAME, and the row based Update fills them from
            ' the DataRow's original LASTNAME.
            param.ParameterName = "@IsNull_LASTNAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "LASTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LASTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "LASTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' MIDDLENAME, k = 2, takes indexes 5 and 6. For a contact read with MIDDLENAME NULL,
            ' the adapter sends flag 1 here, so the IS NULL branch is the one that must hold.
            param.ParameterName = "@IsNull_MIDDLENAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "MIDDLENAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_MIDDLENAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "MIDDLENAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' COMPANY, k = 3, takes indexes 7 and 8. If COMPANY is changed elsewhere after the row
            ' was read, both branches turn false and the whole delete affects 0 rows.
            param.ParameterName = "@IsNull_COMPANY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COMPANY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_COMPANY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COMPANY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' ADDRESS, k = 4, takes indexes 9 and 10, that is 1 + 8 and 2 + 8 by the formula
            ' above.
            param.ParameterName = "@IsNull_ADDRESS"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "ADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ADDRESS"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "ADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' STATEREGION, k = 5, takes indexes 11 and 12. Its flag and value share Size 40, like
            ' the other name and address columns.
            param.ParameterName = "@IsNull_STATEREGION"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "STATEREGION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_STATEREGION"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "STATEREGION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' CITY, k = 6, takes indexes 13 and 14.
            param.ParameterName = "@IsNull_CITY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "CITY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CITY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "CITY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' POSTALCODE, k = 7, takes indexes 15 and 16. Both halves use Size 10, and the same 10
            ' appears on this column's insert and update parameters.
            param.ParameterName = "@IsNull_POSTALCODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "POSTALCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_POSTALCODE"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "POSTALCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' COUNTRY, k = 8, takes indexes 17 and 18.
            param.ParameterName = "@IsNull_COUNTRY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COUNTRY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_COUNTRY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COUNTRY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' MOBILEPHONE, k = 9, takes indexes 19 and 20. The four phone columns and FAX all use
            ' Size 20 in every command.
            param.ParameterName = "@IsNull_MOBILEPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_MOBILEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' HOMEPHONE, k = 10, takes indexes 21 and 22.
            param.ParameterName = "@IsNull_HOMEPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "HOMEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_HOMEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "HOMEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' WORKPHONE, k = 11, takes indexes 23 and 24.
            param.ParameterName = "@IsNull_WORKPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "WORKPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_WORKPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "WORKPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' OTHERPHONE, k = 12, takes indexes 25 and 26.
            param.ParameterName = "@IsNull_OTHERPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "OTHERPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_OTHERPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "OTHERPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' FAX, k = 13, takes indexes 27 and 28.
            param.ParameterName = "@IsNull_FAX"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "FAX"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FAX"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "FAX"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' EMAIL, k = 14, takes indexes 29 and 30.
            param.ParameterName = "@IsNull_EMAIL"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "EMAIL"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_EMAIL"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "EMAIL"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' WEBPAGE, k = 15, takes indexes 31 and 32. Its Size of 50 is also used for
            ' PROFESSION.
            param.ParameterName = "@IsNull_WEBPAGE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "WEBPAGE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_WEBPAGE"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "WEBPAGE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' BIRTHDATE, k = 16, takes indexes 33 and 34. The flag stays Int32 for a date column
            ' too; only its value partner below is typed DateTime.
            param.ParameterName = "@IsNull_BIRTHDATE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "BIRTHDATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_BIRTHDATE"
            ' Unlike the text columns, the value half of each date pair sets DbType DateTime
            ' explicitly, so the original date is sent as a date value rather than typed from
            ' whatever object is assigned.
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "BIRTHDATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' PROFESSION, k = 17, takes indexes 35 and 36.
            param.ParameterName = "@IsNull_PROFESSION"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "PROFESSION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PROFESSION"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "PROFESSION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' DATECREATED, k = 18, is the last pair, at indexes 37 and 38. No NOTES pair follows,
            ' so 38 is the final index of the delete command.
            param.ParameterName = "@IsNull_DATECREATED"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "DATECREATED"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_DATECREATED"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "DATECREATED"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            ' The insert command comes next, with 22 parameters: 21 inputs at indexes 0 to 20 and
            ' one output at 21.
            Me._adapter.InsertCommand = New FirebirdSql.Data.FirebirdClient.FbCommand()
            ' The insert command gets the same connection object the delete command received just
            ' above.
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The insert calls the CONTACTS_I stored procedure instead of an INSERT statement. The
            ' key it produces comes back through the IDENTITY output parameter.
            Me._adapter.InsertCommand.CommandText = "CONTACTS_I"
            ' With StoredProcedure, CommandText holds only the procedure name. The arguments come
            ' from the Parameters list built below.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.StoredProcedure
            ' Indexes 0 to 20 are the input columns in table order, and index 21 is the IDENTITY
            ' output. Insert sets and reads these parameters by index, so their order here is
            ' fixed.
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Stored procedure arguments are named without the @ prefix that the text commands
            ' use. ID is sent as input 0 even though the key comes back through IDENTITY. Insert
            ' passes DBNull here when its ID argument is Nothing.
            param.ParameterName = "ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Input 1. No SourceVersion is set, so when the row based Update inserts an Added row,
            ' this takes the row's current value, the only version an Added row has.
            param.ParameterName = "FIRSTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "FIRSTNAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LASTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "LASTNAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "MIDDLENAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "MIDDLENAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "COMPANY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COMPANY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ADDRESS"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "ADDRESS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "STATEREGION"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "STATEREGION"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "CITY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "CITY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Input 8, with the same Size 10 that POSTALCODE uses in the delete and update
            ' commands.
            param.ParameterName = "POSTALCODE"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "POSTALCODE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "COUNTRY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COUNTRY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "MOBILEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILEPHONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "HOMEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "HOMEPHONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "WORKPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "WORKPHONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "OTHERPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "OTHERPHONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Input 14, Size 20 like the phone inputs before it.
            param.ParameterName = "FAX"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "FAX"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "EMAIL"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "EMAIL"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "WEBPAGE"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "WEBPAGE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Input 17. BIRTHDATE is typed DateTime here, in line with its delete and update
            ' parameters.
            param.ParameterName = "BIRTHDATE"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "BIRTHDATE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "PROFESSION"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "PROFESSION"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Input 19. When the row based Update inserts a row, this value comes from the
            ' DataRow's DATECREATED column, not from the String argument that the field based
            ' Insert takes.
            param.ParameterName = "DATECREATED"
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "DATECREATED"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "NOTES"
            ' 2147483647 is Integer.MaxValue, so no length limit is set on NOTES from this side.
            ' The UPDATE's @NOTES parameter is set the same way.
            param.Size = 2147483647
            param.IsNullable = True
            param.SourceColumn = "NOTES"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' IDENTITY is added last, so the 21 inputs keep indexes 0 to 20. Putting a parameter
            ' before it would move the position Insert reads the key from.
            param.ParameterName = "IDENTITY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            ' This output parameter is mapped to the ID column. Under the command's default
            ' UpdatedRowSource, Adapter.Update copies the value CONTACTS_I returns into the
            ' inserted DataRow's ID. Later updates and deletes of that row therefore use the key
            ' the database assigned.
            param.Direction = Global.System.Data.ParameterDirection.Output
            param.IsNullable = True
            ' Both input 0 and this output name ID as their SourceColumn. The input sends the
            ' row's current ID, and the output writes the returned key back into that same column.
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            ' The update command is built last, with 60 parameters: 21 new values, Original_ID,
            ' and 19 IsNull/Original pairs, so 21 + 1 + 38.
            Me._adapter.UpdateCommand = New FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The WHERE clause is the same concurrency test as in the delete command, so 0 rows
            ' are updated once any checked column has changed since the row was read. SET also
            ' writes "ID" from @ID, so the key itself is rewritten. NOTES is written but never
            ' checked.
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""CONTACTS"" SET ""ID"" = @ID, ""FIRSTNAME"" = @FIRSTNAME, ""LASTNAME"" = @LASTNA" & _
                "ME, ""MIDDLENAME"" = @MIDDLENAME, ""COMPANY"" = @COMPANY, ""ADDRESS"" = @ADDRESS, ""S" & _
                "TATEREGION"" = @STATEREGION, ""CITY"" = @CITY, ""POSTALCODE"" = @POSTALCODE, ""COUNT" & _
                "RY"" = @COUNTRY, ""MOBILEPHONE"" = @MOBILEPHONE, ""HOMEPHONE"" = @HOMEPHONE, ""WORKP" & _
                "HONE"" = @WORKPHONE, ""OTHERPHONE"" = @OTHERPHONE, ""FAX"" = @FAX, ""EMAIL"" = @EMAIL" & _
                ", ""WEBPAGE"" = @WEBPAGE, ""BIRTHDATE"" = @BIRTHDATE, ""PROFESSION"" = @PROFESSION, " & _
                """DATECREATED"" = @DATECREATED, ""NOTES"" = @NOTES WHERE ((""ID"" = @Original_ID) AN" & _
                "D ((@IsNull_FIRSTNAME = 1 AND ""FIRSTNAME"" IS NULL) OR (""FIRSTNAME"" = @Original_F" & _
                "IRSTNAME)) AND ((@IsNull_LASTNAME = 1 AND ""LASTNAME"" IS NULL) OR (""LASTNAME"" = @" & _
                "Original_LASTNAME)) AND ((@IsNull_MIDDLENAME = 1 AND ""MIDDLENAME"" IS NULL) OR (""" & _
                "MIDDLENAME"" = @Original_MIDDLENAME)) AND ((@IsNull_COMPANY = 1 AND ""COMPANY"" IS " & _
                "NULL) OR (""COMPANY"" = @Original_COMPANY)) AND ((@IsNull_ADDRESS = 1 AND ""ADDRES" & _
                "S"" IS NULL) OR (""ADDRESS"" = @Original_ADDRESS)) AND ((@IsNull_STATEREGION = 1 A" & _
                "ND ""STATEREGION"" IS NULL) OR (""STATEREGION"" = @Original_STATEREGION)) AND ((@Is" & _
                "Null_CITY = 1 AND ""CITY"" IS NULL) OR (""CITY"" = @Original_CITY)) AND ((@IsNull_PO" & _
                "STALCODE = 1 AND ""POSTALCODE"" IS NULL) OR (""POSTALCODE"" = @Original_POSTALCODE)" & _
                ") AND ((@IsNull_COUNTRY = 1 AND ""COUNTRY"" IS NULL) OR (""COUNTRY"" = @Original_COU" & _
                "NTRY)) AND ((@IsNull_MOBILEPHONE = 1 AND ""MOBILEPHONE"" IS NULL) OR (""MOBILEPHONE"" = @Original_MOBILEPHONE)) AND ((@IsNull_HOMEPHONE = 1 AND ""HOMEPHONE"" IS NULL) OR (" & _
                """HOMEPHONE"" = @Original_HOMEPHONE)) AND ((@IsNull_WORKPHONE = 1 AND ""WORKPHONE"" " & _
                "IS NULL) OR (""WORKPHONE"" = @Original_WORKPHONE)) AND ((@IsNull_OTHERPHONE = 1 AND" & _
                " ""OTHERPHONE"" IS NULL) OR (""OTHERPHONE"" = @Original_OTHERPHONE)) AND ((@IsNull_F" & _
                "AX = 1 AND ""FAX"" IS NULL) OR (""FAX"" = @Original_FAX)) AND ((@IsNull_EMAIL = 1 AN" & _
                "D ""EMAIL"" IS NULL) OR (""EMAIL"" = @Original_EMAIL)) AND ((@IsNull_WEBPAGE = 1 AND" & _
                " ""WEBPAGE"" IS NULL) OR (""WEBPAGE"" = @Original_WEBPAGE)) AND ((@IsNull_BIRTHDATE " & _
                "= 1 AND ""BIRTHDATE"" IS NULL) OR (""BIRTHDATE"" = @Original_BIRTHDATE)) AND ((@IsNu" & _
                "ll_PROFESSION = 1 AND ""PROFESSION"" IS NULL) OR (""PROFESSION"" = @Original_PROFES" & _
                "SION)) AND ((@IsNull_DATECREATED = 1 AND ""DATECREATED"" IS NULL) OR (""DATECREATED" & _
                """ = @Original_DATECREATED)))"
            ' Text, like the delete command. The new values and the originals live in one
            ' parameter list, laid out as the comment below gives.
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Indexes 0 to 20 carry the new values in column order, ID at 0 and NOTES at 20. Index
            ' 21 is Original_ID. The IsNull/Original pairs follow at 22 + 2k and 23 + 2k, so
            ' DATECREATED with k = 18 is at 58 and 59. The field based Update method sets values
            ' by these indexes.
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' @ID takes the row's current ID. For a Modified row whose ID was edited in memory,
            ' SET writes the new key while @Original_ID still finds the row by the old one.
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' New values 1 to 20 set no SourceVersion and so take each column's current, edited
            ' value. Their names carry @ because they appear in the SQL text.
            param.ParameterName = "@FIRSTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "FIRSTNAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LASTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "LASTNAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@MIDDLENAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "MIDDLENAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@COMPANY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COMPANY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ADDRESS"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "ADDRESS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@STATEREGION"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "STATEREGION"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CITY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "CITY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' New value 8. POSTALCODE keeps Size 10 here as in the other commands.
            param.ParameterName = "@POSTALCODE"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "POSTALCODE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@COUNTRY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COUNTRY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@MOBILEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILEPHONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@HOMEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "HOMEPHONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@WORKPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "WORKPHONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@OTHERPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "OTHERPHONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FAX"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "FAX"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@EMAIL"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "EMAIL"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@WEBPAGE"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "WEBPAGE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@BIRTHDATE"
            ' New value 17, typed DateTime.
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "BIRTHDATE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@PROFESSION"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "PROFESSION"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@DATECREATED"
            ' New value 19. In this command DATECREATED has an explicit DateTime type, which the
            ' field based Update relies on when it passes a Nullable(Of Date).
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "DATECREATED"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' New value 20, the last one. NOTES has no Original partner, which is why the pairs
            ' after Original_ID end at DATECREATED.
            param.ParameterName = "@NOTES"
            param.Size = 2147483647
            param.IsNullable = True
            param.SourceColumn = "NOTES"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' Index 21, the first original value. Its version is Original, so a row whose key was
            ' edited in memory is still located by the key it was read with.
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' FIRSTNAME, k = 0, gives 22 + 0 and 23 + 0, so the flag is at 22 and the value at 23.
            param.ParameterName = "@IsNull_FIRSTNAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "FIRSTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FIRSTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "FIRSTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' LASTNAME, k = 1, occupies indexes 24 and 25.
            param.ParameterName = "@IsNull_LASTNAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "LASTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LASTNAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "LASTNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' MIDDLENAME, k = 2, occupies indexes 26 and 27.
            param.ParameterName = "@IsNull_MIDDLENAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "MIDDLENAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_MIDDLENAME"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "MIDDLENAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' COMPANY, k = 3, occupies indexes 28 and 29.
            param.ParameterName = "@IsNull_COMPANY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COMPANY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_COMPANY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COMPANY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' ADDRESS, k = 4, occupies 22 + 8 = 30 and 23 + 8 = 31. These are the slots the field
            ' based Update fills from Original_ADDRESS.
            param.ParameterName = "@IsNull_ADDRESS"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "ADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ADDRESS"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "ADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' STATEREGION, k = 5, occupies indexes 32 and 33.
            param.ParameterName = "@IsNull_STATEREGION"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "STATEREGION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_STATEREGION"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "STATEREGION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' CITY, k = 6, occupies indexes 34 and 35.
            param.ParameterName = "@IsNull_CITY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "CITY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CITY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "CITY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' POSTALCODE, k = 7, occupies indexes 36 and 37, both with Size 10.
            param.ParameterName = "@IsNull_POSTALCODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "POSTALCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_POSTALCODE"
            param.Size = 10
            param.IsNullable = True
            param.SourceColumn = "POSTALCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' COUNTRY, k = 8, occupies indexes 38 and 39.
            param.ParameterName = "@IsNull_COUNTRY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COUNTRY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_COUNTRY"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "COUNTRY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' MOBILEPHONE, k = 9, occupies indexes 40 and 41.
            param.ParameterName = "@IsNull_MOBILEPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_MOBILEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "MOBILEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' HOMEPHONE, k = 10, occupies indexes 42 and 43.
            param.ParameterName = "@IsNull_HOMEPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "HOMEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_HOMEPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "HOMEPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' WORKPHONE, k = 11, occupies indexes 44 and 45.
            param.ParameterName = "@IsNull_WORKPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "WORKPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_WORKPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "WORKPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' OTHERPHONE, k = 12, occupies indexes 46 and 47.
            param.ParameterName = "@IsNull_OTHERPHONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "OTHERPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_OTHERPHONE"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "OTHERPHONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' FAX, k = 13, occupies indexes 48 and 49.
            param.ParameterName = "@IsNull_FAX"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "FAX"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FAX"
            param.Size = 20
            param.IsNullable = True
            param.SourceColumn = "FAX"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' EMAIL, k = 14, occupies indexes 50 and 51.
            param.ParameterName = "@IsNull_EMAIL"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "EMAIL"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_EMAIL"
            param.Size = 40
            param.IsNullable = True
            param.SourceColumn = "EMAIL"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' WEBPAGE, k = 15, occupies indexes 52 and 53, with Size 50.
            param.ParameterName = "@IsNull_WEBPAGE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "WEBPAGE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_WEBPAGE"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "WEBPAGE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' BIRTHDATE, k = 16, occupies indexes 54 and 55. As in the delete command, the flag is
            ' Int32 and only the value is DateTime.
            param.ParameterName = "@IsNull_BIRTHDATE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "BIRTHDATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_BIRTHDATE"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "BIRTHDATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' PROFESSION, k = 17, occupies indexes 56 and 57.
            param.ParameterName = "@IsNull_PROFESSION"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "PROFESSION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PROFESSION"
            param.Size = 50
            param.IsNullable = True
            param.SourceColumn = "PROFESSION"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            ' DATECREATED, k = 18, occupies indexes 58 and 59, the last two of the 60 parameters.
            param.ParameterName = "@IsNull_DATECREATED"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "DATECREATED"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_DATECREATED"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "DATECREATED"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub

        ''' <summary>
        ''' Runs only from the Connection getter, and only while no connection has been assigned, so
        ''' at most once per instance. A connection assigned through the setter before that first
        ''' read means this never runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New FirebirdSql.Data.FirebirdClient.FbConnection()
            ' An adapter that was never given a Connection reads its connection string from the
            ' application settings.
            Me._connection.ConnectionString = My.MySettings.Default.F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString
        End Sub

        ''' <summary>
        ''' Builds the read commands and is called from the CommandCollection getter. When
        ''' Connection is assigned before any read, the setter's loop triggers this, and the field
        ''' already holds the caller's connection by then.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            ' An upper bound of 0 gives a one-element array. Its only entry is the full SELECT
            ' used by Fill and GetData.
            Me._commandCollection = New FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            ' The command gets the current connection when it is created. A later change of
            ' Connection reaches it through the setter's loop.
            Me._commandCollection(0).Connection = Me.Connection
            ' This lists the same 21 columns as the table mapping and has no WHERE clause, so
            ' every contact is loaded on each fill.
            Me._commandCollection(0).CommandText = "SELECT ""ID"", ""FIRSTNAME"", ""LASTNAME"", ""MIDDLENAME"", ""COMPANY"", ""ADDRESS"", ""STATE" & _
                "REGION"", ""CITY"", ""POSTALCODE"", ""COUNTRY"", ""MOBILEPHONE"", ""HOMEPHONE"", ""WORKPH" & _
                "ONE"", ""OTHERPHONE"", ""FAX"", ""EMAIL"", ""WEBPAGE"", ""BIRTHDATE"", ""PROFESSION"", ""DA" & _
                "TECREATED"", ""NOTES"" FROM ""CONTACTS"""
            ' A plain text command with no parameters, so Fill and GetData can reuse it on every
            ' call without setting any values first.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads every contact into the given table and returns the number of rows fetched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsContacts.CONTACTSDataTable) As Integer
            ' SelectCommand is assigned on every call, not in InitAdapter. Fill therefore always
            ' uses the entry in CommandCollection, which the Connection setter keeps on the
            ' current connection.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is False, fetched rows are added to the rows already in the
            ' table. If the table has a primary key, a fetched row with an existing key overwrites
            ' that row instead of adding a duplicate.
            If (Me.ClearBeforeFill = True) Then
                ' Clear removes every row, including rows with pending changes that were never
                ' saved. Any unsaved edits in the table are lost before the fetched rows arrive.
                dataTable.Clear()
            End If
            ' This is the number of rows added or refreshed. The adapter opens a closed connection
            ' for the fill and closes it again afterwards.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            ' The count covers only this fetch. With ClearBeforeFill False it can be smaller than
            ' dataTable.Rows.Count, which also includes rows that were already there. It is 0 when
            ' CONTACTS holds no rows.
            Return returnValue
        End Function

        ''' <summary>
        ''' Returns a new table holding every contact.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As dsContacts.CONTACTSDataTable
            ' GetData always fills a new, empty table, so ClearBeforeFill has no effect here.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A new table is made on every call, so two calls return two independent tables, and
            ' edits in one are not seen in the other.
            Dim dataTable As dsContacts.CONTACTSDataTable = New dsContacts.CONTACTSDataTable()
            ' The row count that Fill returns is discarded here. A caller reads the returned
            ' table's Rows.Count instead.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>
        ''' Saves all pending changes in the given table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As dsContacts.CONTACTSDataTable) As Integer
            ' Each Added, Modified and Deleted row goes through InsertCommand, UpdateCommand or
            ' DeleteCommand according to its RowState. If a Modified or Deleted row's command
            ' affects 0 rows, a DBConcurrencyException stops the run at that row. Rows handled
            ' before it have already been sent and accepted.
            Return Me.Adapter.Update(dataTable)
        End Function

        ''' <summary>
        ''' Saves the pending changes of the CONTACTS table inside a whole dsContacts dataset, with
        ''' the same per-row commands and concurrency checks as the table overload. The result is
        ''' the number of rows saved.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As dsContacts) As Integer
            ' Only the dataset's CONTACTS table is saved. Rows in any other table of the dataset
            ' are left untouched.
            Return Me.Adapter.Update(dataSet, "CONTACTS")
        End Function

        ''' <summary>
        ''' Saves one row. A row whose RowState is Unchanged sends no command and adds 0 to the
        ''' result.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' The single row is wrapped in an array and saved according to its RowState, just as
            ' in a full table update.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        ''' <summary>
        ''' Lets a caller save a chosen set of rows, for example rows picked with DataTable.Select.
        ''' A concurrency failure on one row stops the rows after it, as in the table overload.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Rows are sent in array order. An empty array sends nothing and returns 0.
            Return Me.Adapter.Update(dataRows)
        End Function

        ''' <summary>
        ''' Deletes the contact with Original_ID, but only if every checked column still equals the
        ''' given original value. Nothing, or an empty date, means the column must be NULL.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_FIRSTNAME As String, ByVal Original_LASTNAME As String, ByVal Original_MIDDLENAME As String, ByVal Original_COMPANY As String, ByVal Original_ADDRESS As String, ByVal Original_STATEREGION As String, ByVal Original_CITY As String, ByVal Original_POSTALCODE As String, ByVal Original_COUNTRY As String, ByVal Original_MOBILEPHONE As String, ByVal Original_HOMEPHONE As String, ByVal Original_WORKPHONE As String, ByVal Original_OTHERPHONE As String, ByVal Original_FAX As String, ByVal Original_EMAIL As String, ByVal Original_WEBPAGE As String, ByVal Original_BIRTHDATE As Global.System.Nullable(Of Date), ByVal Original_PROFESSION As String, ByVal Original_DATECREATED As Global.System.Nullable(Of Date)) As Integer
            ' Original_ID is a plain Integer and the WHERE clause has no NULL branch for ID, so
            ' the key is always compared by value.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID, Integer)
            ' Nothing stands for a NULL original value: IsNull is set to 1 and the value to
            ' DBNull, so the IS NULL branch matches. An empty string is not Nothing, so it goes to
            ' the = branch and matches only a stored empty string, never a NULL.
            If (Original_FIRSTNAME Is Nothing) Then
                ' Flag 1 makes the IS NULL branch the one that can hold. The flag is stored as an
                ' Object holding an Integer, which fits the parameter's Int32 type.
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                ' Flag 0 makes the IS NULL branch false, so only an exact match on the stored text
                ' keeps this column's test true.
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0, Object)
                ' The CType to String restates the argument's type and leaves the text as given.
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_FIRSTNAME, String)
            End If
            If (Original_LASTNAME Is Nothing) Then
                ' LASTNAME uses the pair at 3 and 4. The same Nothing rule applies to every text
                ' original in this method.
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_LASTNAME, String)
            End If
            If (Original_MIDDLENAME Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_MIDDLENAME, String)
            End If
            If (Original_COMPANY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_COMPANY, String)
            End If
            If (Original_ADDRESS Is Nothing) Then
                ' Example: Original_ADDRESS = Nothing sends flag 1 and DBNull at 9 and 10. The row
                ' is then deleted only if its ADDRESS is NULL. A stored empty ADDRESS fails both
                ' branches, and the method returns 0.
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_ADDRESS, String)
            End If
            If (Original_STATEREGION Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_STATEREGION, String)
            End If
            If (Original_CITY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_CITY, String)
            End If
            If (Original_POSTALCODE Is Nothing) Then
                ' Example: Original_POSTALCODE = "" sends flag 0 and "" at 15 and 16. A row whose
                ' POSTALCODE is NULL then fails both branches, so the call returns 0 even though
                ' the key matches.
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_POSTALCODE, String)
            End If
            If (Original_COUNTRY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_COUNTRY, String)
            End If
            If (Original_MOBILEPHONE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_MOBILEPHONE, String)
            End If
            If (Original_HOMEPHONE Is Nothing) Then
                ' HOMEPHONE uses the pair at 21 and 22. Index 21 here is a flag, unlike in the
                ' update command, where 21 is Original_ID.
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_HOMEPHONE, String)
            End If
            If (Original_WORKPHONE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_WORKPHONE, String)
            End If
            If (Original_OTHERPHONE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_OTHERPHONE, String)
            End If
            If (Original_FAX Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_FAX, String)
            End If
            If (Original_EMAIL Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_EMAIL, String)
            End If
            If (Original_WEBPAGE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_WEBPAGE, String)
            End If
            ' For the dates the test is reversed. HasValue means not NULL, so 0 and the date are
            ' sent. An empty Nullable sends 1 and DBNull. DATECREATED below follows the same rule.
            If (Original_BIRTHDATE.HasValue = True) Then
                ' A Nullable that holds a date sends flag 0 at 33 and the date at 34. The stored
                ' BIRTHDATE must then equal that date for the delete to go ahead.
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_BIRTHDATE.Value, Date)
            Else
                ' An empty Nullable is how a NULL date is passed in this signature. It sends 1 at
                ' 33 and DBNull at 34.
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Original_PROFESSION Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_PROFESSION, String)
            End If
            If (Original_DATECREATED.HasValue = True) Then
                ' DATECREATED fills indexes 37 and 38, the end of the delete command's list. Every
                ' index from 0 to 38 is therefore assigned on each call, and no value from an
                ' earlier call is reused.
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_DATECREATED.Value, Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            ' The state on entry is kept so that a connection the caller already opened, for
            ' example to share a transaction, stays open afterwards. Only a connection this method
            ' opened itself is closed again.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' ConnectionState is a set of flags, so the Open bit is masked out instead of
            ' comparing the whole value.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' Open runs before the Try. If it throws, the exception leaves the method without
                ' reaching the Finally block, and no Close is attempted.
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                ' This is the number of rows deleted: 1 on success, 0 when no row with Original_ID
                ' still holds all the original values. A result of 0 raises no exception here, so
                ' callers must check it.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                ' Control leaves with this count only after the Finally block has restored the
                ' connection state.
                Return returnValue
            Finally
                ' This runs even when ExecuteNonQuery throws. Only a connection that was Closed on
                ' entry is closed here.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Runs CONTACTS_I with the given values, with Nothing sent as NULL. The key the procedure
        ''' returns is handed back through IDENTITY.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert(ByVal ID As Global.System.Nullable(Of Integer), ByVal FIRSTNAME As String, ByVal LASTNAME As String, ByVal MIDDLENAME As String, ByVal COMPANY As String, ByVal ADDRESS As String, ByVal STATEREGION As String, ByVal CITY As String, ByVal POSTALCODE As String, ByVal COUNTRY As String, ByVal MOBILEPHONE As String, ByVal HOMEPHONE As String, ByVal WORKPHONE As String, ByVal OTHERPHONE As String, ByVal FAX As String, ByVal EMAIL As String, ByVal WEBPAGE As String, ByVal BIRTHDATE As Global.System.Nullable(Of Date), ByVal PROFESSION As String, ByVal DATECREATED As String, ByVal NOTES As String, ByRef [IDENTITY] As Integer) As Integer
            ' A Nothing ID is sent as NULL. The key to use afterwards is the one returned in
            ' IDENTITY, not this input.
            If (ID.HasValue = True) Then
                ' A supplied ID goes to input 0. Insert reports the key from IDENTITY, whatever
                ' CONTACTS_I does with this input.
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID.Value, Integer)
            Else
                ' Unlike Delete and the field based Update, Insert takes ID as a Nullable(Of
                ' Integer), so a caller can send NULL for the key by passing Nothing.
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (FIRSTNAME Is Nothing) Then
                ' Insert uses no IsNull flags. A NULL is sent as DBNull in the value's own slot,
                ' since the procedure call has no WHERE test to satisfy.
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                ' An empty string is sent as an empty string, not as NULL; only Nothing becomes
                ' DBNull.
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(FIRSTNAME, String)
            End If
            If (LASTNAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(LASTNAME, String)
            End If
            If (MIDDLENAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(MIDDLENAME, String)
            End If
            If (COMPANY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(COMPANY, String)
            End If
            If (ADDRESS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ADDRESS, String)
            End If
            If (STATEREGION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(STATEREGION, String)
            End If
            If (CITY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(CITY, String)
            End If
            If (POSTALCODE Is Nothing) Then
                ' POSTALCODE goes to input 8.
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(POSTALCODE, String)
            End If
            If (COUNTRY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(COUNTRY, String)
            End If
            If (MOBILEPHONE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(MOBILEPHONE, String)
            End If
            If (HOMEPHONE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(HOMEPHONE, String)
            End If
            If (WORKPHONE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(WORKPHONE, String)
            End If
            If (OTHERPHONE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(OTHERPHONE, String)
            End If
            If (FAX Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(FAX, String)
            End If
            If (EMAIL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(EMAIL, String)
            End If
            If (WEBPAGE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(WEBPAGE, String)
            End If
            If (BIRTHDATE.HasValue = True) Then
                ' The date goes to input 17, whose DbType is DateTime.
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(BIRTHDATE.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (PROFESSION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(PROFESSION, String)
            End If
            ' DATECREATED arrives as a String here, and its parameter has no DbType set, so the
            ' text is passed as given. BIRTHDATE, by contrast, is sent as a DateTime.
            If (DATECREATED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(DATECREATED, String)
            End If
            If (NOTES Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                ' Input 20 is the last input. Every input slot from 0 to 20 is assigned on each
                ' call, so no value left from an earlier Insert is sent again.
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(NOTES, String)
            End If
            ' Captured before any Open call. The Finally block compares it with Closed to decide
            ' whether this method opened the connection.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' The connection is opened only when it is not already open. The Finally block
                ' below restores the state it had on entry.
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                ' The new key is read from parameter 21, not from this count.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                ' This check runs after ExecuteNonQuery, so by the time the exception is thrown
                ' the row has already been inserted. IDENTITY keeps whatever the caller passed in,
                ' and the Finally block still closes the connection if this method opened it.
                If ((Me.Adapter.InsertCommand.Parameters(21).Value Is Nothing) _
                            OrElse (Me.Adapter.InsertCommand.Parameters(21).Value.GetType Is GetType(Global.System.DBNull))) Then
                    ' StrongTypingException is the exception that typed datasets raise for a
                    ' missing strongly typed value. Here it signals that no key came back instead
                    ' of returning a default key such as 0.
                    Throw New Global.System.Data.StrongTypingException("The value for parameter 'IDENTITY' is DBNull.", Nothing)
                Else
                    ' CType converts the output object to Integer, so a key that the provider
                    ' returns as another numeric type is converted. A value that cannot convert
                    ' throws here, and the Finally block still runs.
                    [IDENTITY] = CType(Me.Adapter.InsertCommand.Parameters(21).Value, Integer)
                End If
                Return returnValue
            Finally
                ' Runs even when the IDENTITY check throws. The connection is closed only if it
                ' was closed on entry.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Writes all columns, ID included, to the row that still holds every original value. If
        ''' that row was changed or deleted, the method returns 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal ID As Integer, ByVal FIRSTNAME As String, ByVal LASTNAME As String, ByVal MIDDLENAME As String, ByVal COMPANY As String, ByVal ADDRESS As String, ByVal STATEREGION As String, ByVal CITY As String, ByVal POSTALCODE As String, ByVal COUNTRY As String, ByVal MOBILEPHONE As String, ByVal HOMEPHONE As String, ByVal WORKPHONE As String, ByVal OTHERPHONE As String, ByVal FAX As String, ByVal EMAIL As String, ByVal WEBPAGE As String, ByVal BIRTHDATE As Global.System.Nullable(Of Date), ByVal PROFESSION As String, ByVal DATECREATED As Global.System.Nullable(Of Date), ByVal NOTES As String, ByVal Original_ID As Integer, ByVal Original_FIRSTNAME As String, ByVal Original_LASTNAME As String, ByVal Original_MIDDLENAME As String, ByVal Original_COMPANY As String, ByVal Original_ADDRESS As String, ByVal Original_STATEREGION As String, ByVal Original_CITY As String, ByVal Original_POSTALCODE As String, ByVal Original_COUNTRY As String, ByVal Original_MOBILEPHONE As String, ByVal Original_HOMEPHONE As String, ByVal Original_WORKPHONE As String, ByVal Original_OTHERPHONE As String, ByVal Original_FAX As String, ByVal Original_EMAIL As String, ByVal Original_WEBPAGE As String, ByVal Original_BIRTHDATE As Global.System.Nullable(Of Date), ByVal Original_PROFESSION As String, ByVal Original_DATECREATED As Global.System.Nullable(Of Date)) As Integer
            ' Parameter 0 feeds SET "ID" = @ID. To keep the key unchanged, pass the same value as
            ' Original_ID, which is what the shorter overload does.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID, Integer)
            If (FIRSTNAME Is Nothing) Then
                ' New values have no IsNull flags. Passing Nothing for FIRSTNAME writes NULL to
                ' that column.
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                ' An empty string is written as an empty string. Only Nothing clears a column to
                ' NULL.
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(FIRSTNAME, String)
            End If
            If (LASTNAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(LASTNAME, String)
            End If
            If (MIDDLENAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(MIDDLENAME, String)
            End If
            If (COMPANY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(COMPANY, String)
            End If
            If (ADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ADDRESS, String)
            End If
            If (STATEREGION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(STATEREGION, String)
            End If
            If (CITY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(CITY, String)
            End If
            If (POSTALCODE Is Nothing) Then
                ' POSTALCODE's new value goes to index 8.
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(POSTALCODE, String)
            End If
            If (COUNTRY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(COUNTRY, String)
            End If
            If (MOBILEPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(MOBILEPHONE, String)
            End If
            If (HOMEPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(HOMEPHONE, String)
            End If
            If (WORKPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(WORKPHONE, String)
            End If
            If (OTHERPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(OTHERPHONE, String)
            End If
            If (FAX Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(FAX, String)
            End If
            If (EMAIL Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(EMAIL, String)
            End If
            If (WEBPAGE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(WEBPAGE, String)
            End If
            If (BIRTHDATE.HasValue = True) Then
                ' BIRTHDATE's new value goes to index 17 as a DateTime.
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(BIRTHDATE.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (PROFESSION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(PROFESSION, String)
            End If
            ' In this method DATECREATED is a Nullable(Of Date) and is sent as a DateTime, unlike
            ' in Insert.
            If (DATECREATED.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(DATECREATED.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (NOTES Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                ' NOTES, at 20, is the last new value. The signature has no Original_NOTES, so the
                ' value passed here replaces whatever NOTES holds, provided the checked columns
                ' match.
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(NOTES, String)
            End If
            ' Original_ID selects the row to update. The row must also still match every other
            ' original value, or 0 rows are updated.
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_ID, Integer)
            ' NULL handling for the originals is the same as in Delete: Nothing sets IsNull to 1
            ' and the value to DBNull.
            If (Original_FIRSTNAME Is Nothing) Then
                ' The first original pair, at 22 and 23. Example: a FIRSTNAME that was NULL when
                ' read is passed as Nothing, giving flag 1 at 22 and DBNull at 23.
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_FIRSTNAME, String)
            End If
            If (Original_LASTNAME Is Nothing) Then
                ' LASTNAME's pair sits at 24 and 25, each original pair being 21 places later than
                ' in the delete command.
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_LASTNAME, String)
            End If
            If (Original_MIDDLENAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_MIDDLENAME, String)
            End If
            If (Original_COMPANY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_COMPANY, String)
            End If
            If (Original_ADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_ADDRESS, String)
            End If
            If (Original_STATEREGION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_STATEREGION, String)
            End If
            If (Original_CITY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_CITY, String)
            End If
            If (Original_POSTALCODE Is Nothing) Then
                ' Example: Original_POSTALCODE = Nothing sends 1 at 36 and DBNull at 37, so the
                ' update goes ahead only if the stored POSTALCODE is still NULL.
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_POSTALCODE, String)
            End If
            If (Original_COUNTRY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_COUNTRY, String)
            End If
            If (Original_MOBILEPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_MOBILEPHONE, String)
            End If
            If (Original_HOMEPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_HOMEPHONE, String)
            End If
            If (Original_WORKPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_WORKPHONE, String)
            End If
            If (Original_OTHERPHONE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_OTHERPHONE, String)
            End If
            If (Original_FAX Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_FAX, String)
            End If
            If (Original_EMAIL Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_EMAIL, String)
            End If
            If (Original_WEBPAGE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_WEBPAGE, String)
            End If
            If (Original_BIRTHDATE.HasValue = True) Then
                ' A held date sends 0 at 54 and the date at 55. An empty Nullable sends 1 and
                ' DBNull, as in Delete.
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_BIRTHDATE.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_PROFESSION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_PROFESSION, String)
            End If
            If (Original_DATECREATED.HasValue = True) Then
                ' With DATECREATED at 58 and 59, every one of the 60 parameters, 0 to 59, has been
                ' assigned on this call.
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_DATECREATED.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            ' The connection handling matches Delete and Insert. Because all commands share one
            ' connection object, a caller can open it once and run several Update, Insert and
            ' Delete calls without each one reopening it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                ' This is the number of rows updated. A result of 0 means the row was changed or
                ' removed since it was read, or the ID is not found. Nothing is thrown in that
                ' case.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    ' Closing here puts the connection back in Closed, the state it had on entry.
                    ' Any other entry state is left as it was found.
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Updates a contact without changing its key. Otherwise the rules match the overload that
        ''' also takes a new ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal FIRSTNAME As String, ByVal LASTNAME As String, ByVal MIDDLENAME As String, ByVal COMPANY As String, ByVal ADDRESS As String, ByVal STATEREGION As String, ByVal CITY As String, ByVal POSTALCODE As String, ByVal COUNTRY As String, ByVal MOBILEPHONE As String, ByVal HOMEPHONE As String, ByVal WORKPHONE As String, ByVal OTHERPHONE As String, ByVal FAX As String, ByVal EMAIL As String, ByVal WEBPAGE As String, ByVal BIRTHDATE As Global.System.Nullable(Of Date), ByVal PROFESSION As String, ByVal DATECREATED As Global.System.Nullable(Of Date), ByVal NOTES As String, ByVal Original_ID As Integer, ByVal Original_FIRSTNAME As String, ByVal Original_LASTNAME As String, ByVal Original_MIDDLENAME As String, ByVal Original_COMPANY As String, ByVal Original_ADDRESS As String, ByVal Original_STATEREGION As String, ByVal Original_CITY As String, ByVal Original_POSTALCODE As String, ByVal Original_COUNTRY As String, ByVal Original_MOBILEPHONE As String, ByVal Original_HOMEPHONE As String, ByVal Original_WORKPHONE As String, ByVal Original_OTHERPHONE As String, ByVal Original_FAX As String, ByVal Original_EMAIL As String, ByVal Original_WEBPAGE As String, ByVal Original_BIRTHDATE As Global.System.Nullable(Of Date), ByVal Original_PROFESSION As String, ByVal Original_DATECREATED As Global.System.Nullable(Of Date)) As Integer
            ' Original_ID is passed as the new ID as well. As a result this overload never changes
            ' the key and only rewrites the other columns of the row that still matches the
            ' originals.
            Return Me.Update(Original_ID, FIRSTNAME, LASTNAME, MIDDLENAME, COMPANY, ADDRESS, STATEREGION, CITY, POSTALCODE, COUNTRY, MOBILEPHONE, HOMEPHONE, WORKPHONE, OTHERPHONE, FAX, EMAIL, WEBPAGE, BIRTHDATE, PROFESSION, DATECREATED, NOTES, Original_ID, Original_FIRSTNAME, Original_LASTNAME, Original_MIDDLENAME, Original_COMPANY, Original_ADDRESS, Original_STATEREGION, Original_CITY, Original_POSTALCODE, Original_COUNTRY, Original_MOBILEPHONE, Original_HOMEPHONE, Original_WORKPHONE, Original_OTHERPHONE, Original_FAX, Original_EMAIL, Original_WEBPAGE, Original_BIRTHDATE, Original_PROFESSION, Original_DATECREATED)
        End Function
    End Class
    
End Namespace
