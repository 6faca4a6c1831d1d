''' <summary>
''' Compacts the database (PubFrmCompactDB): Firebird backs it up and restores it in place, which
''' drops the space of deleted records. The other windows must be closed first.
''' </summary>
Public Class frmCompactDB

    ''' <summary>
    ''' Sets the restoring flag and locks the buttons and the appointment timer, runs the compact,
    ''' then undoes every change in Finally, whether the compact succeeds or fails.
    ''' </summary>
    Private Sub btnCompact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCompact.Click
        If OpenForms(Me) Then Exit Sub
        Try
            ' While set, the menu refuses to open windows and FormClosing keeps this one open.
            PubRestoringDatabase = True
            ' Stops the appointment check from running while the database is being restored.
            If PubFrmMain IsNot Nothing Then PubFrmMain.CheckRandevouTimer.Enabled = False
            btnCompact.Enabled = False
            btnClose.Enabled = False
            txtOutput.Clear()
            ' Streams the database service output into txtOutput. The handler is removed in
            ' Finally, so a second click does not print each line twice.
            AddHandler PubObjDB.DBFace.ServiceOutput, AddressOf SOutputDlg
            Cursor.Current = Cursors.WaitCursor
            DoCompact(True)
            SOutputDlg(rm.GetString("PROCESS_COMPLETED"))
            MessageBox.Show(rm.GetString("PROCESS_COMPLETED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            RemoveHandler PubObjDB.DBFace.ServiceOutput, AddressOf SOutputDlg
            PubRestoringDatabase = False
            If PubFrmMain IsNot Nothing Then PubFrmMain.CheckRandevouTimer.Enabled = True
            btnCompact.Enabled = True
            btnClose.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Sub SOutputDlg(ByVal Message As String)
        txtOutput.AppendText(Message & vbNewLine)
        ' Lets pending window messages run, so the text box repaints after each line while the
        ' compact holds the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmCompactDB_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PubRestoringDatabase Then
            Beep()
            ' Closing is refused while the database is being restored.
            e.Cancel = True
        End If
    End Sub

    Private Sub frmCompactDB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
        ' Clears the shared reference so no code keeps using the closed form.
        PubFrmCompactDB = Nothing
    End Sub

    Private Sub frmCompactDB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
