''' <summary>
''' Holds the application-wide shared state: the resource manager for localized text, paths and
''' folders, a single reference per open form, the database, error and configuration objects, and
''' the current provider, role and patient. The database object is declared WithEvents, so its
''' connection-error event is routed to the handler below, which asks the user whether to retry. The
''' selected-patient property writes to the main form's status bar, so PubFrmMain and rm must be set
''' before it is assigned. Cleanup sets these references back to Nothing and clears rm last.
''' </summary>
Module modPublicVariables
    Public rm As Global.System.Resources.ResourceManager
    Public Const BackupFileName As String = "DBackup.zip"

    'Versions
    Public PubAppName As String
    Public PubCompanyName As String
    Public PubUpdateBETA As String
    Public AsyncServiceProvider As Btech.Async.AsyncServiceProvider


    Public PubAppPath As String 'The application path.
    Public PubPatientImagesPath As String 'The patient image location path
    Public PubDatabaseLocation As String 'The 'Firebird' database location
    Public PubDatabasePath As String 'The database Path
    Public PubTmpPath As System.IO.DirectoryInfo

    Public PubUpdateFolderPath As String

    Public PubRootDirectory As System.IO.DirectoryInfo
    Public pubEortologioFile As System.IO.FileInfo
    Public PubMapsPath As System.IO.DirectoryInfo

    Public PubFrmMain As frmMain
    Public PubFrmSplash As frmSplash
    Public PubFrmAbout As frmAbout
    Public PubFrmUpdater As Updater.frmUpdater
    Public PubFrmAsthenisRandevou As frmAppointments
    Public PubFrmLstOdontotexnites As frmListOdontotexnites
    Public PubFrmLstPromitheftes As frmListPromitheftes
    Public PubFrmLstTreatmentWorks As frmListTreatmentWorks
    Public PubFrmLstAstheneis As frmListAstheneis
    Public PubFrmLstAppointmentLabels As frmListAppointmentLabels
    Public PubfrmListContacts As frmListContacts
    Public PubfrmEsodaEksoda As frmEsodaEksoda
    Public PubFrmLstTreatmentCategories As frmListTreatmentCategories
    Public PubFrmLstAsfalistikaTameia As frmListAsfalistikaTameia
    Public PubFrmUserPermissions As frmUserPermissions
    Public PubFrmListInvoices As frmListInvoices
    Public PubFrmLstFarmaka As frmListFarmaka
    Public PubFrmRecalls As frmRecalls
    Public PubFrmPractice As frmPracticeInfo
    Public PubFrmBackup As frmBackup
    Public PubFrmRestore As frmRestore
    Public PubFrmCompactDB As frmCompactDB
    Public PubFrmSyzytiseisOptions As frmSyzitiseisOptions
    Public PubfrmEortologio As Eortologio.frmEortologio
    Public PubFrmEpiloges As frmEpiloges
    Public PubFrmExport As frmExport
    Public PubFrmImgAndScan As frmImagesScanerAndBrowser
    Public PubFrmReg As Progman.frmTrialRegistration

    Public PubStrConnectionstring As String 'The connection string
    Public WithEvents PubObjDB As DataWrk.cData 'The object that controls the database - WithEvents
    Public PubObjErr As GenLib.cErrorHandling 'The object that holds Errors and handles error messages
    Public PubObjNINI As Nini.Config.XmlConfigSource 'Holds the Nini configuration
    Public PubObjLocaleNINI As Nini.Config.XmlConfigSource 'Holds the configuration settings for the locale.
    Public PubObjFrm As GenLib.cWinForms
    Public PubObjEortes As Eortologio.cEortesControler
    Public PubFormsCollection As cformsCollection
    Public PubToothCollection As MainWrk.cToothCollection
    Public MainSource As MainWrk.modEnums.Source 'The caller ctlAppointments names when it reads its own patient

    ''' <summary>
    ''' Counter starts at 0 and is set back to 0 by Cleanup.
    ''' </summary>
    Public PubTimerErrorCounter As Integer = 0
    Public PubRestoringDatabase As Boolean 'Set to true when restoring the database so that connection errors are silent
    Public PubBackingupDatabase As Boolean 'Set to true when backing up the database so that connection errors are silent?

    ''' <summary>
    ''' Runs whenever the database object raises onConnectionError. Retry is ByRef, so the Yes/No
    ''' answer given here is returned to the code that raised the event.
    ''' </summary>
    Public Sub PubObjDB_onConnectionError([ex] As Exception, sSQL As String, ByRef Retry As Boolean) Handles PubObjDB.onConnectionError
        Dim sMessage As String

        ' Only the "{1}" placeholder, which receives the exception text, is added here. The SQL
        ' text appears only if one of the resource strings contains "{0}".
        sMessage = rm.GetString("CONNECTION_LOST_TO_DATABASE") & vbCrLf & vbCrLf & rm.GetString("SQL_QUERY_CONTENTS") & vbCrLf & vbCrLf & rm.GetString("ERROR_DESCRIPTION") & ": {1}"
        sMessage = String.Format(sMessage, sSQL, [ex].ToString)

        ' The main form's timer is switched off while the modal box is open, so its ticks do not
        ' run during the question. The null checks let this handler work before the main form
        ' exists.
        If PubFrmMain IsNot Nothing Then
            PubFrmMain.CheckRandevouTimer.Enabled = False
        End If
        ' Yes is the default button and maps to Retry = True; No maps to False.
        Retry = (MessageBox.Show(sMessage, rm.GetString("OOPS_ERROR"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes)
        ' The timer is switched back on after either answer. It ends up enabled even if it was off
        ' before the error.
        If PubFrmMain IsNot Nothing Then
            PubFrmMain.CheckRandevouTimer.Enabled = True
        End If

    End Sub

    Public PubLicense As GenLib.cProgman 'The object that holds license information
    Public PubActiveProvider As MainWrk.cProvider 'The object that holds the current user info
    Public PubActiveUserRole As MainWrk.cUserRole

    Public PubPracticeInfo As MainWrk.cPracticeInfo 'The object that holds the current users practice information
    ''' <summary>
    ''' The getter returns the backing field, and the setter also refreshes the main form's
    ''' selected-patient caption.
    ''' </summary>
    Public Property PubEpilegmenosAsthenis() As MainWrk.cAsthenis
        Get
            Return m_PubEpilegmenosAsthenis
        End Get
        Set(ByVal Value As MainWrk.cAsthenis)

            m_PubEpilegmenosAsthenis = Value
            ' A patient is shown as surname, a space, then first name, so Eponimo "A" and Onoma
            ' "B" display "A B". Nothing shows the localized "click here" prompt instead.
            If Value IsNot Nothing Then
                PubFrmMain.BarSelectedPatient.EditValue = m_PubEpilegmenosAsthenis.Eponimo & " " & m_PubEpilegmenosAsthenis.Onoma
            Else
                PubFrmMain.BarSelectedPatient.EditValue = rm.GetString("CLICK_HERE_SELECT_PATIENT")
            End If
        End Set
    End Property

    Private m_PubEpilegmenosAsthenis As MainWrk.cAsthenis
    ''' <summary>
    ''' Cleans the contents of the public variables
    ''' </summary>
    Public Sub Cleanup()

        PubTimerErrorCounter = 0
        PubAppName = Nothing
        PubAppPath = Nothing
        PubPatientImagesPath = Nothing
        PubDatabaseLocation = Nothing
        PubDatabasePath = Nothing
        PubTmpPath = Nothing
        PubUpdateFolderPath = Nothing
        PubRootDirectory = Nothing
        PubActiveUserRole = Nothing
        pubEortologioFile = Nothing
        PubMapsPath = Nothing


        PubFrmMain = Nothing
        PubFrmSplash = Nothing
        PubFrmAbout = Nothing
        PubFrmUpdater = Nothing
        PubFrmAsthenisRandevou = Nothing
        PubFrmLstOdontotexnites = Nothing
        PubFrmLstPromitheftes = Nothing
        PubFrmLstTreatmentWorks = Nothing
        PubFrmLstAstheneis = Nothing
        PubFrmLstAsfalistikaTameia = Nothing
        PubFrmLstFarmaka = Nothing
        PubFrmRecalls = Nothing
        PubFrmPractice = Nothing
        PubFrmBackup = Nothing
        PubFrmRestore = Nothing
        PubFrmCompactDB = Nothing
        PubFrmSyzytiseisOptions = Nothing
        PubFrmReg = Nothing
        PubfrmEortologio = Nothing
        PubFrmEpiloges = Nothing

        PubStrConnectionstring = Nothing
        ' Setting a WithEvents field to Nothing detaches PubObjDB_onConnectionError from the old
        ' database object.
        PubObjDB = Nothing
        PubObjErr = Nothing
        PubObjNINI = Nothing
        PubObjLocaleNINI = Nothing
        PubObjFrm = Nothing
        PubObjEortes = Nothing
        PubFormsCollection = Nothing
        PubToothCollection = Nothing

        ' The backing field is cleared directly rather than through the property, because the
        ' setter would dereference PubFrmMain, which is already Nothing at this point.
        m_PubEpilegmenosAsthenis = Nothing
        ' rm is cleared last. After this, the connection-error handler and the patient setter
        ' would fail on rm.GetString until rm is assigned again.
        rm = Nothing
    End Sub

   
End Module
