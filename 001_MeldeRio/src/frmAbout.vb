''' <summary>The About box (PubFrmAbout): program, version and the licence it runs under.</summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format(rm.GetString("ABOUT_APP"), PubAppName)
        lblAppName.Text = PubAppName
        lblVersion.Text = "v" & My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
        ' A missing licence object is shown the same as a trial, with the subscription line
        ' blanked.
        If PubLicense Is Nothing OrElse PubLicense.isTrial Then
            lblLicense.Text = "Trial"
            lblSubscription.Text = ""
        Else
            lblLicense.Text = PubLicense.ProductID
            ' The "d" format writes both dates in the current culture's short date pattern.
            lblSubscription.Text = String.Format("{0:d} - {1:d}", PubLicense.StartDate, PubLicense.EndDate)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
