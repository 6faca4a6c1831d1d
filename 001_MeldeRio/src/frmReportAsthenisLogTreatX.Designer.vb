<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportAsthenisLogTreatΧ
    Inherits DevExpress.XtraPrinting.Preview.PrintPreviewFormEx

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportAsthenisLogTreatΧ))
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.chOtherDoctorTreatment = New DevExpress.XtraEditors.CheckEdit
    Me.chTreatmentPlan = New DevExpress.XtraEditors.CheckEdit
    Me.chExistingTreatment = New DevExpress.XtraEditors.CheckEdit
    Me.Label1 = New System.Windows.Forms.Label
    Me.cmdReport = New System.Windows.Forms.Button
    Me.dateEws = New System.Windows.Forms.DateTimePicker
    Me.dateApo = New System.Windows.Forms.DateTimePicker
    Me.optPeriod = New System.Windows.Forms.RadioButton
    Me.optPliri = New System.Windows.Forms.RadioButton
    Me.txtProepilegmenosAsthenis = New System.Windows.Forms.TextBox
    Me.lblAsthenis = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.PicChart = New System.Windows.Forms.PictureBox
    CType(Me.fController, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    CType(Me.chOtherDoctorTreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chTreatmentPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chExistingTreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PicChart, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'fController
    '
    Me.fController.PropertiesBar.AllowLinkLighting = False
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.GroupBox1)
    Me.Panel1.Controls.Add(Me.chOtherDoctorTreatment)
    Me.Panel1.Controls.Add(Me.chTreatmentPlan)
    Me.Panel1.Controls.Add(Me.chExistingTreatment)
    Me.Panel1.Controls.Add(Me.Label1)
    Me.Panel1.Controls.Add(Me.cmdReport)
    Me.Panel1.Controls.Add(Me.dateEws)
    Me.Panel1.Controls.Add(Me.dateApo)
    Me.Panel1.Controls.Add(Me.optPeriod)
    Me.Panel1.Controls.Add(Me.optPliri)
    Me.Panel1.Controls.Add(Me.txtProepilegmenosAsthenis)
    Me.Panel1.Controls.Add(Me.lblAsthenis)
    Me.Panel1.Controls.Add(Me.Label2)
    resources.ApplyResources(Me.Panel1, "Panel1")
    Me.Panel1.Name = "Panel1"
    '
    'GroupBox1
    '
    resources.ApplyResources(Me.GroupBox1, "GroupBox1")
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.TabStop = False
    '
    'chOtherDoctorTreatment
    '
    resources.ApplyResources(Me.chOtherDoctorTreatment, "chOtherDoctorTreatment")
    Me.chOtherDoctorTreatment.Name = "chOtherDoctorTreatment"
    Me.chOtherDoctorTreatment.Properties.Caption = resources.GetString("chOtherDoctorTreatment.Properties.Caption")
    '
    'chTreatmentPlan
    '
    resources.ApplyResources(Me.chTreatmentPlan, "chTreatmentPlan")
    Me.chTreatmentPlan.Name = "chTreatmentPlan"
    Me.chTreatmentPlan.Properties.Caption = resources.GetString("chTreatmentPlan.Properties.Caption")
    '
    'chExistingTreatment
    '
    resources.ApplyResources(Me.chExistingTreatment, "chExistingTreatment")
    Me.chExistingTreatment.Name = "chExistingTreatment"
    Me.chExistingTreatment.Properties.Caption = resources.GetString("chExistingTreatment.Properties.Caption")
    '
    'Label1
    '
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
    resources.ApplyResources(Me.Label1, "Label1")
    Me.Label1.Name = "Label1"
    '
    'cmdReport
    '
    resources.ApplyResources(Me.cmdReport, "cmdReport")
    Me.cmdReport.Name = "cmdReport"
    '
    'dateEws
    '
    Me.dateEws.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    resources.ApplyResources(Me.dateEws, "dateEws")
    Me.dateEws.Name = "dateEws"
    '
    'dateApo
    '
    resources.ApplyResources(Me.dateApo, "dateApo")
    Me.dateApo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dateApo.Name = "dateApo"
    '
    'optPeriod
    '
    resources.ApplyResources(Me.optPeriod, "optPeriod")
    Me.optPeriod.Name = "optPeriod"
    '
    'optPliri
    '
    resources.ApplyResources(Me.optPliri, "optPliri")
    Me.optPliri.Name = "optPliri"
    '
    'txtProepilegmenosAsthenis
    '
    Me.txtProepilegmenosAsthenis.Cursor = System.Windows.Forms.Cursors.Hand
    resources.ApplyResources(Me.txtProepilegmenosAsthenis, "txtProepilegmenosAsthenis")
    Me.txtProepilegmenosAsthenis.Name = "txtProepilegmenosAsthenis"
    Me.txtProepilegmenosAsthenis.ReadOnly = True
    '
    'lblAsthenis
    '
    Me.lblAsthenis.Cursor = System.Windows.Forms.Cursors.Hand
    resources.ApplyResources(Me.lblAsthenis, "lblAsthenis")
    Me.lblAsthenis.Name = "lblAsthenis"
    '
    'Label2
    '
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.Name = "Label2"
    '
    'PicChart
    '
    resources.ApplyResources(Me.PicChart, "PicChart")
    Me.PicChart.Name = "PicChart"
    Me.PicChart.TabStop = False
    '
    'frmReportAsthenisLogTreatΧ
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.PicChart)
    Me.Controls.Add(Me.Panel1)
    Me.Name = "frmReportAsthenisLogTreatΧ"
    CType(Me.fController, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    CType(Me.chOtherDoctorTreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chTreatmentPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chExistingTreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PicChart, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents cmdReport As System.Windows.Forms.Button
  Friend WithEvents dateEws As System.Windows.Forms.DateTimePicker
  Friend WithEvents dateApo As System.Windows.Forms.DateTimePicker
  Friend WithEvents optPeriod As System.Windows.Forms.RadioButton
  Friend WithEvents optPliri As System.Windows.Forms.RadioButton
  Friend WithEvents txtProepilegmenosAsthenis As System.Windows.Forms.TextBox
  Friend WithEvents lblAsthenis As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents PicChart As System.Windows.Forms.PictureBox
  Friend WithEvents chTreatmentPlan As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chExistingTreatment As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents chOtherDoctorTreatment As DevExpress.XtraEditors.CheckEdit
End Class
