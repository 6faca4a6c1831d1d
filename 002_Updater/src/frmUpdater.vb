Imports GenLib
Imports Network
Imports System.Threading
Imports System.IO
Imports System.Web.Services.Protocols

Partial Public Class frmUpdater
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Host callback that receives every lifecycle signal as a frmUpdaterEvents value: load, close,
    ''' beta label, update not available and serial activation. It is invoked without a null check,
    ''' so it must be assigned before the form loads or a check result arrives.
    ''' </summary>
    Public frmUpdaterEventsDel As frmUpdaterEventsDelegate

    ''' <summary>
    ''' Signature used to run CheckNewVersionDlg on a thread-pool thread through BeginInvoke.
    ''' </summary>
    Private Delegate Sub CheckNewVersionDelegate(ByVal ProductName As String, ByVal ProductVersion As String, ByVal blnBetaOnly As Boolean)
    ''' <summary>
    ''' Signature used to hand either the server reply or the caught exception back to the UI thread
    ''' through Invoke.
    ''' </summary>
    Private Delegate Sub CheckNewVersionResponseDelegate(ByVal ReturnArray() As String, ByVal ex As Exception)

    Public Delegate Sub frmUpdaterEventsDelegate(ByVal frmUpdater As frmUpdater, ByVal frmEvent As Integer)

    ''' <summary>
    ''' Holds the version the server reports for the available update, and it is overwritten when a
    ''' reply arrives. Together with strProductName it forms strNewVersionDirectoryName.
    ''' </summary>
    Public oProductVersion As New Version
    Public strProductName As String
    Public strDownloadFileName As String
    Public strDownloadAddress As String
    Public strUpdateDirectoryPath As String
    ''' <summary>
    ''' Only strAppPath, strUpdateDirectoryPath and oRootDirectory must be set by the caller; the
    ''' download, name and version fields are filled from the server reply.
    ''' </summary>
    Public strRootPath As String
    Public strNewVersionPath As String
    Public strNewVersionDirectoryName As String
    ''' <summary>
    ''' Parent folder of the version directories: the installer's destination and Start.xms are both
    ''' placed directly under it.
    ''' </summary>
    Public oRootDirectory As IO.DirectoryInfo
    ''' <summary>
    ''' Current install folder, the source of the settings files and Data folder carried into the
    ''' new version.
    ''' </summary>
    Public strAppPath As String
    ''' <summary>
    ''' Parsed from the server reply and later passed to the installer and written to Start.xms, so
    ''' an update must be checked before it is unzipped.
    ''' </summary>
    Private oNewVersion As Version

    Dim DlTime As Date
    Dim LastPos As Integer
    ''' <summary>
    ''' Downloaded byte count at the previous speed tick; starting at 0 makes the first tick measure
    ''' from the beginning of the file.
    ''' </summary>
    Dim BytesGet As Integer = 0

    Public SubsDateStart As Date
    Public SubsDateEnd As Date
    Public SubsSerial As String
    ''' <summary>
    ''' When True the form is never shown and no message boxes appear: results reach the host only
    ''' through frmUpdaterEventsDel and the form disposes itself.
    ''' </summary>
    Public DisplayAlertOnly As Boolean

    ''' <summary>
    ''' Read only when the server reports an unknown serial, to choose between the trial message and
    ''' the warning.
    ''' </summary>
    Public PubLicense As cProgman

    Public Property AppName As String

    ''' <summary>
    ''' Installer process started after unzipping; it is kept so FormClosed can kill it if it is
    ''' still running.
    ''' </summary>
    Private AdminProcess As New Process
    Private blnAdminStarted As Boolean
    Private objErr As New cErrorHandling

    ''' <summary>
    ''' Declared WithEvents so the Downloader_* handlers attach, and they re-attach automatically
    ''' when a new instance is assigned after an error.
    ''' </summary>
    Private WithEvents Downloader As New Network.cDownloader

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stops any transfer and detaches the form from the downloader before telling the host, so no
    ''' further download events target the closing form.
    ''' </summary>
    Private Sub frmUpdater_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Downloader.Abort = True
        Downloader.SyncObject = Nothing
        Downloader = Nothing
        frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.FormClosed)
    End Sub

    ''' <summary>
    ''' Draws a text spinner while the check runs, cycling | / - \ and back to |. An empty label
    ''' starts the cycle, and any other text leaves the label unchanged.
    ''' </summary>
    Private Sub tmrAnimation_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAnimation.Tick

        Select Case lblAnimation.Text

            Case ""
                lblAnimation.Text = "|"

            Case "|"
                lblAnimation.Text = "/"

            Case "/"
                lblAnimation.Text = "-"

            Case "-"
                lblAnimation.Text = "\"

            Case "\"
                lblAnimation.Text = "|"

        End Select

    End Sub

    ''' <summary>
    ''' The installer is killed only if it was actually started and has not exited; errors are shown
    ''' instead of being thrown from the close handler.
    ''' </summary>
    Private Sub frmUpdater_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If blnAdminStarted AndAlso Not AdminProcess.HasExited Then
                AdminProcess.Kill()
            End If
        Catch ex As Exception
            objErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Signals the host first, so it can adjust the form before it is displayed.
    ''' </summary>
    Private Sub frmUpdater_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.Load)

    End Sub

    ''' <summary>
    ''' Entry point of the check. It starts CheckNewVersionDlg on a pool thread and returns at once;
    ''' the answer arrives later in CheckNewVersionResponseDlg on the UI thread. The wait cursor
    ''' covers only this short call.
    ''' </summary>
    Public Sub CheckNewVersion(ByVal ProductName As String, ByVal ProductVersion As String, ByVal mblnBetaOnly As Boolean)

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The answer comes back through Invoke, which needs the handle even when the form never shows (DisplayAlertOnly).
            If Not IsHandleCreated Then CreateHandle()
            Dim TempDelegate As New CheckNewVersionDelegate(AddressOf CheckNewVersionDlg)

            ' No callback or EndInvoke is used; every exception in the worker is caught there and
            ' forwarded, so nothing is left for EndInvoke to collect.
            TempDelegate.BeginInvoke(ProductName, ProductVersion, mblnBetaOnly, Nothing, Nothing)
        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the pool thread: it packs the request into a string array indexed by PubVarsUpdater
    ''' constants, calls the web service and marshals the reply or the error to the UI thread.
    ''' </summary>
    Public Sub CheckNewVersionDlg(ByVal ProductName As String, ByVal ProductVersion As String, ByVal blnBetaOnly As Boolean)

        Try
            Cursor.Current = Cursors.WaitCursor

            Dim mm As New renneRix_com_Updater.UpdaterWS
            ' The VB bound is the upper index, so the array holds ARRAY_LENGTH + 1 slots; it is
            ' replaced by the array the service returns.
            Dim sreturn(PubVarsUpdater.ARRAY_LENGTH) As String
            mm.Credentials = System.Net.CredentialCache.DefaultCredentials
            ' The proxy timeout is in milliseconds, so the call gives up after 20 seconds and the
            ' WebException goes through the error path.
            mm.Timeout = 20000
            Dim sParam(PubVarsUpdater.ARRAY_LENGTH) As String
            sParam(PubVarsUpdater.PRODUCT_NAME) = ProductName
            sParam(PubVarsUpdater.PRODUCT_VERSION) = ProductVersion
            sParam(PubVarsUpdater.BETA_ONLY) = blnBetaOnly.ToString
            sParam(PubVarsUpdater.SUBSC_SERIAL) = SubsSerial
            ' Dates are sent as whole OLE Automation day numbers; CInt rounds the time of day
            ' away, so 06:00 (.25) stays on the same day while 18:00 (.75) becomes the next day.
            sParam(PubVarsUpdater.SUBSC_DATE_START) = CInt(SubsDateStart.ToOADate).ToString
            sParam(PubVarsUpdater.SUBSC_DATE_END) = CInt(SubsDateEnd.ToOADate).ToString

            sreturn = mm.CheckUpdateV2(sParam)

            Dim TempDele2 As New CheckNewVersionResponseDelegate(AddressOf CheckNewVersionResponseDlg)
            ' Invoke blocks this worker until the UI handler returns, including any message box it
            ' shows.
            Me.Invoke(TempDele2, New Object() {sreturn, Nothing})

        Catch ex As Exception

            Dim TempDele2 As New CheckNewVersionResponseDelegate(AddressOf CheckNewVersionResponseDlg)

            ' If the form's handle is gone the exception is dropped and the host receives no event
            ' at all.
            If Me.IsHandleCreated Then
                Me.Invoke(TempDele2, New Object() {Nothing, ex})
            End If

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' UI-thread handler: it stops the spinner, then chooses among no update, update found, and
    ''' error, with silent and interactive variants of each.
    ''' </summary>
    Private Sub CheckNewVersionResponseDlg(ByVal ReturnArray() As String, ByVal ex As Exception)

        Try
            Cursor.Current = Cursors.WaitCursor

            tmrAnimation.Enabled = False
            lblAnimation.Text = ""

            ' Rethrowing a forwarded error lets the typed Catch clauses below treat worker
            ' failures like local ones.
            If ex IsNot Nothing Then
                Throw ex
            End If

            ' A blank product name in the reply means the server has nothing newer.
            If ReturnArray(PubVarsUpdater.PRODUCT_NAME).Trim = "" Then

                If DisplayAlertOnly Then
                    frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.FormClosed)
                    Me.Dispose()
                Else
                    Dim strCaption As String = strProductName
                    Dim strMessage As String = rm.GetString("NO_NEW_VERSION")
                    lblAnimation.Text = ""
                    lblCheckUpdate.Text = strMessage
                    lblPleaseWait.Text = ""
                    MessageBox.Show(strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Me.Close()
                End If

            Else

                ' In silent mode an available update is signalled as ShowLblBETA followed by
                ' FormClosed, while no update gives FormClosed alone; the host tells them apart by
                ' that first event.
                If DisplayAlertOnly Then
                    frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.ShowLblBETA)
                    frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.FormClosed)
                    Me.Dispose()
                Else
                    lblCheckUpdate.Text = rm.GetString("NEW_VERSION")
                    btnCancel.Text = rm.GetString("CLOSE")
                    Me.txtNotes.Enabled = True
                    Me.txtFileSize.Enabled = True
                    Me.txtNewVersion.Enabled = True
                    Me.lblFileSize.Enabled = True
                    Me.lblNewVersion.Enabled = True
                    Me.lblNotes.Enabled = True

                    lblPleaseWait.Text = ""

                    ' The Version constructor throws on a malformed string, which lands in the
                    ' general Catch and closes the form.
                    oNewVersion = New Version(ReturnArray(PubVarsUpdater.PRODUCT_VERSION))

                    txtNewVersion.Text = "MeldeRio v" & oNewVersion.ToString
                    txtFileSize.Text = ReturnArray(PubVarsUpdater.UPDATE_FILESIZE) & " KB"
                    ' Server notes use bare LF; converting to CRLF makes the multiline textbox
                    ' break lines.
                    txtNotes.Text = ReturnArray(PubVarsUpdater.UPDATE_NOTES).Replace(vbLf, vbNewLine)

                    ' The serial message is informational only; the later checks still decide
                    ' whether the Update button appears.
                    If ReturnArray(PubVarsUpdater.SERVICE_MSG) = PubVarsUpdater.MSG_SERIAL_NOT_FOUND Then
                        If PubLicense.isTrial Then
                            MessageBox.Show(rm.GetString("UPDATE_NOT_IN_TRIAL"), AppName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Else
                            MessageBox.Show(rm.GetString("SERIAL_NOT_FOUND"), AppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If

                    ' No download path means no download is offered and the form stays open with
                    ' the notes. SerialActivate closes the form, and only the remaining case shows
                    ' the Update button.
                    If String.IsNullOrEmpty(ReturnArray(PubVarsUpdater.UPDATE_PATH)) Then
                        frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.UpdateNotAvail)
                    ElseIf ReturnArray(PubVarsUpdater.SERVICE_MSG) = PubVarsUpdater.MSG_SERIAL_ACTIVATE Then
                        frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.SerialActivate)
                        Me.Close()
                    Else
                        btnUpdate.Visible = True
                    End If

                    strProductName = ReturnArray(PubVarsUpdater.PRODUCT_NAME)
                    oProductVersion = New Version(ReturnArray(PubVarsUpdater.PRODUCT_VERSION))
                    strDownloadFileName = ReturnArray(PubVarsUpdater.UPDATE_FILENAME)
                    ' Path and file name are joined with no separator, so UPDATE_PATH must end
                    ' with one: "dl/" and "app.zip" give "dl/app.zip".
                    strDownloadAddress = ReturnArray(PubVarsUpdater.UPDATE_PATH) & ReturnArray(PubVarsUpdater.UPDATE_FILENAME)
                    strNewVersionDirectoryName = strProductName & "_v" & oProductVersion.ToString
                End If

            End If


        Catch exc As System.Net.WebException When Not DisplayAlertOnly

            ' The When filters make silent mode skip these clauses and reach the general Catch,
            ' which closes without any dialog. The text is cut to 1000 characters to keep the box
            ' readable.
            Dim webExceptStr As String
            If exc.ToString.Length > 1000 Then
                webExceptStr = exc.ToString.Substring(0, 1000)
            Else
                webExceptStr = exc.ToString
            End If

            MessageBox.Show(rm.GetString("CHECK_CANNOT_COMPLETE") & vbCrLf & _
                            rm.GetString("PLEASE_CHECK_FOR_ACTIVE_CONNECTION") & vbCrLf & vbCrLf & _
                            webExceptStr, rm.GetString("CANNOT_CHECK"), MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Me.Close()

        Catch soapExc As SoapException When Not DisplayAlertOnly
            MessageBox.Show(rm.GetString("CHECK_CANNOT_COMPLETE") & vbCrLf & soapExc.Message & " (SOAPException)", rm.GetString("CANNOT_CHECK"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()

        Catch sHeaderExc As SoapHeaderException When Not DisplayAlertOnly
            MessageBox.Show(rm.GetString("CHECK_CANNOT_COMPLETE") & vbCrLf & sHeaderExc.Message & " (SOAPHeaderException)", rm.GetString("CANNOT_CHECK"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()

        Catch exc2 As Exception

            ' Silent mode ends every failure, including the web and SOAP ones filtered above, the
            ' same way as no update.
            If DisplayAlertOnly Then
                frmUpdaterEventsDel.Invoke(Me, frmUpdaterEvents.FormClosed)
                Me.Dispose()
                Exit Sub
            End If

            ' This local instance shadows the field of the same name.
            Dim objErr As New cErrorHandling
            objErr.ShowBadError(exc2, rm.GetString("CHECK_CANNOT_COMPLETE"), rm.GetString("CANNOT_CHECK"))
            Me.Close()
            Exit Sub
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Disabling prevents a second concurrent download; only DownloadError enables the button
    ''' again.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        btnUpdate.Enabled = False
        GetUpdate()

    End Sub

    ''' <summary>
    ''' Prepares the progress UI, makes sure the update folder exists, resets the downloader and
    ''' starts the transfer. The form is given as SyncObject, which the close handler clears.
    ''' </summary>
    Private Sub GetUpdate()
        Label6.Enabled = True
        Label7.Enabled = True
        Label8.Enabled = True
        lblReiceived.Text = rm.GetString("CONNECTING")
        btnCancel.Text = rm.GetString("CANCEL")
        ProgressBar1.Value = 0
        If My.Computer.FileSystem.FileExists(strUpdateDirectoryPath) = False Then
            My.Computer.FileSystem.CreateDirectory(strUpdateDirectoryPath)
        End If

        Downloader.ResetAll()
        Downloader.Buffersize = 8192

        Downloader.RemoteFile = strDownloadAddress
        ' The same path is later opened as the zip source in UnzipUpdate.
        Downloader.LocalFile = strUpdateDirectoryPath & "\" & strDownloadFileName

        ' Removes a leftover file from an earlier attempt so the download starts fresh.
        If File.Exists(Downloader.LocalFile) Then File.Delete(Downloader.LocalFile)

        Downloader.SyncObject = Me
        Downloader.DownloadToFile()
    End Sub

    ''' <summary>
    ''' Extracts the package into the update folder, copies user files from the current install into
    ''' it, then runs the packaged UpdateInstaller to move it under the root. Only if the installer
    ''' exits with 0 is Start.xms marked so the next start uses the new version.
    ''' </summary>
    Private Sub UnzipUpdate()

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Final location: a sibling of the other version folders under the root directory.
            strNewVersionPath = My.Computer.FileSystem.CombinePath(oRootDirectory.FullName, strNewVersionDirectoryName)

            Dim NewVersDirName As String
            NewVersDirName = My.Computer.FileSystem.CombinePath(strUpdateDirectoryPath, strNewVersionDirectoryName)
            With CdUnZipNET1
                .ZIPFile = strUpdateDirectoryPath & "\" & strDownloadFileName
                ' Quotes keep a destination containing spaces as one argument for the unzip
                ' component.
                .Destination = """" & NewVersDirName & """"
                .OverwriteFlag = True
                .RecurseFlag = True
                .Filespec = "*.*"
                .MajorStatusFlag = True
                ' This enables UnZipMessageCallback, which answers overwrite prompts
                ' automatically.
                .MessageCallbackFlag = True

                lblCheckUpdate.Text = rm.GetString("DECOMPRESSING_STARTED")

                ' Start processing
                tmrSpeed.Enabled = False
                lblSpeed.Text = ""
                ProgressBar1.Value = 0
                ' The bar switches from a byte range to a 0–100 percent range for the unzip status
                ' events.
                ProgressBar1.Maximum = 100

                ' Transfer all the above property settings to the DLL
                .ActionDZ = CDUnZipNET.DUZACTION.DUZ_AZ_Run_unzip
                ' Check for any problems
                If .ErrorCode <> CDUnZipNET.UNZIPRESPONSE.RR_OK Then
                    ' Unzip failures stop here, before any copy or installer run, and the
                    ' temporary folder is left in place.
                    MessageBox.Show(rm.GetString("CANNOT_DECOMPRESS") & vbCrLf & rm.GetString("ERROR_CODE") & CType(.ErrorCode, Integer), strProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' Overwrite is True so the current install's copies of these three files replace
                ' any packed in the update.
                File.Copy(strAppPath & "\" & "AppConfig.nini.xml", NewVersDirName & "\" & "AppConfig.nini.xml", True)
                File.Copy(strAppPath & "\" & "AppLog.xml", NewVersDirName & "\" & "AppLog.xml", True)
                File.Copy(strAppPath & "\" & "Progman.pak", NewVersDirName & "\" & "Progman.pak", True)
                ' Merges the current Data folder into the extracted tree, overwriting files with
                ' the same name.
                My.Computer.FileSystem.CopyDirectory(strAppPath & "\" & "Data\", NewVersDirName & "\" & "Data\", True)
                Dim admDirName As String
                admDirName = My.Computer.FileSystem.CombinePath(NewVersDirName, "UpdateInstaller")

                With AdminProcess
                    .StartInfo.FileName = My.Computer.FileSystem.CombinePath(admDirName, "UpdateInstaller.exe")
                    .StartInfo.UseShellExecute = True
                    ' Major version above 5 means Windows Vista or later, where the runas verb
                    ' asks UAC for elevation; this needs UseShellExecute set to True.
                    If Environment.OSVersion.Version.Major > 5 Then ' runas only for Vista
                        .StartInfo.Verb = "runas"
                    End If
                    .StartInfo.ErrorDialog = True
                    ' If the start fails, Windows shows its error dialog owned by this form.
                    .StartInfo.ErrorDialogParentHandle = Handle
                    Dim strCmd As String = "/lang {0} /showerrors true /sourcepath ""{1}"" /destinationpath ""{2}"" /newversion ""{3}"" /assemblyname ""{4}.exe"""
                    ' The installer receives the UI culture, the extracted source folder, the
                    ' destination under the root, the new version and the executable name built
                    ' from AppName.
                    Dim args As String = String.Format(strCmd, Thread.CurrentThread.CurrentUICulture.Name, NewVersDirName, strNewVersionPath, _
                                                       oNewVersion.ToString, AppName)

                    .StartInfo.Arguments = args

                    ' Recording the start lets FormClosed kill the installer if the form closes
                    ' first.
                    blnAdminStarted = .Start()

                    ' Pumps messages in 10 ms slices so the form keeps repainting while the
                    ' installer runs.
                    Do
                        Application.DoEvents()
                    Loop Until .WaitForExit(10)

                End With

                ' The temporary folder is removed whatever the installer's result.
                If My.Computer.FileSystem.DirectoryExists(strUpdateDirectoryPath) Then
                    My.Computer.FileSystem.DeleteDirectory(strUpdateDirectoryPath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If

                ' Only a zero exit code switches Start.xms and shows the success message; other
                ' codes end silently.
                If AdminProcess.ExitCode = 0 Then
                    ChangeStartXML()
                    lblCheckUpdate.Text = rm.GetString("UPDATE_RECIEVED")
                    MessageBox.Show(Me, rm.GetString("UPDATE_RECIEVED") & vbCrLf & String.Format(rm.GetString("UPDATE_WILL_COMPLETE_NEXT_START"), strProductName), _
                                    strProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(rm.GetString("ERROR_IN_DECOMPRESSION_OR_COPY") & vbCrLf & rm.GetString("ERROR") & " :" & ex.ToString, strProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Writes four values under Update/NewVersion in Start.xms in the root: folder name, executable
    ''' name, a True flag and the version string.
    ''' </summary>
    Private Sub ChangeStartXML()
        Dim cFP As New cFilesAndPaths
        Dim cINI As New cINI_XML(oRootDirectory.FullName & "\" & "Start.xms")
        cINI.WriteSetting("Update", "NewVersion", "EXEPath", strNewVersionDirectoryName)
        cINI.WriteSetting("Update", "NewVersion", "EXEFilename", AppName & ".exe")
        cINI.WriteSetting("Update", "NewVersion", "Flag", "True")
        cINI.WriteSetting("Update", "NewVersion", "Version", oNewVersion.ToString)
    End Sub

    Private Sub CdUnZipNET1_UnZipMessageCallback(ByVal MsgID As CDUnZipNET.MSGID, ByVal mbType As UInteger, ByVal p1 As Integer, ByVal p2 As Integer, ByRef lpsz1 As String, ByRef lpsz2 As String, ByRef rc As Integer) Handles CdUnZipNET1.UnZipMessageCallback
        ' Answering every unzip message with OK lets overwrites proceed with no prompt.
        rc = MSGRESPONSE.idOk ' to force automatic overwrite of existing files
    End Sub

    Private Sub DownloadInfoCalc()
        ' The integer division truncates before rounding, so 1,536,000 bytes shows as 1500 KB. The
        ' percentage comes from the bar: 750 of 1500 gives 50.
        lblReiceived.Text = String.Format(rm.GetString("PROGRESS"), (Decimal.Round(Downloader.FilePosition \ 1024, 0).ToString + " KB"), _
                                          (Decimal.Round(Downloader.FileLength \ 1024, 0).ToString + " KB"), CInt((ProgressBar1.Value / ProgressBar1.Maximum) * 100).ToString)
    End Sub

    ''' <summary>
    ''' The unzip and installer run synchronously inside this handler, so the button reads Close
    ''' only after the installer has exited.
    ''' </summary>
    Private Sub Downloader_DownloadComplete() Handles Downloader.DownloadComplete

        ProgressBar1.Value = ProgressBar1.Maximum
        UnzipUpdate()

        btnCancel.Text = rm.GetString("CLOSE")
        tmrSpeed.Enabled = False

    End Sub

    Private Sub Downloader_DownloadStarted() Handles Downloader.DownloadStarted

        ProgressBar1.Minimum = 0
        ' The bar's range is the file length in bytes, so Value can take FilePosition directly.
        ProgressBar1.Maximum = Downloader.FileLength
        ProgressBar1.Value = Downloader.FilePosition
        tmrSpeed.Enabled = True
    End Sub

    ''' <summary>
    ''' The event arguments go unused; position is read from the downloader itself.
    ''' </summary>
    Private Sub Downloader_DownloadProgress(ByVal iByteCount As Integer, ByVal iPosition As Integer, ByVal iLength As Integer) Handles Downloader.DownloadProgress

        ProgressBar1.Value = Downloader.FilePosition
        DownloadInfoCalc()
        DlTime = Now
        LastPos = Downloader.FilePosition

    End Sub

    ''' <summary>
    ''' A download error re-enables Update and swaps in a fresh downloader. The next GetUpdate
    ''' resets it and sets its SyncObject again.
    ''' </summary>
    Private Sub Downloader_DownloadError(ByVal ex As System.Exception) Handles Downloader.DownloadError
        btnUpdate.Enabled = True
        lblReiceived.Text = ""
        lblSpeed.Text = ""
        btnCancel.Text = rm.GetString("CLOSE")
        MessageBox.Show(ex.Message.ToString, rm.GetString("ERROR_DOWNLOADING"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        tmrSpeed.Enabled = False
        Downloader = Nothing
        Downloader = New cDownloader()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' The download is paused while the confirmation is open: Yes aborts and closes the form,
        ' and No resumes the transfer.
        If Downloader.Active Then
            Downloader.Pause = True
            If MessageBox.Show(rm.GetString("SURE_CANCEL_UPDATE"), _
                               rm.GetString("CANCEL_UPDATE"), _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Downloader.Abort = True
                Me.Close()
            Else
                Downloader.Pause = False
            End If
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Resets the progress display after an abort.
    ''' </summary>
    Private Sub Downloader_DownloadAborted() Handles Downloader.DownloadAborted
        lblReiceived.Text = rm.GetString("CANCELED")
        lblSpeed.Text = ""
        ProgressBar1.Value = 0
        tmrSpeed.Enabled = False
    End Sub

    ''' <summary>
    ''' Speed is the number of bytes gained since the last tick, scaled to a second. With a 1000 ms
    ''' interval and a gain of 102,400 bytes, speed is 102,400 B/s (100 KB/Sec); with 921,600 bytes
    ''' left the estimate is 9 seconds.
    ''' </summary>
    Private Sub tmrSpeed_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSpeed.Tick

        Dim cDateFunc As New cDateFuncs
        Dim sStr As String = ""
        ' With no new bytes since the last tick the label shows 0 KB/Sec and no time estimate is
        ' computed.
        If BytesGet < Downloader.FilePosition Then
            Dim speed As Integer = ((Downloader.FilePosition - BytesGet) / tmrSpeed.Interval) * 1000
            BytesGet = Downloader.FilePosition

            ' The integer division truncates the remaining time to whole seconds.
            Dim tValue As Decimal = Decimal.Round((Downloader.FileLength - Downloader.FilePosition) \ speed, 0)

            ' Indices 1 to 4 of the result are read below as seconds, minutes, hours and days.
            Dim DynArr() As Integer = cDateFunc.GetDaysHrMinSecMill(CLng(tValue * 1000))

            Dim nDays As String
            Dim nHours As String
            Dim nMinutes As String

            ' The singular word is used for counts of 0 and 1.
            If DynArr(2) > 1 Then
                nMinutes = rm.GetString("MINUTES")
            Else
                nMinutes = rm.GetString("MINUTE")
            End If

            If DynArr(3) > 1 Then
                nHours = rm.GetString("HOURS")
            Else
                nHours = rm.GetString("HOUR")
            End If

            If DynArr(4) > 1 Then
                nDays = rm.GetString("DAYS")
            Else
                nDays = rm.GetString("DAY")
            End If

            ' Only the three largest nonzero units are shown; under one second sStr stays empty.
            If DynArr(4) > 0 Then
                sStr = DynArr(4).ToString & " " & nDays & " " & DynArr(3).ToString & " " & nHours & rm.GetString("AND_1") & DynArr(2).ToString & " " & nMinutes
            ElseIf DynArr(4) = 0 And DynArr(3) > 0 Then
                sStr = DynArr(3).ToString & " " & nHours & " " & DynArr(2).ToString & " " & nMinutes & rm.GetString("AND_1") & DynArr(1).ToString & rm.GetString("SEC")
            ElseIf DynArr(2) > 0 And DynArr(3) = 0 And DynArr(4) = 0 Then
                sStr = DynArr(2).ToString & " " & nMinutes & rm.GetString("AND_1") & DynArr(1).ToString & rm.GetString("SEC")
            ElseIf DynArr(1) > 0 And DynArr(2) = 0 And DynArr(3) = 0 And DynArr(4) = 0 Then
                sStr = DynArr(1).ToString & rm.GetString("SEC")
            End If

            Dim kbSpped As Decimal = speed / 1024

            ' The closing parenthesis pairs with opening text expected in the ENDS_IN resource.
            lblSpeed.Text = Decimal.Round(kbSpped, 1).ToString & " KB/Sec  " & rm.GetString("ENDS_IN") & sStr & ")"
        Else
            lblSpeed.Text = "0 KB/Sec"
        End If

    End Sub

    ''' <summary>
    ''' Public so the host can show the beta label after it receives ShowLblBETA.
    ''' </summary>
    Public Sub ShowLblBETA()
        lblBeta.Visible = True
    End Sub

    ''' <summary>
    ''' Unzip progress arrives as a percent, matching the 0–100 range set before extraction.
    ''' </summary>
    Private Sub CdUnZipNET1_UnZipMajorStatus(ByVal ItemName As String, ByVal Percent As Integer, ByRef bCancel As Integer) Handles CdUnZipNET1.UnZipMajorStatus
        lblReiceived.Text = String.Format(rm.GetString("DECOMPRESS_STATE"), txtFileSize.Text, Percent.ToString)
        ProgressBar1.Value = Percent
    End Sub

End Class
