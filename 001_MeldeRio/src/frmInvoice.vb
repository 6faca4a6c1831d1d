Imports DevExpress.XtraEditors
Public Class frmInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The question is asked only when the invoice control reports unsaved changes. No keeps the
    ''' window open. Yes closes without saving.
    ''' </summary>
    Private Sub frmInvoice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Style As MsgBoxStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
        If Me.CtlInvoice.IsDirty Then
            Select Case MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), Style, PubAppName)
                Case MsgBoxResult.No
                    e.Cancel = True
                Case MsgBoxResult.Yes
                    e.Cancel = False
            End Select
        End If
    End Sub

    Private Sub frmInvoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Kahinei to form
        PubObjFrm.LoadFormPosition(Me)
        ' The Close button lives inside the child control, so Esc is wired to it here in code.
        Me.CancelButton = CtlInvoice.btnClose
    End Sub
    ''' <summary>Showing the form binds the lines grid, which counts its lines as a change: the invoice is unchanged until the user changes it.</summary>
    Private Sub frmInvoice_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.CtlInvoice.IsDirty = False
    End Sub
    Private Sub frmInvoice_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        'Kleinei to formn
        PubObjFrm.SaveFormPosition(Me)
    End Sub
End Class
