''' <summary>
''' Restores the database from a backup made by frmBackup (PubFrmRestore): the .fbk inside the
''' chosen DBackup.zip replaces the database. The other windows must be closed first.
''' </summary>
Public Class frmRestore

    ''' <summary>
    ''' Opens the file dialog in the backup folder with the default backup name already filled in.
    ''' Only OK puts the chosen path into txtSelectedPath, so Cancel keeps the earlier path.
    ''' </summary>
    Private Sub btnChooseFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChooseFile.Click
        With OpenFileDialog1
            .Filter = "DBackup.zip|*.zip"
            .InitialDirectory = My.Settings.BackupRestorePath
            .FileName = BackupFileName
            If .ShowDialog() = DialogResult.OK Then txtSelectedPath.Text = .FileName
        End With
    End Sub

    Private Sub btnRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        ' A path that names no existing file opens the file dialog instead. The restore then waits
        ' for another click.
        If Not IO.File.Exists(txtSelectedPath.Text) Then
            btnChooseFile_Click(sender, e)
            Exit Sub
        End If
        ' OpenForms has already told the user to close the other windows, so the restore simply
        ' stops here.
        If OpenForms(Me) Then Exit Sub
        ' No is the default: the current data is lost.
        If MessageBox.Show(rm.GetString("Q_RESTORE_DATABASE"), PubAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            ' While set, the menu refuses to open windows, connection errors stay silent and
            ' FormClosing keeps this window open.
            PubRestoringDatabase = True
            ' The appointment timer stays paused for the whole restore. The Finally block turns it
            ' back on.
            If PubFrmMain IsNot Nothing Then PubFrmMain.CheckRandevouTimer.Enabled = False
            btnRestore.Enabled = False
            btnChooseFile.Enabled = False
            btnClose.Enabled = False
            txtOutput.Clear()
            ' While this handler is attached, each service message is shown in txtOutput through
            ' SOutputDlg. Finally detaches it, because a handler added twice would show every
            ' message twice.
            AddHandler PubObjDB.DBFace.ServiceOutput, AddressOf SOutputDlg
            Cursor.Current = Cursors.WaitCursor
            DoRestore(txtSelectedPath.Text, True)
            ' The practice data is read again from the restored database.
            If PubPracticeInfo IsNot Nothing Then PubPracticeInfo.LoadPracticeInfoData()
            SOutputDlg(rm.GetString("PROCESS_COMPLETED"))
            MessageBox.Show(rm.GetString("PROCESS_COMPLETED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Finally also runs after a failure. It clears PubRestoringDatabase so that
            ' FormClosing lets the window close, and it enables the buttons again.
            RemoveHandler PubObjDB.DBFace.ServiceOutput, AddressOf SOutputDlg
            PubRestoringDatabase = False
            If PubFrmMain IsNot Nothing Then PubFrmMain.CheckRandevouTimer.Enabled = True
            btnRestore.Enabled = True
            btnChooseFile.Enabled = True
            btnClose.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Sub SOutputDlg(ByVal Message As String)
        txtOutput.AppendText(Message & vbNewLine)
        ' The restore runs on the UI thread, so DoEvents is what lets the text box repaint between
        ' messages.
        Application.DoEvents()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing is refused with a beep while PubRestoringDatabase is set. This covers the title bar
    ''' close as well as btnClose.
    ''' </summary>
    Private Sub frmRestore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PubRestoringDatabase Then
            Beep()
            e.Cancel = True
        End If
    End Sub

    Private Sub frmRestore_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
        ' Clearing the shared reference means the next request makes a new window.
        PubFrmRestore = Nothing
    End Sub

    Private Sub frmRestore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        ' The default backup file in the backup folder is selected in advance, but only if it
        ' exists.
        Dim sPath As String = IO.Path.Combine(My.Settings.BackupRestorePath, BackupFileName)
        If IO.File.Exists(sPath) Then txtSelectedPath.Text = sPath
    End Sub
End Class
