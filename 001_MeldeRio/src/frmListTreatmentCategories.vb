''' <summary>
''' Wraps the treatment-categories control in a form that restores its position on load. It refuses
''' to close while the control is not ready, and otherwise saves the control's layout and its own
''' position. Once closed, it clears the shared reference to itself.
''' </summary>
Public Class frmListTreatmentCategories

    Private Sub frmListTreatmentCategories_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Position is saved for a standalone form, or for an MDI child only when UIStyle is
        ' nonzero; a missing UIStyle reads as 0.
        If PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) <> 0 Or Me.IsMdiChild = False Then PubObjFrm.SaveFormPosition(Me)
        PubFrmLstTreatmentCategories = Nothing
    End Sub

    Private Sub frmListTreatmentCategories_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.CtlTreatmentCategories1.CtlReady = False Then
            e.Cancel = True
            Exit Sub
        End If
        Me.CtlTreatmentCategories1.SaveControlLayout()
    End Sub

    Private Sub frmListTreatmentCategories_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' When focus leaves the form, a row edit with column errors is discarded rather than left
        ' pending.
        If Me.CtlTreatmentCategories1.GridViewTreatCat.HasColumnErrors Then
            Me.CtlTreatmentCategories1.GridViewTreatCat.CancelUpdateCurrentRow()
        End If
    End Sub

    Private Sub frmListTreatmentCategories_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub

End Class
