''' <summary>
''' Form whose Load restores its stored position and whose FormClosed saves it, except when it is an
''' MDI child and UIStyle is 0 or missing, then clears PubFrmListInvoices.
''' </summary>
Public Class frmListInvoices

    Private Sub frm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '-- save form position for each user
        If Not (PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0) Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        ' Cleared after saving, so the shared reference no longer points at this closed form.
        PubFrmListInvoices = Nothing
    End Sub

    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
