<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlYesNoLabelTeeth
    Inherits ctlYesNoLabel

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlYesNoLabelTeeth))
        Me.CtlCboTeethSelectorMain = New MeldeRio.ctlCboTeethSelector()
        Me.SuspendLayout()
        '
        'LabelControlTitle
        '
        resources.ApplyResources(Me.LabelControlTitle, "LabelControlTitle")
        Me.LabelControlTitle.Appearance.DisabledImage = CType(resources.GetObject("LabelControlTitle.Appearance.DisabledImage"), System.Drawing.Image)
        Me.LabelControlTitle.Appearance.Font = CType(resources.GetObject("LabelControlTitle.Appearance.Font"), System.Drawing.Font)
        Me.LabelControlTitle.Appearance.GradientMode = CType(resources.GetObject("LabelControlTitle.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LabelControlTitle.Appearance.HoverImage = CType(resources.GetObject("LabelControlTitle.Appearance.HoverImage"), System.Drawing.Image)
        Me.LabelControlTitle.Appearance.Image = CType(resources.GetObject("LabelControlTitle.Appearance.Image"), System.Drawing.Image)
        Me.LabelControlTitle.Appearance.PressedImage = CType(resources.GetObject("LabelControlTitle.Appearance.PressedImage"), System.Drawing.Image)
        '
        'CtlCboTeethSelectorMain
        '
        resources.ApplyResources(Me.CtlCboTeethSelectorMain, "CtlCboTeethSelectorMain")
        Me.CtlCboTeethSelectorMain.Name = "CtlCboTeethSelectorMain"
        '
        'ctlYesNoLabelTeeth
        '
        resources.ApplyResources(Me, "$this")
        Me.Appearance.BorderColor = CType(resources.GetObject("ctlYesNoLabelTeeth.Appearance.BorderColor"), System.Drawing.Color)
        Me.Appearance.GradientMode = CType(resources.GetObject("ctlYesNoLabelTeeth.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.Appearance.Image = CType(resources.GetObject("ctlYesNoLabelTeeth.Appearance.Image"), System.Drawing.Image)
        Me.Appearance.Options.UseBorderColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlCboTeethSelectorMain)
        Me.MaximumSize = New System.Drawing.Size(999999, 50)
        Me.MinimumSize = New System.Drawing.Size(100, 48)
        Me.Name = "ctlYesNoLabelTeeth"
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        Me.Controls.SetChildIndex(Me.CtlCboTeethSelectorMain, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlCboTeethSelectorMain As MeldeRio.ctlCboTeethSelector

End Class
