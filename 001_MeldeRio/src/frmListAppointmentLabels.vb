' Hosts the appointment label list control. Closing is refused until the control reports ready,
' after which its layout is saved; once closed, the form may save its position and clears the
' shared PubFrmLstAppointmentLabels reference.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Public Class frmListAppointmentLabels
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub frmListAppointmentLabels_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles Me.FormClosed
        ' Saved unless UIStyle is 0 and the form is an MDI child; the setting counts as 0 when
        ' missing.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 _
        Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        PubFrmLstAppointmentLabels = Nothing
    End Sub

    Private Sub frmListAppointmentLabels_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        If Me.CtlListAppointmentLabels.CtlReady = False Then
            e.Cancel = True
        Else
            Me.CtlListAppointmentLabels.SaveControlLayout()
        End If
    End Sub
    Private Sub frmListAppointmentLabels_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Leaving the form while the grid has column errors discards the current row's pending
        ' edits.
        If Me.CtlListAppointmentLabels.GridViewListAptLabels.HasColumnErrors Then
            Me.CtlListAppointmentLabels.GridViewListAptLabels.CancelUpdateCurrentRow()
        End If
    End Sub
    Private Sub frmListAppointmentLabels_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
