Imports MainWrk
''' <summary>
''' Hosts the patient list: the practice's list (PubFrmLstAstheneis) or, opened as a dialog with
''' an ICaller, a picker that hands the chosen patient to that caller.
''' </summary>
Public Class frmListAstheneis

    ''' <summary>The form or control the chosen patient goes to; the list control passes it on.</summary>
    Public Property ICaller() As IEpilogiAstheni
        Get
            Return CtlListAstheneis1.ICaller
        End Get
        Set(ByVal value As IEpilogiAstheni)
            CtlListAstheneis1.ICaller = value
        End Set
    End Property

    Private Sub frmListAstheneis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The position is saved unless UIStyle is 0 (the default when missing) and the form is an
        ' MDI child.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        ' A picker is a separate instance and leaves the practice's list alone.
        If PubFrmLstAstheneis Is Me Then PubFrmLstAstheneis = Nothing
    End Sub

    Private Sub frmListAstheneis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused until the list control is ready; otherwise its layout is saved.
        If Not CtlListAstheneis1.CtlReady Then
            e.Cancel = True
            Return
        End If
        CtlListAstheneis1.SaveControlLayout()
    End Sub

    Private Sub frmListAstheneis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
