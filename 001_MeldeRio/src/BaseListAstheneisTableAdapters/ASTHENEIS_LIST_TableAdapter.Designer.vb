Option Strict Off
Option Explicit On

Namespace BaseListAstheneisTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ASTHENEIS_LIST_TableAdapter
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
        Friend Property Connection() As Global.FirebirdSql.Data.FirebirdClient.FbConnection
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
            tableMapping.DataSetTable = "ASTHENEIS_LIST"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("ONOMA", "ONOMA")
            tableMapping.ColumnMappings.Add("EPONIMO", "EPONIMO")
            tableMapping.ColumnMappings.Add("PATRONIMO", "PATRONIMO")
            tableMapping.ColumnMappings.Add("DIEFTINSI", "DIEFTINSI")
            tableMapping.ColumnMappings.Add("NOMOSPERIOXI", "NOMOSPERIOXI")
            tableMapping.ColumnMappings.Add("POLI", "POLI")
            tableMapping.ColumnMappings.Add("TK", "TK")
            tableMapping.ColumnMappings.Add("FYLO", "FYLO")
            tableMapping.ColumnMappings.Add("EPAGELMA", "EPAGELMA")
            tableMapping.ColumnMappings.Add("TAFTOTITA", "TAFTOTITA")
            tableMapping.ColumnMappings.Add("GENISI", "GENISI")
            tableMapping.ColumnMappings.Add("PERTIL1", "PERTIL1")
            tableMapping.ColumnMappings.Add("PERTIL2", "PERTIL2")
            tableMapping.ColumnMappings.Add("PERTIL3", "PERTIL3")
            tableMapping.ColumnMappings.Add("PERTIL4", "PERTIL4")
            tableMapping.ColumnMappings.Add("TIL1", "TIL1")
            tableMapping.ColumnMappings.Add("TIL2", "TIL2")
            tableMapping.ColumnMappings.Add("TIL3", "TIL3")
            tableMapping.ColumnMappings.Add("TIL4", "TIL4")
            tableMapping.ColumnMappings.Add("EMAIL", "EMAIL")
            tableMapping.ColumnMappings.Add("ISTOSELIDA", "ISTOSELIDA")
            tableMapping.ColumnMappings.Add("SISTISAS", "SISTISAS")
            tableMapping.ColumnMappings.Add("IMEROMINIAKATAXORISIS", "IMEROMINIAKATAXORISIS")
            tableMapping.ColumnMappings.Add("SIMIOSEIS", "SIMIOSEIS")
            tableMapping.ColumnMappings.Add("REMIND", "REMIND")
            tableMapping.ColumnMappings.Add("REMINDDAYS", "REMINDDAYS")
            tableMapping.ColumnMappings.Add("AFM", "AFM")
            tableMapping.ColumnMappings.Add("ASFAL_DESCRIPTION", "ASFAL_DESCRIPTION")
            tableMapping.ColumnMappings.Add("MITRONIMO", "MITRONIMO")
            tableMapping.ColumnMappings.Add("PROVIDERID", "PROVIDERID")
            tableMapping.ColumnMappings.Add("PROVIDER_NAME", "PROVIDER_NAME")
            tableMapping.ColumnMappings.Add("AMKA", "AMKA")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.F_Database_fdb_ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     ASTHENEIS.ID, ASTHENEIS.ONOMA, ASTHENEIS.EPONIMO, ASTHENEIS.PATRONIMO, ASTHENE"& _ 
                "IS.DIEFTINSI, ASTHENEIS.NOMOSPERIOXI, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      ASTHENEIS.POLI, ASTHENEIS.TK,"& _ 
                " ASTHENEIS.FYLO, ASTHENEIS.EPAGELMA, ASTHENEIS.TAFTOTITA, ASTHENEIS.GENISI, ASTHEN"& _ 
                "EIS.PERTIL1, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      ASTHENEIS.PERTIL2, ASTHENEIS.PERTIL3, ASTHENEIS.PERT"& _ 
                "IL4, ASTHENEIS.TIL1, ASTHENEIS.TIL2, ASTHENEIS.TIL3, ASTHENEIS.TIL4, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                    "& _ 
                "  ASTHENEIS.EMAIL, ASTHENEIS.ISTOSELIDA, ASTHENEIS.SISTISAS, ASTHENEIS.IMEROMINIAKA"& _ 
                "TAXORISIS, ASTHENEIS.SIMIOSEIS, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      ASTHENEIS.REMIND, ASTHENEIS.RE"& _ 
                "MINDDAYS, ASTHENEIS.AFM, ASFALISTIKATAMEIA.DESCRIPTION AS ASFAL_DESCRIPTION, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"   "& _ 
                "                   ASTHENEIS.MITRONIMO, ASTHENEIS.PROVIDERID, PROVIDERS.NAM"& _ 
                "E AS PROVIDER_NAME, ASTHENEIS.AMKA"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         ASTHENEIS LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"      "& _ 
                "                ASFALISTIKATAMEIA ON ASFALISTIKATAMEIA.ID = ASTHENEIS.AS"& _ 
                "FALISTIKOTAMEIOID LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      PRO"& _ 
                "VIDERS ON PROVIDERS.ID = ASTHENEIS.PROVIDERID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As BaseListAstheneis.ASTHENEIS_LISTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As BaseListAstheneis.ASTHENEIS_LISTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As BaseListAstheneis.ASTHENEIS_LISTDataTable = New BaseListAstheneis.ASTHENEIS_LISTDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
