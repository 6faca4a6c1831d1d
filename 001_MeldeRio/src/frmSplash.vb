''' <summary>Shown while the program starts (PubFrmSplash); lblStatus tells what it is loading.</summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAppName.Text = If(PubAppName, My.Application.Info.Title)
        lblVersion.Text = "v" & My.Application.Info.Version.ToString
    End Sub
End Class
