''' <summary>The chat's options (PubFrmSyzytiseisOptions): the nickname used in the chat (Nini Chat/SyzitiseisNickName).</summary>
Public Class frmSyzitiseisOptions

    ''' <summary>
    ''' This starts as True, so a window that has not been edited closes without asking.
    ''' </summary>
    Private mblnDataSaved As Boolean = True

    ''' <summary>False while there are unsaved changes (Save enabled, closing asks first).</summary>
    Public Property DataSaved() As Boolean
        Get
            Return mblnDataSaved
        End Get
        Set(ByVal Value As Boolean)
            mblnDataSaved = Value
            ' Save is enabled exactly while there are unsaved changes.
            btnSave.Enabled = Not Value
        End Set
    End Property

    Public Sub FillFormWithObjectData()
        ' Loading a non-empty nickname changes the text, which raises TextChanged and marks the
        ' data unsaved.
        txtNickName.Text = PubObjNINI.Configs("Chat").GetString("SyzitiseisNickName", "")
    End Sub

    Private Sub txtNickName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNickName.TextChanged
        ' Any edit marks the data unsaved, even typing the original nickname back in.
        DataSaved = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' A chat nickname holds no spaces.
            If txtNickName.Text.Trim = "" OrElse txtNickName.Text.Trim.Contains(" ") Then
                MessageBox.Show(rm.GetString("NICK_NOT_ACCEPTED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            PubObjNINI.Configs("Chat").Set("SyzitiseisNickName", txtNickName.Text.Trim)
            ' The trimmed nickname is written to the settings file right away.
            PubObjNINI.Save()
            ' The data is marked saved before Close, so FormClosing does not ask.
            DataSaved = True
            Me.Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmSyzitiseisOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only when there are unsaved changes is the user asked. No, which is the default, cancels
        ' the close, while Yes closes without saving.
        If Not DataSaved AndAlso MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
    End Sub

    Private Sub frmSyzitiseisOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
        PubFrmSyzytiseisOptions = Nothing
    End Sub

    Private Sub frmSyzitiseisOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
