<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlYesNoLabelRadioDynamic
    Inherits ctlLabelRadioDynamic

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlYesNoLabelRadioDynamic))
        Me.chNo = New DevExpress.XtraEditors.CheckEdit()
        Me.chYes = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.RadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chYes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioGroup
        '
        resources.ApplyResources(Me.RadioGroup, "RadioGroup")
        Me.RadioGroup.Properties.AccessibleDescription = resources.GetString("RadioGroup.Properties.AccessibleDescription")
        Me.RadioGroup.Properties.AccessibleName = resources.GetString("RadioGroup.Properties.AccessibleName")
        Me.RadioGroup.Properties.Appearance.BackColor = CType(resources.GetObject("RadioGroup.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.RadioGroup.Properties.Appearance.GradientMode = CType(resources.GetObject("RadioGroup.Properties.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RadioGroup.Properties.Appearance.Image = CType(resources.GetObject("RadioGroup.Properties.Appearance.Image"), System.Drawing.Image)
        Me.RadioGroup.Properties.Appearance.Options.UseBackColor = True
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
        'chNo
        '
        resources.ApplyResources(Me.chNo, "chNo")
        Me.chNo.Name = "chNo"
        Me.chNo.Properties.AccessibleDescription = resources.GetString("chNo.Properties.AccessibleDescription")
        Me.chNo.Properties.AccessibleName = resources.GetString("chNo.Properties.AccessibleName")
        Me.chNo.Properties.AutoHeight = CType(resources.GetObject("chNo.Properties.AutoHeight"), Boolean)
        Me.chNo.Properties.Caption = resources.GetString("chNo.Properties.Caption")
        Me.chNo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chNo.Properties.DisplayValueChecked = resources.GetString("chNo.Properties.DisplayValueChecked")
        Me.chNo.Properties.DisplayValueGrayed = resources.GetString("chNo.Properties.DisplayValueGrayed")
        Me.chNo.Properties.DisplayValueUnchecked = resources.GetString("chNo.Properties.DisplayValueUnchecked")
        Me.chNo.Properties.RadioGroupIndex = 0
        Me.chNo.TabStop = False
        '
        'chYes
        '
        resources.ApplyResources(Me.chYes, "chYes")
        Me.chYes.Name = "chYes"
        Me.chYes.Properties.AccessibleDescription = resources.GetString("chYes.Properties.AccessibleDescription")
        Me.chYes.Properties.AccessibleName = resources.GetString("chYes.Properties.AccessibleName")
        Me.chYes.Properties.AutoHeight = CType(resources.GetObject("chYes.Properties.AutoHeight"), Boolean)
        Me.chYes.Properties.Caption = resources.GetString("chYes.Properties.Caption")
        Me.chYes.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chYes.Properties.DisplayValueChecked = resources.GetString("chYes.Properties.DisplayValueChecked")
        Me.chYes.Properties.DisplayValueGrayed = resources.GetString("chYes.Properties.DisplayValueGrayed")
        Me.chYes.Properties.DisplayValueUnchecked = resources.GetString("chYes.Properties.DisplayValueUnchecked")
        Me.chYes.Properties.RadioGroupIndex = 0
        Me.chYes.TabStop = False
        '
        'ctlYesNoLabelRadioDynamic
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chNo)
        Me.Controls.Add(Me.chYes)
        Me.Name = "ctlYesNoLabelRadioDynamic"
        Me.Controls.SetChildIndex(Me.RadioGroup, 0)
        Me.Controls.SetChildIndex(Me.chYes, 0)
        Me.Controls.SetChildIndex(Me.chNo, 0)
        Me.Controls.SetChildIndex(Me.LabelControlTitle, 0)
        CType(Me.RadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chYes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents chNo As DevExpress.XtraEditors.CheckEdit
    Protected WithEvents chYes As DevExpress.XtraEditors.CheckEdit

End Class
