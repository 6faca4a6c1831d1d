Namespace dsEsodaEksodaTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class ESODA_EKSODA_Firebird_TableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter

        Private _connection As Global.FirebirdSql.Data.FirebirdClient.FbConnection

        Private _transaction As Global.FirebirdSql.Data.FirebirdClient.FbTransaction

        Private _commandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Friend ReadOnly Property Adapter() As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Connection() As Global.FirebirdSql.Data.FirebirdClient.FbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i), Global.FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Property Transaction() As Global.FirebirdSql.Data.FirebirdClient.FbTransaction
            Get
                Return Me._transaction
            End Get
            Set(ByVal value As Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ESODA_EKSODA"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("TRANSACTION_DATE", "TRANSACTION_DATE")
            tableMapping.ColumnMappings.Add("CATEGORY", "CATEGORY")
            tableMapping.ColumnMappings.Add("ESODA_AMOUNT", "ESODA_AMOUNT")
            tableMapping.ColumnMappings.Add("EKSODA_AMOUNT", "EKSODA_AMOUNT")
            tableMapping.ColumnMappings.Add("NOTES", "NOTES")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""ESODA_EKSODA"" WHERE ((""ID"" = @Original_ID) AND (""TRANSACTION_DATE"" = @" & _
                "Original_TRANSACTION_DATE) AND (""CATEGORY"" = @Original_CATEGORY) AND ((@IsNull_ESO" & _
                "DA_AMOUNT = 1 AND ""ESODA_AMOUNT"" IS NULL) OR (""ESODA_AMOUNT"" = @Original_ESODA_AM" & _
                "OUNT)) AND ((@IsNull_EKSODA_AMOUNT = 1 AND ""EKSODA_AMOUNT"" IS NULL) OR (""EKSODA_A" & _
                "MOUNT"" = @Original_EKSODA_AMOUNT)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_TRANSACTION_DATE"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "TRANSACTION_DATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_CATEGORY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "CATEGORY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_ESODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "ESODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ESODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "ESODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_EKSODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "EKSODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_EKSODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "EKSODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "ESODA_EKSODA_I"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.StoredProcedure
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "TRANSACTION_DATE"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "TRANSACTION_DATE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "CATEGORY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "CATEGORY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "ESODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "ESODA_AMOUNT"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "EKSODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "EKSODA_AMOUNT"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "NOTES"
            param.Size = 2147483647
            param.IsNullable = True
            param.SourceColumn = "NOTES"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "IDENTITY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Direction = Global.System.Data.ParameterDirection.Output
            param.IsNullable = True
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""ESODA_EKSODA"" SET ""ID"" = @ID, ""TRANSACTION_DATE"" = @TRANSACTION_DATE, ""CAT" & _
                "EGORY"" = @CATEGORY, ""ESODA_AMOUNT"" = @ESODA_AMOUNT, ""EKSODA_AMOUNT"" = @EKSODA_AM" & _
                "OUNT, ""NOTES"" = @NOTES WHERE ((""ID"" = @Original_ID) AND (""TRANSACTION_DATE"" = @O" & _
                "riginal_TRANSACTION_DATE) AND (""CATEGORY"" = @Original_CATEGORY) AND ((@IsNull_ESO" & _
                "DA_AMOUNT = 1 AND ""ESODA_AMOUNT"" IS NULL) OR (""ESODA_AMOUNT"" = @Original_ESODA_AM" & _
                "OUNT)) AND ((@IsNull_EKSODA_AMOUNT = 1 AND ""EKSODA_AMOUNT"" IS NULL) OR (""EKSODA_A" & _
                "MOUNT"" = @Original_EKSODA_AMOUNT)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@TRANSACTION_DATE"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "TRANSACTION_DATE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@CATEGORY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "CATEGORY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@ESODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "ESODA_AMOUNT"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@EKSODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "EKSODA_AMOUNT"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@NOTES"
            param.Size = 2147483647
            param.IsNullable = True
            param.SourceColumn = "NOTES"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_TRANSACTION_DATE"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "TRANSACTION_DATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_CATEGORY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = True
            param.SourceColumn = "CATEGORY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_ESODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "ESODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ESODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "ESODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_EKSODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "EKSODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = True
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_EKSODA_AMOUNT"
            param.DbType = Global.System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = True
            param.SourceColumn = "EKSODA_AMOUNT"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection
            Me._connection.ConnectionString = Global.MainWrk.My.MySettings.Default.F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ""ID"", ""TRANSACTION_DATE"", ""CATEGORY"", ""ESODA_AMOUNT"", ""EKSODA_AMOUNT"", ""NO" & _
                "TES"" FROM ""ESODA_EKSODA"""
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEsodaEksoda.ESODA_EKSODADataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As dsEsodaEksoda.ESODA_EKSODADataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsEsodaEksoda.ESODA_EKSODADataTable = New dsEsodaEksoda.ESODA_EKSODADataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As dsEsodaEksoda.ESODA_EKSODADataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As dsEsodaEksoda) As Integer
            Return Me.Adapter.Update(dataSet, "ESODA_EKSODA")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_TRANSACTION_DATE As Date, ByVal Original_CATEGORY As Global.System.Nullable(Of Integer), ByVal Original_ESODA_AMOUNT As Global.System.Nullable(Of Double), ByVal Original_EKSODA_AMOUNT As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID, Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_TRANSACTION_DATE, Date)
            If (Original_CATEGORY.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_CATEGORY.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_ESODA_AMOUNT.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_ESODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_EKSODA_AMOUNT.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_EKSODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert(ByVal ID As Global.System.Nullable(Of Integer), ByVal TRANSACTION_DATE As Global.System.Nullable(Of Date), ByVal CATEGORY As Global.System.Nullable(Of Integer), ByVal ESODA_AMOUNT As Global.System.Nullable(Of Double), ByVal EKSODA_AMOUNT As Global.System.Nullable(Of Double), ByVal NOTES As String, ByRef IDENTITY As Integer) As Integer
            If (ID.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TRANSACTION_DATE.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(TRANSACTION_DATE.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CATEGORY.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CATEGORY.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ESODA_AMOUNT.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ESODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (EKSODA_AMOUNT.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(EKSODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (NOTES Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(NOTES, String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                If ((Me.Adapter.InsertCommand.Parameters(6).Value Is Nothing) _
                            OrElse (Me.Adapter.InsertCommand.Parameters(6).Value.GetType Is GetType(Global.System.DBNull))) Then
                    Throw New Global.System.Data.StrongTypingException("The value for parameter 'IDENTITY' is DBNull.", Nothing)
                Else
                    IDENTITY = CType(Me.Adapter.InsertCommand.Parameters(6).Value, Integer)
                End If
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal ID As Integer, ByVal TRANSACTION_DATE As Date, ByVal CATEGORY As Global.System.Nullable(Of Integer), ByVal ESODA_AMOUNT As Global.System.Nullable(Of Double), ByVal EKSODA_AMOUNT As Global.System.Nullable(Of Double), ByVal NOTES As String, ByVal Original_ID As Integer, ByVal Original_TRANSACTION_DATE As Date, ByVal Original_CATEGORY As Global.System.Nullable(Of Integer), ByVal Original_ESODA_AMOUNT As Global.System.Nullable(Of Double), ByVal Original_EKSODA_AMOUNT As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID, Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(TRANSACTION_DATE, Date)
            If (CATEGORY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CATEGORY.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ESODA_AMOUNT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ESODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (EKSODA_AMOUNT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(EKSODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (NOTES Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(NOTES, String)
            End If
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_ID, Integer)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_TRANSACTION_DATE, Date)
            If (Original_CATEGORY.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_CATEGORY.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_ESODA_AMOUNT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_ESODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_EKSODA_AMOUNT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_EKSODA_AMOUNT.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update(ByVal TRANSACTION_DATE As Date, ByVal CATEGORY As Global.System.Nullable(Of Integer), ByVal ESODA_AMOUNT As Global.System.Nullable(Of Double), ByVal EKSODA_AMOUNT As Global.System.Nullable(Of Double), ByVal NOTES As String, ByVal Original_ID As Integer, ByVal Original_TRANSACTION_DATE As Date, ByVal Original_CATEGORY As Global.System.Nullable(Of Integer), ByVal Original_ESODA_AMOUNT As Global.System.Nullable(Of Double), ByVal Original_EKSODA_AMOUNT As Global.System.Nullable(Of Double)) As Integer
            Return Me.Update(Original_ID, TRANSACTION_DATE, CATEGORY, ESODA_AMOUNT, EKSODA_AMOUNT, NOTES, Original_ID, Original_TRANSACTION_DATE, Original_CATEGORY, Original_ESODA_AMOUNT, Original_EKSODA_AMOUNT)
        End Function
    End Class

End Namespace
