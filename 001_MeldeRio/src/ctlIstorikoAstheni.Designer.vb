<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlIstorikoAstheni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlIstorikoAstheni))
        Me.XtraTabControlIstoriko = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageIatrikoIstoriko = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPageOdontiatrikoIstoriko = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPagePerioIstoriko = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPagePerioIstorikoRisk = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPagePeriemfytevmatikoIstoriko = New DevExpress.XtraTab.XtraTabPage
        CType(Me.XtraTabControlIstoriko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControlIstoriko.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControlIstoriko
        '
        resources.ApplyResources(Me.XtraTabControlIstoriko, "XtraTabControlIstoriko")
        Me.XtraTabControlIstoriko.Name = "XtraTabControlIstoriko"
        Me.XtraTabControlIstoriko.SelectedTabPage = Me.XtraTabPageIatrikoIstoriko
        Me.XtraTabControlIstoriko.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageIatrikoIstoriko, Me.XtraTabPageOdontiatrikoIstoriko, Me.XtraTabPagePerioIstoriko, Me.XtraTabPagePerioIstorikoRisk, Me.XtraTabPagePeriemfytevmatikoIstoriko})
        '
        'XtraTabPageIatrikoIstoriko
        '
        resources.ApplyResources(Me.XtraTabPageIatrikoIstoriko, "XtraTabPageIatrikoIstoriko")
        Me.XtraTabPageIatrikoIstoriko.Name = "XtraTabPageIatrikoIstoriko"
        '
        'XtraTabPageOdontiatrikoIstoriko
        '
        resources.ApplyResources(Me.XtraTabPageOdontiatrikoIstoriko, "XtraTabPageOdontiatrikoIstoriko")
        Me.XtraTabPageOdontiatrikoIstoriko.Name = "XtraTabPageOdontiatrikoIstoriko"
        '
        'XtraTabPagePerioIstoriko
        '
        resources.ApplyResources(Me.XtraTabPagePerioIstoriko, "XtraTabPagePerioIstoriko")
        Me.XtraTabPagePerioIstoriko.Name = "XtraTabPagePerioIstoriko"
        '
        'XtraTabPagePerioIstorikoRisk
        '
        resources.ApplyResources(Me.XtraTabPagePerioIstorikoRisk, "XtraTabPagePerioIstorikoRisk")
        Me.XtraTabPagePerioIstorikoRisk.Name = "XtraTabPagePerioIstorikoRisk"
        '
        'XtraTabPagePeriemfytevmatikoIstoriko
        '
        resources.ApplyResources(Me.XtraTabPagePeriemfytevmatikoIstoriko, "XtraTabPagePeriemfytevmatikoIstoriko")
        Me.XtraTabPagePeriemfytevmatikoIstoriko.Name = "XtraTabPagePeriemfytevmatikoIstoriko"
        '
        'ctlIstorikoAstheni
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControlIstoriko)
        Me.Name = "ctlIstorikoAstheni"
        CType(Me.XtraTabControlIstoriko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControlIstoriko.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControlIstoriko As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPagePerioIstorikoRisk As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageIatrikoIstoriko As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageOdontiatrikoIstoriko As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPagePerioIstoriko As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPagePeriemfytevmatikoIstoriko As DevExpress.XtraTab.XtraTabPage
End Class
