Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Folder last chosen for a backup (frmBackup).
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupRestorePath() As String
            Get
                Return CType(Me("BackupRestorePath"),String)
            End Get
            Set
                Me("BackupRestorePath") = value
            End Set
        End Property

        ''' <summary>
        ''' Layout XML of the main window's menus and toolbars, saved at exit.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property frmMainBarManager() As String
            Get
                Return CType(Me("frmMainBarManager"),String)
            End Get
            Set
                Me("frmMainBarManager") = value
            End Set
        End Property

        ''' <summary>
        ''' Layout XML of the main window's dock panels, saved at exit.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property frmMainDockManager() As String
            Get
                Return CType(Me("frmMainDockManager"),String)
            End Get
            Set
                Me("frmMainDockManager") = value
            End Set
        End Property

        ''' <summary>
        ''' The treatment log and treatment plan reports cover the whole history.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property frmReportAsthenisLogTreatΧoptPliri() As Boolean
            Get
                Return CType(Me("frmReportAsthenisLogTreatΧoptPliri"),Boolean)
            End Get
            Set
                Me("frmReportAsthenisLogTreatΧoptPliri") = value
            End Set
        End Property

        ''' <summary>
        ''' The treatment log and treatment plan reports cover a period.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property frmReportAsthenisLogTreatXoptPeriod() As Boolean
            Get
                Return CType(Me("frmReportAsthenisLogTreatXoptPeriod"),Boolean)
            End Get
            Set
                Me("frmReportAsthenisLogTreatXoptPeriod") = value
            End Set
        End Property

        ''' <summary>
        ''' The services-per-doctor report covers the whole history.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property frmReportErgasiesAnaIatro_rdPliri() As Boolean
            Get
                Return CType(Me("frmReportErgasiesAnaIatro_rdPliri"),Boolean)
            End Get
            Set
                Me("frmReportErgasiesAnaIatro_rdPliri") = value
            End Set
        End Property

        ''' <summary>
        ''' The services-per-doctor report covers a period.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property frmReportErgasiesAnaIatro_rdPeriodos() As Boolean
            Get
                Return CType(Me("frmReportErgasiesAnaIatro_rdPeriodos"),Boolean)
            End Get
            Set
                Me("frmReportErgasiesAnaIatro_rdPeriodos") = value
            End Set
        End Property

        ''' <summary>
        ''' The insurance funds totals report covers the whole history (read).
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property frmReportListAsthenwnLogariasmoiXPliri() As Boolean
            Get
                Return CType(Me("frmReportListAsthenwnLogariasmoiXPliri"),Boolean)
            End Get
            Set
                Me("frmReportListAsthenwnLogariasmoiXPliri") = value
            End Set
        End Property

        ''' <summary>
        ''' The insurance funds totals report covers a period (read).
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property frmReportListAsthenwnLogariasmoiXPeriod() As Boolean
            Get
                Return CType(Me("frmReportListAsthenwnLogariasmoiXPeriod"),Boolean)
            End Get
            Set
                Me("frmReportListAsthenwnLogariasmoiXPeriod") = value
            End Set
        End Property

        ''' <summary>
        ''' Whole-history choice written by the insurance funds totals report.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property frmReportListAsthenwnRandevouGroupXPliri() As Boolean
            Get
                Return CType(Me("frmReportListAsthenwnRandevouGroupXPliri"),Boolean)
            End Get
            Set
                Me("frmReportListAsthenwnRandevouGroupXPliri") = value
            End Set
        End Property

        ''' <summary>
        ''' Period choice written by the insurance funds totals report.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property frmReportListAsthenwnRandevouGroupXPeriod() As Boolean
            Get
                Return CType(Me("frmReportListAsthenwnRandevouGroupXPeriod"),Boolean)
            End Get
            Set
                Me("frmReportListAsthenwnRandevouGroupXPeriod") = value
            End Set
        End Property

        ''' <summary>
        ''' Splitter position between the date navigator and the resources; -1 keeps the designer's.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property Scheduler_SplitContainerDateNavAndRes_SplitterPosition() As Integer
            Get
                Return CType(Me("Scheduler_SplitContainerDateNavAndRes_SplitterPosition"),Integer)
            End Get
            Set
                Me("Scheduler_SplitContainerDateNavAndRes_SplitterPosition") = value
            End Set
        End Property

        ''' <summary>
        ''' The date navigator and resources panel is collapsed.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Scheduler_SplitContainerDateNavAndRes_Collapsed() As Boolean
            Get
                Return CType(Me("Scheduler_SplitContainerDateNavAndRes_Collapsed"),Boolean)
            End Get
            Set
                Me("Scheduler_SplitContainerDateNavAndRes_Collapsed") = value
            End Set
        End Property

        ''' <summary>
        ''' Splitter position beside the scheduler; -1 keeps the designer's.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property Scheduler_SplitContainerScheduler_SplitterPosition() As Integer
            Get
                Return CType(Me("Scheduler_SplitContainerScheduler_SplitterPosition"),Integer)
            End Get
            Set
                Me("Scheduler_SplitContainerScheduler_SplitterPosition") = value
            End Set
        End Property

        ''' <summary>
        ''' The panel beside the scheduler is collapsed.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Scheduler_SplitContainerScheduler_Collapsed() As Boolean
            Get
                Return CType(Me("Scheduler_SplitContainerScheduler_Collapsed"),Boolean)
            End Get
            Set
                Me("Scheduler_SplitContainerScheduler_Collapsed") = value
            End Set
        End Property

        ''' <summary>
        ''' Connection string of the patient list adapter (BaseListAstheneis).
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("User=SYSDBA;Password=masterkey;Database=/var/lib/firebird/3.0/data/MELDERIO.FDB;DataSource=127.0.0.1;Port=3050;Dialect=3;Charset=UTF8")>  _
        Public ReadOnly Property F_Database_fdb_ConnectionString() As String
            Get
                Return CType(Me("F_Database_fdb_ConnectionString"),String)
            End Get
        End Property

        ''' <summary>
        ''' Address of the chat service; here the stand-in of stubs/Services.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/ChatWS.asmx")>  _
        Public ReadOnly Property MeldeRio_Local_ChatWS_ChatWS() As String
            Get
                Return CType(Me("MeldeRio_Local_ChatWS_ChatWS"),String)
            End Get
        End Property

        ''' <summary>
        ''' Address of the chat service; here the stand-in of stubs/Services.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/ChatWS.asmx")>  _
        Public ReadOnly Property MeldeRio_renneRix_com_Chat_ChatWS() As String
            Get
                Return CType(Me("MeldeRio_renneRix_com_Chat_ChatWS"),String)
            End Get
        End Property

        ''' <summary>
        ''' Address of the subscriptions service; here the stand-in of stubs/Services.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/SubscriptionsWS.asmx")>  _
        Public ReadOnly Property MeldeRio_Local_SubscriptionWS_Subscriptions() As String
            Get
                Return CType(Me("MeldeRio_Local_SubscriptionWS_Subscriptions"),String)
            End Get
        End Property

        ''' <summary>
        ''' Address of the subscriptions service; here the stand-in of stubs/Services.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/SubscriptionsWS.asmx")>  _
        Public ReadOnly Property MeldeRio_rennerix_com_Subscriptions_SubscriptionsWS() As String
            Get
                Return CType(Me("MeldeRio_rennerix_com_Subscriptions_SubscriptionsWS"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.MeldeRio.My.MySettings
            Get
                Return Global.MeldeRio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
