<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCboTeethSelector
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCboTeethSelector))
        Me.cboTeeth = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelTitle = New DevExpress.XtraEditors.LabelControl()
        Me.FlowLayoutPanelMain = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.cboTeeth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboTeeth
        '
        resources.ApplyResources(Me.cboTeeth, "cboTeeth")
        Me.cboTeeth.Name = "cboTeeth"
        Me.cboTeeth.Properties.AccessibleDescription = resources.GetString("cboTeeth.Properties.AccessibleDescription")
        Me.cboTeeth.Properties.AccessibleName = resources.GetString("cboTeeth.Properties.AccessibleName")
        Me.cboTeeth.Properties.AutoHeight = CType(resources.GetObject("cboTeeth.Properties.AutoHeight"), Boolean)
        Me.cboTeeth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboTeeth.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboTeeth.Properties.Mask.AutoComplete = CType(resources.GetObject("cboTeeth.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.cboTeeth.Properties.Mask.BeepOnError = CType(resources.GetObject("cboTeeth.Properties.Mask.BeepOnError"), Boolean)
        Me.cboTeeth.Properties.Mask.EditMask = resources.GetString("cboTeeth.Properties.Mask.EditMask")
        Me.cboTeeth.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("cboTeeth.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.cboTeeth.Properties.Mask.MaskType = CType(resources.GetObject("cboTeeth.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.cboTeeth.Properties.Mask.PlaceHolder = CType(resources.GetObject("cboTeeth.Properties.Mask.PlaceHolder"), Char)
        Me.cboTeeth.Properties.Mask.SaveLiteral = CType(resources.GetObject("cboTeeth.Properties.Mask.SaveLiteral"), Boolean)
        Me.cboTeeth.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("cboTeeth.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.cboTeeth.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("cboTeeth.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.cboTeeth.Properties.NullValuePrompt = resources.GetString("cboTeeth.Properties.NullValuePrompt")
        Me.cboTeeth.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("cboTeeth.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        '
        'LabelTitle
        '
        resources.ApplyResources(Me.LabelTitle, "LabelTitle")
        Me.LabelTitle.Name = "LabelTitle"
        '
        'FlowLayoutPanelMain
        '
        resources.ApplyResources(Me.FlowLayoutPanelMain, "FlowLayoutPanelMain")
        Me.FlowLayoutPanelMain.Controls.Add(Me.LabelTitle)
        Me.FlowLayoutPanelMain.Controls.Add(Me.cboTeeth)
        Me.FlowLayoutPanelMain.Name = "FlowLayoutPanelMain"
        '
        'ctlCboTeethSelector
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanelMain)
        Me.Name = "ctlCboTeethSelector"
        CType(Me.cboTeeth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanelMain.ResumeLayout(False)
        Me.FlowLayoutPanelMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboTeeth As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlowLayoutPanelMain As System.Windows.Forms.FlowLayoutPanel

End Class
