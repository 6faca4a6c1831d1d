''' <summary>The recalls window (PubFrmRecalls), hosting ctlRecalls.</summary>
Public Class frmRecalls

    ''' <summary>Reloads the recalls shown.</summary>
    Public Sub UpdateGridData(ByVal BeepIfStillLoading As Boolean)
        CtlRecalls1.LoadGridData(BeepIfStillLoading)
    End Sub

    Private Sub frmRecalls_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Same rule as the other windows: the position is skipped only for an MDI child while the
        ' UIStyle setting is 0.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        ' The reference is cleared only while it still points at this instance, so a newer window
        ' stored there is kept.
        If PubFrmRecalls Is Me Then PubFrmRecalls = Nothing
    End Sub

    Private Sub frmRecalls_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The grid layout is saved on every close.
        CtlRecalls1.SaveControlLayout()
    End Sub

    Private Sub frmRecalls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
