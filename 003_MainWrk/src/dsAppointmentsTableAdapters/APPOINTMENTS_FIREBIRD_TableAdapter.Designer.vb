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
    Public Class APPOINTMENTS_FIREBIRD_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
        
        Private _connection As Global.FirebirdSql.Data.FirebirdClient.FbConnection
        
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
        Private ReadOnly Property Adapter() As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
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
            Me._adapter = New Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "APPOINTMENTS_FIREBIRD"
            tableMapping.ColumnMappings.Add("ONOMA", "ONOMA")
            tableMapping.ColumnMappings.Add("EPONIMO", "EPONIMO")
            tableMapping.ColumnMappings.Add("PATRONIMO", "PATRONIMO")
            tableMapping.ColumnMappings.Add("PERTIL1", "PERTIL1")
            tableMapping.ColumnMappings.Add("TIL1", "TIL1")
            tableMapping.ColumnMappings.Add("TIL2", "TIL2")
            tableMapping.ColumnMappings.Add("TIL3", "TIL3")
            tableMapping.ColumnMappings.Add("TIL4", "TIL4")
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
            tableMapping.ColumnMappings.Add("ID1", "ID1")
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
            tableMapping.ColumnMappings.Add("PERTIL2", "PERTIL2")
            tableMapping.ColumnMappings.Add("PERTIL3", "PERTIL3")
            tableMapping.ColumnMappings.Add("PERTIL4", "PERTIL4")
            tableMapping.ColumnMappings.Add("ALLDAY", "ALLDAY")
            tableMapping.ColumnMappings.Add("OPERATORYID", "OPERATORYID")
            tableMapping.ColumnMappings.Add("RESOURCE_IDS", "RESOURCE_IDS")
            tableMapping.ColumnMappings.Add("AR_VIVLIOU_ASTHENWN", "AR_VIVLIOU_ASTHENWN")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ASTHENWNRANDEVOU"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (ID = @ID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "ASTHENWNRANDEVOU_I"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.StoredProcedure
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ENARKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ENARKSI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LIKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "SIMIOSEIS"
            param.Size = 2147483647
            param.IsNullable = true
            param.SourceColumn = "SIMIOSEIS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "IDASTHENI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "IDASTHENI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "KATASTASI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "KATASTASI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "AUTODELETE"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AUTODELETE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "AUTOKATASTASI"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AUTOKATASTASI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "CREATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ALLDAY"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "ALLDAY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "RESOURCE_IDS"
            param.IsNullable = true
            param.SourceColumn = "RESOURCE_IDS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "OPERATORYID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "OPERATORYID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LABELID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "LABELID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "AR_VIVLIOU_ASTHENWN"
            param.IsNullable = true
            param.SourceColumn = "AR_VIVLIOU_ASTHENWN"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "IDENTITY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.Direction = Global.System.Data.ParameterDirection.Output
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "ASTHENWNRANDEVOU_U"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.StoredProcedure
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ENARKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "ENARKSI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LIKSI"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "LIKSI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "SIMIOSEIS"
            param.Size = 2147483647
            param.IsNullable = true
            param.SourceColumn = "SIMIOSEIS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "IDASTHENI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "IDASTHENI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "KATASTASI"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "KATASTASI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "AUTODELETE"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AUTODELETE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "AUTOKATASTASI"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "AUTOKATASTASI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "PROVIDERID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "PROVIDERID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "CREATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "CREATIONTIME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LASTMODIFICATIONTIME"
            param.DbType = Global.System.Data.DbType.DateTime
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "LASTMODIFICATIONTIME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "ALLDAY"
            param.DbType = Global.System.Data.DbType.Boolean
            param.IsNullable = true
            param.SourceColumn = "ALLDAY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "RESOURCE_IDS"
            param.IsNullable = true
            param.SourceColumn = "RESOURCE_IDS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "OPERATORYID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "OPERATORYID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "LABELID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "LABELID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "AR_VIVLIOU_ASTHENWN"
            param.IsNullable = true
            param.SourceColumn = "AR_VIVLIOU_ASTHENWN"
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection()
            Me._connection.ConnectionString = Global.MainWrk.My.MySettings.Default.F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     Astheneis.Onoma, Astheneis.Eponimo, Astheneis.Patronimo, ASTHENEIS"& _ 
                ".PERTIL1, ASTHENEIS.PERTIL2, ASTHENEIS.PERTIL3, ASTHENEIS.PERTIL4, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "    ASTHENEIS.TIL1, ASTHENEIS.TIL2, ASTHENEIS.TIL3, ASTHENEIS.TIL4, AsthenwnRande"& _ 
                "vou.*, Providers.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         AsthenwnRandevou LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      As"& _ 
                "theneis ON AsthenwnRandevou.IDAstheni = Astheneis.ID LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "             Providers ON AsthenwnRandevou.ProviderID = Providers.ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsAppointments.APPOINTMENTS_FIREBIRDDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As dsAppointments.APPOINTMENTS_FIREBIRDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsAppointments.APPOINTMENTS_FIREBIRDDataTable = New dsAppointments.APPOINTMENTS_FIREBIRDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsAppointments.APPOINTMENTS_FIREBIRDDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsAppointments) As Integer
            Return Me.Adapter.Update(dataSet, "APPOINTMENTS_FIREBIRD")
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
    End Class
    
End Namespace
