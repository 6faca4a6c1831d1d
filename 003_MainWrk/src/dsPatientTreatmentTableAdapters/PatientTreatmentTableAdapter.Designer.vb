Namespace dsPatientTreatmentTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class PatientTreatmentTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
        
        Private _connection As Global.FirebirdSql.Data.FirebirdClient.FbConnection
        
        Private _transaction As Global.FirebirdSql.Data.FirebirdClient.FbTransaction
        
        Private _commandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Connection() As Global.FirebirdSql.Data.FirebirdClient.FbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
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
                        CType(Me.CommandCollection(i),Global.FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.FirebirdSql.Data.FirebirdClient.FbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PatientTreatment"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("PatientID", "PatientID")
            tableMapping.ColumnMappings.Add("ToothNumber", "ToothNumber")
            tableMapping.ColumnMappings.Add("TreatmentWork", "TreatmentWork")
            tableMapping.ColumnMappings.Add("Price", "Price")
            tableMapping.ColumnMappings.Add("DateAdded", "DateAdded")
            tableMapping.ColumnMappings.Add("TreatmentCategory", "TreatmentCategory")
            tableMapping.ColumnMappings.Add("Notes", "Notes")
            tableMapping.ColumnMappings.Add("Photo", "Photo")
            tableMapping.ColumnMappings.Add("AutoXrewsi", "AutoXrewsi")
            tableMapping.ColumnMappings.Add("Xrwma", "Xrwma")
            tableMapping.ColumnMappings.Add("GefyraApo", "GefyraApo")
            tableMapping.ColumnMappings.Add("GefyraEws", "GefyraEws")
            tableMapping.ColumnMappings.Add("z_order", "z_order")
            tableMapping.ColumnMappings.Add("Panw", "Panw")
            tableMapping.ColumnMappings.Add("Katw", "Katw")
            tableMapping.ColumnMappings.Add("Aristera", "Aristera")
            tableMapping.ColumnMappings.Add("Deksia", "Deksia")
            tableMapping.ColumnMappings.Add("KentroA", "KentroA")
            tableMapping.ColumnMappings.Add("KentroD", "KentroD")
            tableMapping.ColumnMappings.Add("Afxenika", "Afxenika")
            tableMapping.ColumnMappings.Add("Epifaneias", "Epifaneias")
            tableMapping.ColumnMappings.Add("Vothriou", "Vothriou")
            tableMapping.ColumnMappings.Add("PERIOXI_FRAGMOU", "PERIOXI_FRAGMOU")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [PatientTreatment] WHERE (([ID] = @Original_ID) AND ([PatientID] = @Or"& _ 
                "iginal_PatientID) AND ([ToothNumber] = @Original_ToothNumber) AND ([TreatmentWo"& _ 
                "rk] = @Original_TreatmentWork) AND ([Price] = @Original_Price) AND ((@IsNull_Dat"& _ 
                "eAdded = 1 AND [DateAdded] IS NULL) OR ([DateAdded] = @Original_DateAdded)) AND "& _ 
                "([TreatmentCategory] = @Original_TreatmentCategory) AND ([AutoXrewsi] = @Origina"& _ 
                "l_AutoXrewsi) AND ((@IsNull_Xrwma = 1 AND [Xrwma] IS NULL) OR ([Xrwma] = @Origin"& _ 
                "al_Xrwma)) AND ((@IsNull_GefyraApo = 1 AND [GefyraApo] IS NULL) OR ([GefyraApo] ="& _ 
                " @Original_GefyraApo)) AND ((@IsNull_GefyraEws = 1 AND [GefyraEws] IS NULL) OR (["& _ 
                "GefyraEws] = @Original_GefyraEws)) AND ((@IsNull_z_order = 1 AND [z_order] IS NUL"& _ 
                "L) OR ([z_order] = @Original_z_order)) AND ([Panw] = @Original_Panw) AND ([Katw]"& _ 
                " = @Original_Katw) AND ([Aristera] = @Original_Aristera) AND ([Deksia] = @Origin"& _ 
                "al_Deksia) AND ([KentroA] = @Original_KentroA) AND ([KentroD] = @Original_KentroD"& _ 
                ") AND ([Afxenika] = @Original_Afxenika) AND ([Epifaneias] = @Original_Epifaneias"& _ 
                ") AND ([Vothriou] = @Original_Vothriou))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_PatientID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "PatientID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ToothNumber"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "ToothNumber"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_TreatmentWork"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "TreatmentWork"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Price"
            param.DbType = Global.System.Data.DbType.Double
            param.IsNullable = true
            param.SourceColumn = "Price"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_DateAdded"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "DateAdded"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_DateAdded"
            param.DbType = Global.System.Data.DbType.DateTime
            param.IsNullable = true
            param.SourceColumn = "DateAdded"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_TreatmentCategory"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "TreatmentCategory"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_AutoXrewsi"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AutoXrewsi"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_Xrwma"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "Xrwma"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Xrwma"
            param.IsNullable = true
            param.SourceColumn = "Xrwma"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_GefyraApo"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraApo"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_GefyraApo"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraApo"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_GefyraEws"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraEws"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_GefyraEws"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraEws"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_z_order"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "z_order"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_z_order"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "z_order"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Panw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Panw"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Katw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Katw"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Aristera"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Aristera"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Deksia"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Deksia"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_KentroA"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroA"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_KentroD"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroD"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Afxenika"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Afxenika"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Epifaneias"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Epifaneias"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Vothriou"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Vothriou"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [PatientTreatment] ([ID], [PatientID], [ToothNumber], [TreatmentWork]"& _ 
                ", [Price], [DateAdded], [TreatmentCategory], [Notes], [Photo], [AutoXrewsi], [Xr"& _ 
                "wma], [GefyraApo], [GefyraEws], [z_order], [Panw], [Katw], [Aristera], [Deksia],"& _ 
                " [KentroA], [KentroD], [Afxenika], [Epifaneias], [Vothriou]) VALUES (@ID, @Patien"& _ 
                "tID, @ToothNumber, @TreatmentWork, @Price, @DateAdded, @TreatmentCategory, @Notes"& _ 
                ", @Photo, @AutoXrewsi, @Xrwma, @GefyraApo, @GefyraEws, @z_order, @Panw, @Katw, @A"& _ 
                "ristera, @Deksia, @KentroA, @KentroD, @Afxenika, @Epifaneias, @Vothriou)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@PatientID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "PatientID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@ToothNumber"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "ToothNumber"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@TreatmentWork"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "TreatmentWork"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Price"
            param.DbType = Global.System.Data.DbType.Double
            param.IsNullable = true
            param.SourceColumn = "Price"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@DateAdded"
            param.DbType = Global.System.Data.DbType.DateTime
            param.IsNullable = true
            param.SourceColumn = "DateAdded"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@TreatmentCategory"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "TreatmentCategory"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Notes"
            param.IsNullable = true
            param.SourceColumn = "Notes"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Photo"
            param.DbType = Global.System.Data.DbType.Object
            param.IsNullable = true
            param.SourceColumn = "Photo"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@AutoXrewsi"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AutoXrewsi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Xrwma"
            param.IsNullable = true
            param.SourceColumn = "Xrwma"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@GefyraApo"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraApo"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@GefyraEws"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraEws"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@z_order"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "z_order"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Panw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Panw"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Katw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Katw"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Aristera"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Aristera"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Deksia"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Deksia"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@KentroA"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroA"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@KentroD"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroD"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Afxenika"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Afxenika"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Epifaneias"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Epifaneias"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Vothriou"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Vothriou"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [PatientTreatment] SET [ID] = @ID, [PatientID] = @PatientID, [ToothNumber]"& _ 
                " = @ToothNumber, [TreatmentWork] = @TreatmentWork, [Price] = @Price, [DateAdded]"& _ 
                " = @DateAdded, [TreatmentCategory] = @TreatmentCategory, [Notes] = @Notes, [Phot"& _ 
                "o] = @Photo, [AutoXrewsi] = @AutoXrewsi, [Xrwma] = @Xrwma, [GefyraApo] = @GefyraA"& _ 
                "po, [GefyraEws] = @GefyraEws, [z_order] = @z_order, [Panw] = @Panw, [Katw] = @Ka"& _ 
                "tw, [Aristera] = @Aristera, [Deksia] = @Deksia, [KentroA] = @KentroA, [KentroD] ="& _ 
                " @KentroD, [Afxenika] = @Afxenika, [Epifaneias] = @Epifaneias, [Vothriou] = @Vot"& _ 
                "hriou WHERE (([ID] = @Original_ID) AND ([PatientID] = @Original_PatientID) AND (["& _ 
                "ToothNumber] = @Original_ToothNumber) AND ([TreatmentWork] = @Original_Treatment"& _ 
                "Work) AND ([Price] = @Original_Price) AND ((@IsNull_DateAdded = 1 AND [DateAdded"& _ 
                "] IS NULL) OR ([DateAdded] = @Original_DateAdded)) AND ([TreatmentCategory] = @O"& _ 
                "riginal_TreatmentCategory) AND ([AutoXrewsi] = @Original_AutoXrewsi) AND ((@IsNu"& _ 
                "ll_Xrwma = 1 AND [Xrwma] IS NULL) OR ([Xrwma] = @Original_Xrwma)) AND ((@IsNull_"& _ 
                "GefyraApo = 1 AND [GefyraApo] IS NULL) OR ([GefyraApo] = @Original_GefyraApo)) A"& _ 
                "ND ((@IsNull_GefyraEws = 1 AND [GefyraEws] IS NULL) OR ([GefyraEws] = @Original_G"& _ 
                "efyraEws)) AND ((@IsNull_z_order = 1 AND [z_order] IS NULL) OR ([z_order] = @Orig"& _ 
                "inal_z_order)) AND ([Panw] = @Original_Panw) AND ([Katw] = @Original_Katw) AND (["& _ 
                "Aristera] = @Original_Aristera) AND ([Deksia] = @Original_Deksia) AND ([KentroA]"& _ 
                " = @Original_KentroA) AND ([KentroD] = @Original_KentroD) AND ([Afxenika] = @Orig"& _ 
                "inal_Afxenika) AND ([Epifaneias] = @Original_Epifaneias) AND ([Vothriou] = @Origi"& _ 
                "nal_Vothriou))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@PatientID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "PatientID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@ToothNumber"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "ToothNumber"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@TreatmentWork"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "TreatmentWork"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Price"
            param.DbType = Global.System.Data.DbType.Double
            param.IsNullable = true
            param.SourceColumn = "Price"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@DateAdded"
            param.DbType = Global.System.Data.DbType.DateTime
            param.IsNullable = true
            param.SourceColumn = "DateAdded"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@TreatmentCategory"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "TreatmentCategory"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Notes"
            param.IsNullable = true
            param.SourceColumn = "Notes"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Photo"
            param.DbType = Global.System.Data.DbType.Object
            param.IsNullable = true
            param.SourceColumn = "Photo"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@AutoXrewsi"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AutoXrewsi"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Xrwma"
            param.IsNullable = true
            param.SourceColumn = "Xrwma"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@GefyraApo"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraApo"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@GefyraEws"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraEws"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@z_order"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "z_order"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Panw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Panw"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Katw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Katw"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Aristera"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Aristera"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Deksia"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Deksia"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@KentroA"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroA"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@KentroD"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroD"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Afxenika"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Afxenika"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Epifaneias"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Epifaneias"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Vothriou"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Vothriou"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_PatientID"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "PatientID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_ToothNumber"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "ToothNumber"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_TreatmentWork"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "TreatmentWork"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Price"
            param.DbType = Global.System.Data.DbType.Double
            param.IsNullable = true
            param.SourceColumn = "Price"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_DateAdded"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "DateAdded"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_DateAdded"
            param.DbType = Global.System.Data.DbType.DateTime
            param.IsNullable = true
            param.SourceColumn = "DateAdded"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_TreatmentCategory"
            param.DbType = Global.System.Data.DbType.Int16
            param.IsNullable = true
            param.SourceColumn = "TreatmentCategory"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_AutoXrewsi"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AutoXrewsi"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_Xrwma"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "Xrwma"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Xrwma"
            param.IsNullable = true
            param.SourceColumn = "Xrwma"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_GefyraApo"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraApo"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_GefyraApo"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraApo"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_GefyraEws"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraEws"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_GefyraEws"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "GefyraEws"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_z_order"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "z_order"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_z_order"
            param.DbType = Global.System.Data.DbType.Int32
            param.IsNullable = true
            param.SourceColumn = "z_order"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Panw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Panw"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Katw"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Katw"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Aristera"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Aristera"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Deksia"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Deksia"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_KentroA"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroA"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_KentroD"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "KentroD"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Afxenika"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Afxenika"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Epifaneias"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Epifaneias"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_Vothriou"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "Vothriou"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection
            Me._connection.ConnectionString = My.MySettings.Default.F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ID, PatientID, ToothNumber, TreatmentWork, Price, DateAdded, TreatmentCateg"& _ 
                "ory, Notes, Photo, AutoXrewsi, Xrwma, GefyraApo, GefyraEws, z_order, Panw, Katw, "& _ 
                "Aristera, Deksia, KentroA, KentroD, Afxenika, Epifaneias, Vothriou FROM PatientT"& _ 
                "reatment"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsPatientTreatment.PatientTreatmentDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsPatientTreatment.PatientTreatmentDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsPatientTreatment.PatientTreatmentDataTable = New dsPatientTreatment.PatientTreatmentDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsPatientTreatment.PatientTreatmentDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsPatientTreatment) As Integer
            Return Me.Adapter.Update(dataSet, "PatientTreatment")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_PatientID As Integer, ByVal Original_ToothNumber As Short, ByVal Original_TreatmentWork As Integer, ByVal Original_Price As Double, ByVal Original_DateAdded As Global.System.Nullable(Of Date), ByVal Original_TreatmentCategory As Short, ByVal Original_AutoXrewsi As Boolean, ByVal Original_Xrwma As String, ByVal Original_GefyraApo As Global.System.Nullable(Of Integer), ByVal Original_GefyraEws As Global.System.Nullable(Of Integer), ByVal Original_z_order As Global.System.Nullable(Of Integer), ByVal Original_Panw As Boolean, ByVal Original_Katw As Boolean, ByVal Original_Aristera As Boolean, ByVal Original_Deksia As Boolean, ByVal Original_KentroA As Boolean, ByVal Original_KentroD As Boolean, ByVal Original_Afxenika As Boolean, ByVal Original_Epifaneias As Boolean, ByVal Original_Vothriou As Boolean) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID,Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_PatientID,Integer)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_ToothNumber,Short)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_TreatmentWork,Integer)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Price,Double)
            If (Original_DateAdded.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_DateAdded.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_TreatmentCategory,Short)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_AutoXrewsi,Boolean)
            If (Original_Xrwma Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_Xrwma,String)
            End If
            If (Original_GefyraApo.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_GefyraApo.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_GefyraEws.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_GefyraEws.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_z_order.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_z_order.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_Panw,Boolean)
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_Katw,Boolean)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_Aristera,Boolean)
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_Deksia,Boolean)
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_KentroA,Boolean)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_KentroD,Boolean)
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_Afxenika,Boolean)
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Epifaneias,Boolean)
            Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_Vothriou,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ID As Integer, ByVal PatientID As Integer, ByVal ToothNumber As Short, ByVal TreatmentWork As Integer, ByVal Price As Double, ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TreatmentCategory As Short, ByVal Notes As String, ByVal Photo As Object, ByVal AutoXrewsi As Boolean, ByVal Xrwma As String, ByVal GefyraApo As Global.System.Nullable(Of Integer), ByVal GefyraEws As Global.System.Nullable(Of Integer), ByVal z_order As Global.System.Nullable(Of Integer), ByVal Panw As Boolean, ByVal Katw As Boolean, ByVal Aristera As Boolean, ByVal Deksia As Boolean, ByVal KentroA As Boolean, ByVal KentroD As Boolean, ByVal Afxenika As Boolean, ByVal Epifaneias As Boolean, ByVal Vothriou As Boolean) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(PatientID,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(ToothNumber,Short)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(TreatmentWork,Integer)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(Price,Double)
            If (DateAdded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(DateAdded.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(TreatmentCategory,Short)
            If (Notes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Notes,String)
            End If
            If (Photo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Photo,Object)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(AutoXrewsi,Boolean)
            If (Xrwma Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Xrwma,String)
            End If
            If (GefyraApo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(GefyraApo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (GefyraEws.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(GefyraEws.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (z_order.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(z_order.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(Panw,Boolean)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(Katw,Boolean)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(Aristera,Boolean)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(Deksia,Boolean)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(KentroA,Boolean)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(KentroD,Boolean)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(Afxenika,Boolean)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(Epifaneias,Boolean)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(Vothriou,Boolean)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal ID As Integer, ByVal PatientID As Integer, ByVal ToothNumber As Short, ByVal TreatmentWork As Integer, ByVal Price As Double, ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TreatmentCategory As Short, ByVal Notes As String, ByVal Photo As Object, ByVal AutoXrewsi As Boolean, ByVal Xrwma As String, ByVal GefyraApo As Global.System.Nullable(Of Integer), ByVal GefyraEws As Global.System.Nullable(Of Integer), ByVal z_order As Global.System.Nullable(Of Integer), ByVal Panw As Boolean, ByVal Katw As Boolean, ByVal Aristera As Boolean, ByVal Deksia As Boolean, ByVal KentroA As Boolean, ByVal KentroD As Boolean, ByVal Afxenika As Boolean, ByVal Epifaneias As Boolean, ByVal Vothriou As Boolean, ByVal Original_ID As Integer, ByVal Original_PatientID As Integer, ByVal Original_ToothNumber As Short, ByVal Original_TreatmentWork As Integer, ByVal Original_Price As Double, ByVal Original_DateAdded As Global.System.Nullable(Of Date), ByVal Original_TreatmentCategory As Short, ByVal Original_AutoXrewsi As Boolean, ByVal Original_Xrwma As String, ByVal Original_GefyraApo As Global.System.Nullable(Of Integer), ByVal Original_GefyraEws As Global.System.Nullable(Of Integer), ByVal Original_z_order As Global.System.Nullable(Of Integer), ByVal Original_Panw As Boolean, ByVal Original_Katw As Boolean, ByVal Original_Aristera As Boolean, ByVal Original_Deksia As Boolean, ByVal Original_KentroA As Boolean, ByVal Original_KentroD As Boolean, ByVal Original_Afxenika As Boolean, ByVal Original_Epifaneias As Boolean, ByVal Original_Vothriou As Boolean) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(PatientID,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ToothNumber,Short)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(TreatmentWork,Integer)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Price,Double)
            If (DateAdded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(DateAdded.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(TreatmentCategory,Short)
            If (Notes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Notes,String)
            End If
            If (Photo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Photo,Object)
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(AutoXrewsi,Boolean)
            If (Xrwma Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Xrwma,String)
            End If
            If (GefyraApo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(GefyraApo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (GefyraEws.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(GefyraEws.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (z_order.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(z_order.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Panw,Boolean)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Katw,Boolean)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Aristera,Boolean)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Deksia,Boolean)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(KentroA,Boolean)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(KentroD,Boolean)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Afxenika,Boolean)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Epifaneias,Boolean)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Vothriou,Boolean)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_ID,Integer)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_PatientID,Integer)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_ToothNumber,Short)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_TreatmentWork,Integer)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_Price,Double)
            If (Original_DateAdded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_DateAdded.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_TreatmentCategory,Short)
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_AutoXrewsi,Boolean)
            If (Original_Xrwma Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_Xrwma,String)
            End If
            If (Original_GefyraApo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_GefyraApo.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_GefyraEws.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_GefyraEws.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_z_order.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_z_order.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_Panw,Boolean)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_Katw,Boolean)
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_Aristera,Boolean)
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_Deksia,Boolean)
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_KentroA,Boolean)
            Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_KentroD,Boolean)
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_Afxenika,Boolean)
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_Epifaneias,Boolean)
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_Vothriou,Boolean)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal PatientID As Integer, ByVal ToothNumber As Short, ByVal TreatmentWork As Integer, ByVal Price As Double, ByVal DateAdded As Global.System.Nullable(Of Date), ByVal TreatmentCategory As Short, ByVal Notes As String, ByVal Photo As Object, ByVal AutoXrewsi As Boolean, ByVal Xrwma As String, ByVal GefyraApo As Global.System.Nullable(Of Integer), ByVal GefyraEws As Global.System.Nullable(Of Integer), ByVal z_order As Global.System.Nullable(Of Integer), ByVal Panw As Boolean, ByVal Katw As Boolean, ByVal Aristera As Boolean, ByVal Deksia As Boolean, ByVal KentroA As Boolean, ByVal KentroD As Boolean, ByVal Afxenika As Boolean, ByVal Epifaneias As Boolean, ByVal Vothriou As Boolean, ByVal Original_ID As Integer, ByVal Original_PatientID As Integer, ByVal Original_ToothNumber As Short, ByVal Original_TreatmentWork As Integer, ByVal Original_Price As Double, ByVal Original_DateAdded As Global.System.Nullable(Of Date), ByVal Original_TreatmentCategory As Short, ByVal Original_AutoXrewsi As Boolean, ByVal Original_Xrwma As String, ByVal Original_GefyraApo As Global.System.Nullable(Of Integer), ByVal Original_GefyraEws As Global.System.Nullable(Of Integer), ByVal Original_z_order As Global.System.Nullable(Of Integer), ByVal Original_Panw As Boolean, ByVal Original_Katw As Boolean, ByVal Original_Aristera As Boolean, ByVal Original_Deksia As Boolean, ByVal Original_KentroA As Boolean, ByVal Original_KentroD As Boolean, ByVal Original_Afxenika As Boolean, ByVal Original_Epifaneias As Boolean, ByVal Original_Vothriou As Boolean) As Integer
            Return Me.Update(Original_ID, PatientID, ToothNumber, TreatmentWork, Price, DateAdded, TreatmentCategory, Notes, Photo, AutoXrewsi, Xrwma, GefyraApo, GefyraEws, z_order, Panw, Katw, Aristera, Deksia, KentroA, KentroD, Afxenika, Epifaneias, Vothriou, Original_ID, Original_PatientID, Original_ToothNumber, Original_TreatmentWork, Original_Price, Original_DateAdded, Original_TreatmentCategory, Original_AutoXrewsi, Original_Xrwma, Original_GefyraApo, Original_GefyraEws, Original_z_order, Original_Panw, Original_Katw, Original_Aristera, Original_Deksia, Original_KentroA, Original_KentroD, Original_Afxenika, Original_Epifaneias, Original_Vothriou)
        End Function
    End Class
    
End Namespace
