<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportErgasiesAnaIatro
    Inherits DevExpress.XtraPrinting.Preview.PrintPreviewFormEx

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportErgasiesAnaIatro))
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.rdPliri = New System.Windows.Forms.RadioButton()
        Me.rdPeriod = New System.Windows.Forms.RadioButton()
        Me.dtFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblEws = New DevExpress.XtraEditors.LabelControl()
        Me.dtUntil = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboProviders = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblConfirmedBy = New DevExpress.XtraEditors.LabelControl()
        Me.cboConfirmationProviders = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.fController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.dtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtUntil.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtUntil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProviders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConfirmationProviders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fController
        '
        Me.fController.PropertiesBar.AllowLinkLighting = False
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Controls.Add(Me.rdPliri)
        Me.FlowLayoutPanel1.Controls.Add(Me.rdPeriod)
        Me.FlowLayoutPanel1.Controls.Add(Me.dtFrom)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblEws)
        Me.FlowLayoutPanel1.Controls.Add(Me.dtUntil)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelControl2)
        Me.FlowLayoutPanel1.Controls.Add(Me.cboProviders)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblConfirmedBy)
        Me.FlowLayoutPanel1.Controls.Add(Me.cboConfirmationProviders)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnRefresh)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'rdPliri
        '
        resources.ApplyResources(Me.rdPliri, "rdPliri")
        Me.rdPliri.Name = "rdPliri"
        Me.rdPliri.TabStop = True
        Me.rdPliri.UseVisualStyleBackColor = True
        '
        'rdPeriod
        '
        resources.ApplyResources(Me.rdPeriod, "rdPeriod")
        Me.rdPeriod.Name = "rdPeriod"
        Me.rdPeriod.TabStop = True
        Me.rdPeriod.UseVisualStyleBackColor = True
        '
        'dtFrom
        '
        resources.ApplyResources(Me.dtFrom, "dtFrom")
        Me.dtFrom.MenuManager = Me.fPrintBarManager
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtFrom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'lblEws
        '
        resources.ApplyResources(Me.lblEws, "lblEws")
        Me.lblEws.Name = "lblEws"
        '
        'dtUntil
        '
        resources.ApplyResources(Me.dtUntil, "dtUntil")
        Me.dtUntil.MenuManager = Me.fPrintBarManager
        Me.dtUntil.Name = "dtUntil"
        Me.dtUntil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtUntil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtUntil.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'LabelControl2
        '
        resources.ApplyResources(Me.LabelControl2, "LabelControl2")
        Me.LabelControl2.Name = "LabelControl2"
        '
        'cboProviders
        '
        resources.ApplyResources(Me.cboProviders, "cboProviders")
        Me.cboProviders.MenuManager = Me.fPrintBarManager
        Me.cboProviders.Name = "cboProviders"
        Me.cboProviders.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboProviders.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboProviders.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'lblConfirmedBy
        '
        resources.ApplyResources(Me.lblConfirmedBy, "lblConfirmedBy")
        Me.lblConfirmedBy.Name = "lblConfirmedBy"
        '
        'cboConfirmationProviders
        '
        resources.ApplyResources(Me.cboConfirmationProviders, "cboConfirmationProviders")
        Me.cboConfirmationProviders.MenuManager = Me.fPrintBarManager
        Me.cboConfirmationProviders.Name = "cboConfirmationProviders"
        Me.cboConfirmationProviders.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboConfirmationProviders.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboConfirmationProviders.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.Refresh_16x16
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Name = "btnRefresh"
        '
        'frmReportErgasiesAnaIatro
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmReportErgasiesAnaIatro"
        Me.ShowInTaskbar = False
        CType(Me.fController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.dtFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtUntil.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtUntil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProviders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConfirmationProviders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rdPliri As System.Windows.Forms.RadioButton
    Friend WithEvents rdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents dtFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEws As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtUntil As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProviders As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblConfirmedBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboConfirmationProviders As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
End Class
