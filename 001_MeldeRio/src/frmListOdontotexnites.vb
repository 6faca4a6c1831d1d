''' <summary>The dental technicians (PubFrmLstOdontotexnites) and their payments (ODONTOTEXNITES, ODONTOTEXNITIPLIRWMES).</summary>
Public Class frmListOdontotexnites
    Inherits frmListPayees

    Public Sub New()
        ' The base reads ODONTOTEXNITIS as the name column of ODONTOTEXNITES;
        ' ODONTOTEXNITIPLIRWMES rows link to it by HOSTID.
        MyBase.New("ODONTOTEXNITES", "ODONTOTEXNITIS", "ODONTOTEXNITIPLIRWMES")
        Name = "frmListOdontotexnites"
        Text = "Dental technicians"
    End Sub

    Private Sub frmListOdontotexnites_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Cleared only when it refers to this instance.
        If PubFrmLstOdontotexnites Is Me Then PubFrmLstOdontotexnites = Nothing
    End Sub
End Class
