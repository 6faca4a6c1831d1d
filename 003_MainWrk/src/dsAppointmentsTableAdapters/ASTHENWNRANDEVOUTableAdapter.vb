' Reads, inserts, updates and deletes rows of the Firebird table ASTHENWNRANDEVOU for the
' ASTHENWNRANDEVOUDataTable of the dsAppointments typed data set. The adapter, the connection and
' the command array are each built on first access. Building the adapter reads the connection, so
' one FbConnection ends up shared by the SELECT, INSERT, UPDATE and DELETE commands. Fill and
' GetData run the single SELECT through the FbDataAdapter, while the Update overloads that take
' tables, data sets or rows let the adapter choose INSERT, UPDATE or DELETE for each row by its
' state. The Insert, Delete and scalar Update methods fill command parameters by position and run
' them directly, opening the connection for the call only when it was closed.
Namespace dsAppointmentsTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ASTHENWNRANDEVOUTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created by InitAdapter on first read of the Adapter property and kept for the lifetime
        ''' of this component. It holds the INSERT, UPDATE and DELETE commands, and the SELECT
        ''' command is copied in from the command array before each fill. It is declared WithEvents
        ''' so that its events can be handled with Handles clauses.
        ''' </summary>
        Private WithEvents _adapter As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
        
        ''' <summary>
        ''' Shared by every command. It stays Nothing until the Connection getter runs
        ''' InitConnection or a caller assigns a connection.
        ''' </summary>
        Private _connection As Global.FirebirdSql.Data.FirebirdClient.FbConnection
        
        ''' <summary>
        ''' Holds the query commands, here only the SELECT at index 0. It stays Nothing until
        ''' CommandCollection is first read.
        ''' </summary>
        Private _commandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand
        
        ''' <summary>
        ''' Read only by Fill. GetData always loads into a new, empty table, so this flag has no
        ''' effect there.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to True so that Fill empties the target table before loading unless
        ''' a caller changes it. No connection or command is created here; everything waits for
        ''' first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Returns the adapter, building it with all its commands on first access. Every member
        ''' that touches the adapter goes through this property, so _adapter should not be read
        ''' directly before InitAdapter has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                ' The first access builds the adapter and its commands. InitAdapter reads
                ' Me.Connection, so this call can also create the connection.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Gets the shared connection, creating it from application settings on first read. Setting
        ''' it points every command already built at the new connection, so a caller can swap in
        ''' another connection, for example one already open, without rebuilding the commands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Connection() As Global.FirebirdSql.Data.FirebirdClient.FbConnection
            Get
                ' The connection is created but not opened here; each method that runs a command
                ' opens it when needed.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field must be assigned before the adapter is touched. If the adapter does
                ' not exist yet, the Adapter getter runs InitAdapter, which reads Me.Connection
                ' and so picks up this new value instead of creating a connection from settings.
                Me._connection = value
                ' Each adapter command is checked for Nothing because it may have been removed or
                ' replaced. The SELECT command is not handled here because it lives in the command
                ' array and is reassigned to the adapter on every Fill or GetData.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Walks the command array, building it first if needed, so the SELECT used by Fill
                ' and GetData runs on the same connection as the write commands. When the array is
                ' built here, its commands already receive the new connection through
                ' Me.Connection.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the array of query commands on first read. Index 0 is the SELECT used by Fill
        ''' and GetData.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Get
                ' Building the array also creates the connection if none exists, because
                ' InitCommandCollection reads Me.Connection.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' When True, which is the default set in the constructor, Fill calls Clear on the table
        ''' before loading, so the table then holds only the rows just read. When False, the loaded
        ''' rows are added to whatever the table already holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Builds the adapter, its column mapping, and its DELETE, INSERT and UPDATE commands with
        ''' their parameters. The order in which parameters are added matters because Delete, Insert
        ''' and the scalar Update fill them by index. Delete expects 14 parameters (0 to 13), Insert
        ''' 11 (0 to 10) and Update 25 (0 to 24), in exactly this order. Adding, removing or
        ''' reordering a parameter here requires the matching index changes in those methods.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter()
            ' The mapping tells the adapter that the result set it names "Table", its default name
            ' for the first result of a fill, belongs to the ASTHENWNRANDEVOU data table. It also
            ' maps each of the 11 columns to a data-table column of the same name.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ASTHENWNRANDEVOU"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("ENARKSI", "ENARKSI")
            tableMapping.ColumnMappings.Add("LIKSI", "LIKSI")
            tableMapping.ColumnMappings.Add("SIMIOSEIS", "SIMIOSEIS")
            tableMapping.ColumnMappings.Add("IDASTHENI", "IDASTHENI")
            tableMapping.ColumnMappings.Add("KATASTASI", "KATASTASI")
            tableMapping.ColumnMappings.Add("AUTODELETE", "AUTODELETE")
            tableMapping.ColumnMappings.Add("AUTOKATASTASI", "AUTOKATASTASI")
            tableMapping.ColumnMappings.Add("PROVIDERID", "PROVIDERID")
            tableMapping.ColumnMappings.Add("CREATIONTIME", "CREATIONTIME")
            tableMapping.ColumnMappings.Add("LASTMODIFICATIONTIME", "LASTMODIFICATIONTIME")
            Me._adapter.TableMappings.Add(tableMapping)
            ' The DELETE uses optimistic concurrency. Its WHERE clause matches the original value
            ' of every column except SIMIOSEIS, so SIMIOSEIS takes no part in the check. A row
            ' changed elsewhere since it was read is not matched and the command affects 0 rows.
            ' During the adapter's Update, that raises a DBConcurrencyException for the row unless
            ' ContinueUpdateOnError is set, and nothing is deleted.
            Me._adapter.DeleteCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            ' Reading Me.Connection here may run InitConnection. This is how the write commands
            ' and the SELECT come to share one FbConnection.
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The nullable columns LIKSI, PROVIDERID, CREATIONTIME and LASTMODIFICATIONTIME are
            ' compared through an IsNull flag because in SQL a comparison with NULL is never true.
            ' For example, a row whose original LIKSI was null gets @IsNull_LIKSI = 1 and matches
            ' through the "LIKSI IS NULL" branch. A row with an original LIKSI gets 0 and must
            ' match on LIKSI = @Original_LIKSI.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""ASTHENWNRANDEVOU"" WHERE ((""ID"" = @Original_ID) AND (""ENARKSI"" ="& _ 
                " @Original_ENARKSI) AND ((@IsNull_LIKSI = 1 AND ""LIKSI"" IS NULL) OR (""LIKSI"" ="& _ 
                " @Original_LIKSI)) AND (""IDASTHENI"" = @Original_IDASTHENI) AND (""KATASTASI"" ="& _ 
                " @Original_KATASTASI) AND (""AUTODELETE"" = @Original_AUTODELETE) AND (""AUTOKATA"& _ 
                "STASI"" = @Original_AUTOKATASTASI) AND ((@IsNull_PROVIDERID = 1 AND ""PROVIDERID"" "& _ 
                "IS NULL) OR (""PROVIDERID"" = @Original_PROVIDERID)) AND ((@IsNull_CREATIONTIME ="& _ 
                " 1 AND ""CREATIONTIME"" IS NULL) OR (""CREATIONTIME"" = @Original_CREATIONTIME)) "& _ 
                "AND ((@IsNull_LASTMODIFICATIONTIME = 1 AND ""LASTMODIFICATIONTIME"" IS NULL) OR (""L"& _ 
                "ASTMODIFICATIONTIME"" = @Original_LASTMODIFICATIONTIME)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The DELETE parameters are added in the order of their placeholders in the WHERE
            ' clause. Each one reads the Original version of its source column, so the values the
            ' row had when loaded are sent, not the edited ones.
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            ' DataRowVersion.Original makes the adapter take the value as it was read or last
            ' accepted, rather than the current edit. This is what lets the WHERE clause still
            ' find the database row after the row was changed in memory.
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ENARKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "ENARKSI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LIKSI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            ' SourceColumnNullMapping makes the adapter fill this flag itself from the original
            ' LIKSI: 1 when it is DBNull, 0 otherwise. The value parameter that follows still
            ' carries the original LIKSI. In the null case that value is DBNull and never compares
            ' equal, so the flag branch alone decides the match.
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LIKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_IDASTHENI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "IDASTHENI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_KATASTASI"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "KATASTASI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_AUTODELETE"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTODELETE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_AUTOKATASTASI"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTOKATASTASI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            ' The same flag-and-value pairing is repeated for PROVIDERID, CREATIONTIME and
            ' LASTMODIFICATIONTIME, which brings the DELETE to its 14 parameters.
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CREATIONTIME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CREATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            ' The INSERT writes all 11 columns, ID included, so the ID is sent as the row or the
            ' caller supplies it.
            Me._adapter.InsertCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO ""ASTHENWNRANDEVOU"" (""ID"", ""ENARKSI"", ""LIKSI"", ""SIMIOSEIS"", ""IDAS"& _ 
                "THENI"", ""KATASTASI"", ""AUTODELETE"", ""AUTOKATASTASI"", ""PROVIDERID"", ""CREATIONTIME"", ""LA"& _ 
                "STMODIFICATIONTIME"") VALUES (@ID, @ENARKSI, @LIKSI, @SIMIOSEIS, @IDASTHENI, @KAT"& _ 
                "ASTASI, @AUTODELETE, @AUTOKATASTASI, @PROVIDERID, @CREATIONTIME, @LASTMODIFICATI"& _ 
                "ONTIME)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Insert parameters set no SourceVersion, so the adapter reads the default Current
            ' version of each column, that is, the values the new row holds now.
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ENARKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "ENARKSI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LIKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SIMIOSEIS"
            ' A Size of Integer.MaxValue (2147483647) means the parameter itself sets no length
            ' limit on the SIMIOSEIS text it sends.
            param.Size = 2147483647
            param.IsNullable = true
            param.SourceColumn = "SIMIOSEIS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IDASTHENI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "IDASTHENI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@KATASTASI"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "KATASTASI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@AUTODELETE"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTODELETE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@AUTOKATASTASI"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTOKATASTASI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CREATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            ' The UPDATE rewrites all 11 columns from the row's current values, ID included. It
            ' uses the same WHERE clause as the DELETE, so a row changed elsewhere since it was
            ' read is left alone and reported as a concurrency conflict by the adapter's Update.
            Me._adapter.UpdateCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""ASTHENWNRANDEVOU"" SET ""ID"" = @ID, ""ENARKSI"" = @ENARKSI, ""LIKSI"" = @LIKS"& _ 
                "I, ""SIMIOSEIS"" = @SIMIOSEIS, ""IDASTHENI"" = @IDASTHENI, ""KATASTASI"" = @KATASTAS"& _ 
                "I, ""AUTODELETE"" = @AUTODELETE, ""AUTOKATASTASI"" = @AUTOKATASTASI, ""PROVIDERID"" "& _ 
                "= @PROVIDERID, ""CREATIONTIME"" = @CREATIONTIME, ""LASTMODIFICATIONTIME"" = @LASTMO"& _ 
                "DIFICATIONTIME WHERE ((""ID"" = @Original_ID) AND (""ENARKSI"" = @Original_ENARKSI)"& _ 
                " AND ((@IsNull_LIKSI = 1 AND ""LIKSI"" IS NULL) OR (""LIKSI"" = @Original_LIKSI)) "& _ 
                "AND (""IDASTHENI"" = @Original_IDASTHENI) AND (""KATASTASI"" = @Original_KATASTAS"& _ 
                "I) AND (""AUTODELETE"" = @Original_AUTODELETE) AND (""AUTOKATASTASI"" = @Original"& _ 
                "_AUTOKATASTASI) AND ((@IsNull_PROVIDERID = 1 AND ""PROVIDERID"" IS NULL) OR (""PR"& _ 
                "OVIDERID"" = @Original_PROVIDERID)) AND ((@IsNull_CREATIONTIME = 1 AND ""CREATION"& _ 
                "TIME"" IS NULL) OR (""CREATIONTIME"" = @Original_CREATIONTIME)) AND ((@IsNull_LAST"& _ 
                "MODIFICATIONTIME = 1 AND ""LASTMODIFICATIONTIME"" IS NULL) OR (""LASTMODIFICATION"& _ 
                "TIME"" = @Original_LASTMODIFICATIONTIME)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The first 11 parameters, indexes 0 to 10, carry the new values in SET-clause order
            ' and read the Current row version. The 14 Original and IsNull parameters added after
            ' them, indexes 11 to 24, repeat the DELETE's WHERE parameters.
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ENARKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "ENARKSI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LIKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SIMIOSEIS"
            param.Size = 2147483647
            param.IsNullable = true
            param.SourceColumn = "SIMIOSEIS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IDASTHENI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "IDASTHENI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@KATASTASI"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "KATASTASI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@AUTODELETE"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTODELETE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@AUTOKATASTASI"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTOKATASTASI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@CREATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            ' From here on, the parameters read DataRowVersion.Original and feed the WHERE clause.
            ' Their order must match indexes 11 to 24 as used by the scalar Update method.
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_ENARKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "ENARKSI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LIKSI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            ' As in the DELETE, the adapter sets this flag to 1 when the row's original LIKSI is
            ' DBNull and to 0 otherwise.
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LIKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_IDASTHENI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "IDASTHENI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_KATASTASI"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "KATASTASI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_AUTODELETE"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTODELETE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_AUTOKATASTASI"
            param.DbType = Global.System.Data.DbType.Decimal
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "AUTOKATASTASI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_CREATIONTIME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_CREATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        ''' <summary>
        ''' Creates the connection without opening it. The connection string comes from the
        ''' application's settings through My.MySettings.Default, so pointing the adapter at another
        ''' database is done in configuration, not in this code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString
        End Sub
        
        ''' <summary>
        ''' Builds the command array. In Visual Basic, FbCommand(0) {} declares an upper bound of 0,
        ''' so the array has exactly one element.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The SELECT has no WHERE clause, so Fill and GetData read every row of the table. Its
            ' column list matches the 11 column mappings set up in InitAdapter.
            Me._commandCollection(0).CommandText = "SELECT ""ID"", ""ENARKSI"", ""LIKSI"", ""SIMIOSEIS"", ""IDASTHENI"", ""KATASTASI"", ""AUTO"& _ 
                "DELETE"", ""AUTOKATASTASI"", ""PROVIDERID"", ""CREATIONTIME"", ""LASTMODIFICATIONTIME"" FRO"& _ 
                "M ""ASTHENWNRANDEVOU"""
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Fills a caller-supplied table and returns the number of rows the adapter added or
        ''' refreshed. The adapter opens the connection itself when it finds it closed and closes it
        ''' again afterwards, so the caller need not manage it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsAppointments.ASTHENWNRANDEVOUDataTable) As Integer
            ' The SELECT is assigned on every call rather than once in InitAdapter. If the command
            ' in the array was replaced, or its connection changed, the current entry is the one
            ' used.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill False, the rows read are added to those already in the table.
            ' If the table has a primary key, the adapter refreshes matching rows instead of
            ' adding duplicates.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The count covers only what this call loaded, not the table's total when earlier rows
            ' were kept.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns a new table holding every row read by the SELECT. Unlike Fill, it ignores
        ''' ClearBeforeFill, since the new table starts empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsAppointments.ASTHENWNRANDEVOUDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsAppointments.ASTHENWNRANDEVOUDataTable = New dsAppointments.ASTHENWNRANDEVOUDataTable()
            ' The row count from the adapter is discarded; the returned table's Rows.Count gives
            ' the same figure.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Sends every pending change in the table to the database. The adapter runs the INSERT for
        ''' Added rows, the UPDATE for Modified rows and the DELETE for Deleted rows, and returns
        ''' how many rows were saved. When a row is saved its changes are accepted, so its current
        ''' values become the Original values for the next concurrency check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsAppointments.ASTHENWNRANDEVOUDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Works like the table overload, but takes the whole data set and saves the changes of its
        ''' table named ASTHENWNRANDEVOU.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsAppointments) As Integer
            Return Me.Adapter.Update(dataSet, "ASTHENWNRANDEVOU")
        End Function
        
        ''' <summary>
        ''' Wraps the single row in a one-element array and saves it through the adapter in the same
        ''' way as the array overload. The row's columns must match the source columns named by the
        ''' command parameters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Saves only the given rows, each by the command that matches its RowState. Unchanged rows
        ''' are skipped and not counted in the result.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' Deletes the row whose stored values equal all the given originals. It returns the number
        ''' of rows deleted: normally 1, or 0 when the row was changed or removed since it was read.
        ''' Unlike the adapter's Update, this path returns 0 on a mismatch rather than throwing, so
        ''' callers have to check the result.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_ENARKSI As Date, ByVal Original_LIKSI As Global.System.Nullable(Of Date), ByVal Original_IDASTHENI As Integer, ByVal Original_KATASTASI As Short, ByVal Original_AUTODELETE As Decimal, ByVal Original_AUTOKATASTASI As Decimal, ByVal Original_PROVIDERID As Global.System.Nullable(Of Integer), ByVal Original_CREATIONTIME As Global.System.Nullable(Of Date), ByVal Original_LASTMODIFICATIONTIME As Global.System.Nullable(Of Date)) As Integer
            ' Values are set by index into the DELETE parameters built in InitAdapter. Index 0 is
            ' ID, 1 is ENARKSI, then the flag-and-value pair for LIKSI is at 2 and 3, and so on up
            ' to 13.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID,Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_ENARKSI,Date)
            ' For each nullable original, HasValue picks the branch of the WHERE clause. For
            ' example, Original_LIKSI = Nothing sets flag 1 and value DBNull, which matches only
            ' rows where LIKSI IS NULL. A date sets flag 0 and that date, which matches only rows
            ' with that exact LIKSI.
            If (Original_LIKSI.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_LIKSI.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' Indexes 4 to 7 hold the non-nullable originals IDASTHENI, KATASTASI, AUTODELETE and
            ' AUTOKATASTASI, which are compared directly.
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_IDASTHENI,Integer)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_KATASTASI,Short)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_AUTODELETE,Decimal)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_AUTOKATASTASI,Decimal)
            ' The pairs 8/9, 10/11 and 12/13 follow the same flag rule for PROVIDERID,
            ' CREATIONTIME and LASTMODIFICATIONTIME.
            If (Original_PROVIDERID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_PROVIDERID.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_CREATIONTIME.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_CREATIONTIME.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTMODIFICATIONTIME.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_LASTMODIFICATIONTIME.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            ' The state is captured before opening so that the Finally block can restore it. A
            ' connection the caller already opened stays open, and one opened here is closed again
            ' even if the command throws.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' ConnectionState is a flags value, so the Open bit is tested with And rather than by
            ' plain equality.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Only a connection that was Closed before the call is closed here. A connection
                ' that was already open is left open for the caller.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Inserts one row from the given values and returns the number of rows inserted.
        ''' Parameters are filled by index in column order, from 0 (ID) to 10
        ''' (LASTMODIFICATIONTIME), matching the INSERT built in InitAdapter. Each Nothing argument
        ''' is sent as DBNull.Value, which stores NULL in that column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ID As Integer, ByVal ENARKSI As Date, ByVal LIKSI As Global.System.Nullable(Of Date), ByVal SIMIOSEIS As String, ByVal IDASTHENI As Integer, ByVal KATASTASI As Short, ByVal AUTODELETE As Decimal, ByVal AUTOKATASTASI As Decimal, ByVal PROVIDERID As Global.System.Nullable(Of Integer), ByVal CREATIONTIME As Global.System.Nullable(Of Date), ByVal LASTMODIFICATIONTIME As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(ENARKSI,Date)
            ' Nullable arguments send DBNull when they have no value; otherwise their value is
            ' unwrapped and sent.
            If (LIKSI.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(LIKSI.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' SIMIOSEIS is a String, so Nothing, rather than HasValue, marks a missing value. It
            ' is then sent as DBNull so that the column stores NULL.
            If (SIMIOSEIS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(SIMIOSEIS,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(IDASTHENI,Integer)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(KATASTASI,Short)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(AUTODELETE,Decimal)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(AUTOKATASTASI,Decimal)
            If (PROVIDERID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(PROVIDERID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (CREATIONTIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(CREATIONTIME.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (LASTMODIFICATIONTIME.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(LASTMODIFICATIONTIME.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            ' Uses the same open-if-closed, close-if-opened-here handling as Delete, so the
            ' caller's connection state is unchanged after the call.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Updates the row whose stored values match the Original_ arguments, setting all 11
        ''' columns, ID included, to the new arguments. It returns the number of rows changed: 1
        ''' normally, or 0 when no row matches the originals any more. Like Delete, it returns 0
        ''' rather than throwing in that case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal ID As Integer, ByVal ENARKSI As Date, ByVal LIKSI As Global.System.Nullable(Of Date), ByVal SIMIOSEIS As String, ByVal IDASTHENI As Integer, ByVal KATASTASI As Short, ByVal AUTODELETE As Decimal, ByVal AUTOKATASTASI As Decimal, ByVal PROVIDERID As Global.System.Nullable(Of Integer), ByVal CREATIONTIME As Global.System.Nullable(Of Date), ByVal LASTMODIFICATIONTIME As Global.System.Nullable(Of Date), ByVal Original_ID As Integer, ByVal Original_ENARKSI As Date, ByVal Original_LIKSI As Global.System.Nullable(Of Date), ByVal Original_IDASTHENI As Integer, ByVal Original_KATASTASI As Short, ByVal Original_AUTODELETE As Decimal, ByVal Original_AUTOKATASTASI As Decimal, ByVal Original_PROVIDERID As Global.System.Nullable(Of Integer), ByVal Original_CREATIONTIME As Global.System.Nullable(Of Date), ByVal Original_LASTMODIFICATIONTIME As Global.System.Nullable(Of Date)) As Integer
            ' Indexes 0 to 10 are the SET values in column order. Nullable arguments become DBNull
            ' when empty, so passing Nothing for LIKSI sets that column to NULL rather than
            ' leaving it unchanged.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ENARKSI,Date)
            If (LIKSI.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(LIKSI.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (SIMIOSEIS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(SIMIOSEIS,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(IDASTHENI,Integer)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(KATASTASI,Short)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(AUTODELETE,Decimal)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(AUTOKATASTASI,Decimal)
            If (PROVIDERID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(PROVIDERID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (CREATIONTIME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(CREATIONTIME.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (LASTMODIFICATIONTIME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(LASTMODIFICATIONTIME.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            ' Indexes 11 to 24 feed the WHERE clause and follow the DELETE layout shifted by 11.
            ' So Original_ID is at 11, the LIKSI flag and value are at 13 and 14, and the
            ' LASTMODIFICATIONTIME pair is at 23 and 24.
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_ID,Integer)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_ENARKSI,Date)
            ' A missing original sets the flag to 1 and the value to DBNull, so the row is matched
            ' only if that column is NULL in the database.
            If (Original_LIKSI.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_LIKSI.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            ' Indexes 15 to 18 hold the non-nullable originals, which are compared directly.
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_IDASTHENI,Integer)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_KATASTASI,Short)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_AUTODELETE,Decimal)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_AUTOKATASTASI,Decimal)
            If (Original_PROVIDERID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_PROVIDERID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_CREATIONTIME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_CREATIONTIME.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTMODIFICATIONTIME.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_LASTMODIFICATIONTIME.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            ' Uses the same connection-state handling as Delete and Insert, so the connection is
            ' left as the caller had it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Variant without a new ID that forwards to the full Update. It passes Original_ID both as
        ''' the new ID and as the key, so the ID column keeps its value and only the other columns
        ''' change. For example, Original_ID = 7 produces SET ID = 7 ... WHERE ID = 7, together with
        ''' the checks on the other originals.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal ENARKSI As Date, ByVal LIKSI As Global.System.Nullable(Of Date), ByVal SIMIOSEIS As String, ByVal IDASTHENI As Integer, ByVal KATASTASI As Short, ByVal AUTODELETE As Decimal, ByVal AUTOKATASTASI As Decimal, ByVal PROVIDERID As Global.System.Nullable(Of Integer), ByVal CREATIONTIME As Global.System.Nullable(Of Date), ByVal LASTMODIFICATIONTIME As Global.System.Nullable(Of Date), ByVal Original_ID As Integer, ByVal Original_ENARKSI As Date, ByVal Original_LIKSI As Global.System.Nullable(Of Date), ByVal Original_IDASTHENI As Integer, ByVal Original_KATASTASI As Short, ByVal Original_AUTODELETE As Decimal, ByVal Original_AUTOKATASTASI As Decimal, ByVal Original_PROVIDERID As Global.System.Nullable(Of Integer), ByVal Original_CREATIONTIME As Global.System.Nullable(Of Date), ByVal Original_LASTMODIFICATIONTIME As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_ID, ENARKSI, LIKSI, SIMIOSEIS, IDASTHENI, KATASTASI, AUTODELETE, AUTOKATASTASI, PROVIDERID, CREATIONTIME, LASTMODIFICATIONTIME, Original_ID, Original_ENARKSI, Original_LIKSI, Original_IDASTHENI, Original_KATASTASI, Original_AUTODELETE, Original_AUTOKATASTASI, Original_PROVIDERID, Original_CREATIONTIME, Original_LASTMODIFICATIONTIME)
        End Function
    End Class
    
End Namespace
