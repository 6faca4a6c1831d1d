<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportAsfalistikaTameiaSynolla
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportAsfalistikaTameiaSynolla))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdReport = New System.Windows.Forms.Button
        Me.dateEws = New System.Windows.Forms.DateTimePicker
        Me.dateApo = New System.Windows.Forms.DateTimePicker
        Me.optPeriod = New System.Windows.Forms.RadioButton
        Me.optPliri = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.fController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fController.PropertiesBar
        '
        Me.fController.PropertiesBar.AllowLinkLighting = False
        '
        'PrintControl
        '
        Me.PrintControl.AccessibleDescription = Nothing
        Me.PrintControl.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintControl, "PrintControl")
        Me.PrintControl.BackgroundImage = Nothing
        Me.PrintControl.Font = Nothing
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.cmdReport)
        Me.Panel1.Controls.Add(Me.dateEws)
        Me.Panel1.Controls.Add(Me.dateApo)
        Me.Panel1.Controls.Add(Me.optPeriod)
        Me.Panel1.Controls.Add(Me.optPliri)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'cmdReport
        '
        Me.cmdReport.AccessibleDescription = Nothing
        Me.cmdReport.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdReport, "cmdReport")
        Me.cmdReport.BackgroundImage = Nothing
        Me.cmdReport.Font = Nothing
        Me.cmdReport.Name = "cmdReport"
        '
        'dateEws
        '
        Me.dateEws.AccessibleDescription = Nothing
        Me.dateEws.AccessibleName = Nothing
        resources.ApplyResources(Me.dateEws, "dateEws")
        Me.dateEws.BackgroundImage = Nothing
        Me.dateEws.CalendarFont = Nothing
        Me.dateEws.CustomFormat = Nothing
        Me.dateEws.Font = Nothing
        Me.dateEws.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEws.Name = "dateEws"
        '
        'dateApo
        '
        Me.dateApo.AccessibleDescription = Nothing
        Me.dateApo.AccessibleName = Nothing
        resources.ApplyResources(Me.dateApo, "dateApo")
        Me.dateApo.BackgroundImage = Nothing
        Me.dateApo.CalendarFont = Nothing
        Me.dateApo.Font = Nothing
        Me.dateApo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateApo.Name = "dateApo"
        '
        'optPeriod
        '
        Me.optPeriod.AccessibleDescription = Nothing
        Me.optPeriod.AccessibleName = Nothing
        resources.ApplyResources(Me.optPeriod, "optPeriod")
        Me.optPeriod.BackgroundImage = Nothing
        Me.optPeriod.Font = Nothing
        Me.optPeriod.Name = "optPeriod"
        '
        'optPliri
        '
        Me.optPliri.AccessibleDescription = Nothing
        Me.optPliri.AccessibleName = Nothing
        resources.ApplyResources(Me.optPliri, "optPliri")
        Me.optPliri.BackgroundImage = Nothing
        Me.optPliri.Font = Nothing
        Me.optPliri.Name = "optPliri"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'frmReportAsfalistikaTameiaSynolla
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportAsfalistikaTameiaSynolla"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.PrintControl, 0)
        CType(Me.fController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdReport As System.Windows.Forms.Button
    Friend WithEvents dateEws As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateApo As System.Windows.Forms.DateTimePicker
    Friend WithEvents optPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents optPliri As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
