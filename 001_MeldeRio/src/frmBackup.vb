' Backs up the database into DBackup.zip in a folder the user picks, kept in
' My.Settings.BackupRestorePath. The path box shows that target and, during a run, the service
' messages appended by SOutputDlg. While DoBackup runs, the shared PubBackingupDatabase flag is
' set and both buttons are disabled. FormClosing refuses to close while the flag is set, and the
' Finally block clears it and detaches the message handler.
Imports DataWrk.DBFace
Imports MainWrk.modApp
Imports MainWrk.modPublicVariables
Imports MainWrk.modPublicMethods

Public Class frmBackup
#Region "Form Variables"
 
#End Region
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form Events"
    Private Sub cmdCreateBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreateBackup.Click
        Try
            ' The box shows the last run's messages after the path; it is set back to the path
            ' before the checks read it.
            LoadTXTSelectedPath()
            ' With no saved folder, the chooser opens instead and the user has to press the button
            ' again.
            If txtSelectedPath.Text.Trim = "" Then
                cmdChooseDestination_Click(sender, e)
                Exit Sub
            End If
            ' Declining to overwrite an existing backup also opens the chooser rather than
            ' continuing.
            If IO.File.Exists(txtSelectedPath.Text) AndAlso MessageBox.Show(String.Format(rm.GetString("FILE_EXIST"), "DBackup.zip") & vbNewLine & rm.GetString("Q_REPLACE_FILE"), rm.GetString("BACKUP"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                cmdChooseDestination_Click(sender, e)
                Exit Sub
            End If
            ' DoEvents in SOutputDlg lets window messages through mid-backup, so the flag and
            ' disabled buttons block closing and a second run.
            PubBackingupDatabase = True
            cmdChooseDestination.Enabled = False
            cmdCreateBackup.Enabled = False

            ' Added only for this run and removed in Finally, so repeated backups never attach the
            ' handler twice.
            AddHandler PubObjDB.DBFace.ServiceOutput, AddressOf SOutputDlg
            DoBackup(IO.Path.Combine(FolderBrowserDialog1.SelectedPath, "DBackup.zip"), ProgressBar, CdZipNET, True)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("BACKUP_FAILED"))
        Finally
            PubBackingupDatabase = False
            cmdChooseDestination.Enabled = True
            cmdCreateBackup.Enabled = True
            RemoveHandler PubObjDB.DBFace.ServiceOutput, AddressOf SOutputDlg
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    Public Sub SOutputDlg(ByVal Message As String)
        txtSelectedPath.AppendText(vbNewLine & Message)
        ' Pumps pending window messages so the new text is drawn before the backup call returns.
        Application.DoEvents()
    End Sub

    Private Sub frmBackup_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
        PubFrmBackup = Nothing
    End Sub

    Private Sub CdZipNET_ZipMajorStatus(ByVal ItemName As String, ByVal Percent As Integer, ByRef bCancel As Integer) Handles CdZipNET.ZipMajorStatus
        ProgressBar.Value = Percent
    End Sub

    Private Sub frmBackup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PubBackingupDatabase Then
            Beep()
            e.Cancel = True
        End If
    End Sub

    Private Sub frmBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        FolderBrowserDialog1.SelectedPath = My.Settings.BackupRestorePath
        LoadTXTSelectedPath()
    End Sub

    Private Sub CdZipNET_ZipMessageCallback(ByVal MsgID As CDZipNET.MSGID, ByVal mbType As UInteger, ByVal p1 As Integer, ByVal p2 As Integer, ByRef lpsz1 As String, ByRef lpsz2 As String, ByRef rc As Integer) Handles CdZipNET.ZipMessageCallback
        Try
            ' Every message from the zip component is answered with 1 without being shown.
            rc = 1
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try
    End Sub

#End Region
#Region "Event Methods"
    Private Sub cmdChooseDestination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChooseDestination.Click
        Try
            With FolderBrowserDialog1
                .Description = rm.GetString("BACKUP_CHOOSE_DESTINATION")
                .ShowDialog()
                ' Saved whichever button closed the dialog; after a cancel it still holds the
                ' folder the dialog opened with.
                My.Settings.BackupRestorePath = .SelectedPath
                PubObjFrm.SaveSettings()
            End With
            LoadTXTSelectedPath()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the path box from the saved folder, which also wipes messages from the last run.
    ''' </summary>
    Private Sub LoadTXTSelectedPath()
        Dim spath As String = My.Settings.BackupRestorePath
        If spath <> "" Then
            ' A trailing backslash is dropped so it is not doubled: C:\Bk\ and C:\Bk both give
            ' C:\Bk\DBackup.zip.
            If spath.EndsWith("\") Then
                txtSelectedPath.Text = spath.Substring(0, spath.Length - 1) & "\DBackup.zip"
            Else
                txtSelectedPath.Text = spath & "\DBackup.zip"
            End If
        Else
            txtSelectedPath.Text = ""
        End If
    End Sub
#End Region
End Class
