Public Class frmUserInfo
    Private Sub frmUserInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs only once a close was not cancelled in FormClosing.
        PubObjFrm.SaveFormPosition(Me)
    End Sub
    Private Sub frmUserInfo_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim MsgResult As Integer, MsgStyle As Integer

        ' Check to see if it is needed to save before closing the window
        MsgStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2

        If Me.CtlUserInfo.DataSaved = False Then
            MsgResult = MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgStyle, PubAppName)

            ' No cancels the close and Yes lets it proceed.
            Select Case MsgResult
                Case Is = MsgBoxResult.No
                    e.Cancel = True
                Case Is = MsgBoxResult.Yes
                    e.Cancel = False
            End Select
        End If
    End Sub
    Private Sub frmUserInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PubObjFrm.LoadFormPosition(Me)
        CtlUserInfo.txtName.Focus()
    End Sub

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Me.AcceptButton = Me.CtlUserInfo.btnSave
        ' With the AcceptButton line, Enter and Esc press the control's save and close buttons,
        ' which exist only after InitializeComponent.
        Me.CancelButton = Me.CtlUserInfo.btnClose
    End Sub

End Class
