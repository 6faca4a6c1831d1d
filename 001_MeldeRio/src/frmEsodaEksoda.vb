Imports MeldeRio.modPublicVariables
Imports DevExpress.XtraGrid.Views.Base

Public Class frmEsodaEksoda

    Private Sub frmEsodaEksoda_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Position is saved unless UIStyle is 0 and the form sits inside an MDI parent, so an MDI
        ' child under style 0 keeps the last position saved in another mode.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then
            PubObjFrm.SaveFormPosition(Me)
        End If
        PubfrmEsodaEksoda = Nothing
    End Sub

    Private Sub frmEsodaEksoda_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmEsodaEksoda_Leave(sender As Object, e As EventArgs) Handles Me.Leave

    End Sub
    Private Sub frmEsodaEksoda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Restores the position that FormClosed saved, and runs in every mode, including the one
        ' where nothing is saved.
        PubObjFrm.LoadFormPosition(Me)


    End Sub

End Class
