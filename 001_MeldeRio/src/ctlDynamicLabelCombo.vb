''' <summary>
''' A label beside a lookup editor in a flow panel. Setting LableText updates the label and
''' refreshes the panel. On resize the editor takes the panel's client width minus the label's width
''' and the horizontal margins of both controls, but never less than its own minimum width.
''' </summary>
Public Class ctlDynamicLabelCombo

    Private Sub FlowLayoutPanel1_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles FlowLayoutPanelMain.Layout


    End Sub

    Public Property LableText As String
        Get
            Return Me.LabelControlMain.Text
        End Get
        Set(ByVal value As String)
            Me.LabelControlMain.Text = value
            Me.FlowLayoutPanelMain.Refresh()
        End Set
    End Property

    Private Sub FlowLayoutPanelMain_Resize(sender As Object, e As EventArgs) Handles FlowLayoutPanelMain.Resize
        Dim posibleWidth As Integer = Me.FlowLayoutPanelMain.ClientSize.Width - _
                            Me.LabelControlMain.Width - _
                            Me.LabelControlMain.Margin.Left - _
                            Me.LabelControlMain.Margin.Right - _
                            Me.LookUpEditMain.Margin.Left - _
                            Me.LookUpEditMain.Margin.Right

        If posibleWidth > Me.LookUpEditMain.MinimumSize.Width Then
            Me.LookUpEditMain.Width = posibleWidth
        Else
            Me.LookUpEditMain.Width = Me.LookUpEditMain.MinimumSize.Width
        End If
    End Sub

End Class
