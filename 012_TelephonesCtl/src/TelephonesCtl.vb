''' <summary>
''' The description beside a patient's phone number (PERTIL1-4): an editable list of the usual
''' kinds of phone. Text is the chosen or typed description.
''' </summary>
Public Class TelephonesCtl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents cboPerigrafi As System.Windows.Forms.ComboBox

    Public Sub New()
        cboPerigrafi = New System.Windows.Forms.ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDown}
        cboPerigrafi.Items.AddRange(New Object() {"Κινητό", "Οικία", "Εργασία", "Fax"})
        Controls.Add(cboPerigrafi)
        Size = New Size(100, 21)
    End Sub

    <System.ComponentModel.Browsable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return cboPerigrafi.Text
        End Get
        Set(ByVal value As String)
            cboPerigrafi.Text = value
        End Set
    End Property

    Private Sub cboPerigrafi_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboPerigrafi.TextChanged
        OnTextChanged(e)
    End Sub
End Class
