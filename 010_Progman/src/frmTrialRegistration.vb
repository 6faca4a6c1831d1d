''' <summary>
''' The trial notice the program keeps in PubFrmReg: it says the program runs as a trial and
''' closes. It reads and unlocks no licence; activation is frmSubscriptionActivate's job.
''' </summary>
Public Class frmTrialRegistration
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTrial As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button

    Public Sub New()
        lblTrial = New System.Windows.Forms.Label With {.Text = "Trial version", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        btnClose = New System.Windows.Forms.Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        Controls.Add(lblTrial)
        Controls.Add(btnClose)
        AcceptButton = btnClose
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(320, 120)
        MaximizeBox = False
        MinimizeBox = False
        Text = "Trial"
    End Sub
End Class
