Imports System.IO
Imports MainWrk

''' <summary>
''' The program's start: paths, settings, language, the shared objects, the database (with the
''' options window when it can't be reached), licence, practice, login, background workers, the
''' main window and the startup windows the settings ask for.
''' </summary>
Module modStart
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' An error a window leaves unhandled is shown; Mono's default would end the program.
        AddHandler Application.ThreadException, Sub(s, e) PubObjErr.ShowBadError(e.Exception, "")
        If StartUp() Then Application.Run(PubFrmMain)
    End Sub

    ''' <summary>Everything the start does up to the main window; False when the login is cancelled.</summary>
    Public Function StartUp() As Boolean
        PubAppName = My.Application.Info.Title
        PubCompanyName = My.Application.Info.CompanyName
        PubAppPath = AppDomain.CurrentDomain.BaseDirectory
        PubRootDirectory = New DirectoryInfo(PubAppPath)
        PubUpdateFolderPath = Path.Combine(PubAppPath, "Update")
        PubDatabasePath = Path.Combine(PubAppPath, "Data")
        PubDatabaseLocation = Path.Combine(PubDatabasePath, "MELDERIO.FDB")
        PubPatientImagesPath = Path.Combine(PubAppPath, "Images")
        PubMapsPath = New DirectoryInfo(Path.Combine(PubAppPath, "Maps"))
        PubTmpPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), PubAppName))
        pubEortologioFile = New FileInfo(Path.Combine(PubAppPath, "Eortologio", "Eortologio.xml"))
        Directory.CreateDirectory(pubEortologioFile.DirectoryName)

        PubObjNINI = New Nini.Config.XmlConfigSource(Path.Combine(PubAppPath, "AppConfig.nini.xml"))
        PubObjNINI.SavePath = Path.Combine(PubAppPath, "AppConfig.nini.xml")
        My.Application.ChangeUICulture(PubObjNINI.Configs("Settings").GetString("Locale", "el-GR"))
        rm = New Global.System.Resources.ResourceManager("MeldeRio.Strings", GetType(modStart).Assembly)

        PubObjErr = New GenLib.cErrorHandling
        PubObjFrm = New GenLib.cWinForms(My.Settings)
        PubFormsCollection = New cformsCollection
        PubToothCollection = New cToothCollection
        Eortologio.modPub.PubErr = PubObjErr
        Eortologio.modPub.PubAppPath = pubEortologioFile.Directory.ToString
        Eortologio.modPub.CreateEortologioFileByISOLang(My.Application.UICulture.TwoLetterISOLanguageName)
        PubObjEortes = New Eortologio.cEortesControler
        PubObjEortes.DatabaseFile = Eortologio.modPub.pubEortologioFile

        PubFrmSplash = New frmSplash
        PubFrmSplash.Show()
        Application.DoEvents()

        ' With no database the options window opens on its database tab; Terminate ends the program.
        Do
            Try
                CreateDBConnection()
                Exit Do
            Catch ex As Exception
                PubFrmSplash.Hide()
                PubObjDB = Nothing
                PubFrmEpiloges = New frmEpiloges
                PubFrmEpiloges.LoadDatabaseObjects = False
                PubFrmEpiloges.ShowDialog()
                PubFrmEpiloges = Nothing
            End Try
        Loop

        PubLicense = New GenLib.cProgman
        PubPracticeInfo = New cPracticeInfo(PubObjDB)
        PubPracticeInfo.LoadPracticeInfoData()
        PubFrmSplash.Close()
        If PubPracticeInfo.RolesEnabled Then
            If New frmLogin().ShowDialog() <> DialogResult.OK Then Return False
        Else
            PubActiveUserRole = New cUserRole
        End If

        AsyncServiceProvider = New Btech.Async.AsyncServiceProvider
        If PubObjNINI.Configs("Database").GetBoolean("AutomaticBackup", True) Then AddBackupWorker()
        StartOrStopGoogleSyncWorkers(PubPracticeInfo)

        PubFrmMain = New frmMain
        AddHandler PubFrmMain.Shown, AddressOf frmMain_Shown
        Return True
    End Function

    ''' <summary>The bridges, the appointment timer and the windows the settings open at start.</summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As EventArgs)
        Try
            LoadBridgeButtons()
            PubFrmMain.CheckRandevouTimer.Enabled = True
            With PubObjNINI.Configs("Settings")
                If .GetBoolean("LoadPatientListOnStartup", False) Then LoadListAstheneis(PubFrmMain)
                If .GetBoolean("LoadInvoiceListOnStartup", False) Then LoadInvoiceList(PubFrmMain)
                If .GetBoolean("LoadAppointmentsOnStartup", True) Then LoadAppointments(PubFrmMain, True, Now.Date)
                If .GetBoolean("RecallsCheckAtStartup", False) Then PubFrmMain.EidopoiiseisClick(True)
            End With
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Module
