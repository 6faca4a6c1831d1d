''' <summary>The suppliers (PubFrmLstPromitheftes) and their payments (PROMITHEFTES, PROMITHEFTIPLIRWMES).</summary>
Public Class frmListPromitheftes
    Inherits frmListPayees

    Public Sub New()
        ' The base reads PROMITHEFTIS as the name column of PROMITHEFTES; PROMITHEFTIPLIRWMES rows
        ' link to it by HOSTID.
        MyBase.New("PROMITHEFTES", "PROMITHEFTIS", "PROMITHEFTIPLIRWMES")
        Name = "frmListPromitheftes"
        Text = "Suppliers"
    End Sub

    Private Sub frmListPromitheftes_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Cleared only when it refers to this instance.
        If PubFrmLstPromitheftes Is Me Then PubFrmLstPromitheftes = Nothing
    End Sub
End Class
