<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportProteinomenoSxedioTherapeias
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportProteinomenoSxedioTherapeias))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChNote = New DevExpress.XtraEditors.CheckEdit
        Me.cmdCopyAsImage = New DevExpress.XtraEditors.SimpleButton
        Me.SpinEditCopies = New DevExpress.XtraEditors.SpinEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChImerominia = New DevExpress.XtraEditors.CheckEdit
        Me.ChYpografiAstheni = New DevExpress.XtraEditors.CheckEdit
        Me.ChStoixeiaAstheni = New DevExpress.XtraEditors.CheckEdit
        Me.ChStoixeiaIatreiou = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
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
        CType(Me.ChNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChImerominia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChYpografiAstheni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChStoixeiaAstheni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChStoixeiaIatreiou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Controls.Add(Me.ChNote)
        Me.Panel1.Controls.Add(Me.cmdCopyAsImage)
        Me.Panel1.Controls.Add(Me.SpinEditCopies)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ChImerominia)
        Me.Panel1.Controls.Add(Me.ChYpografiAstheni)
        Me.Panel1.Controls.Add(Me.ChStoixeiaAstheni)
        Me.Panel1.Controls.Add(Me.ChStoixeiaIatreiou)
        Me.Panel1.Controls.Add(Me.GroupBox2)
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
        'ChNote
        '
        resources.ApplyResources(Me.ChNote, "ChNote")
        Me.ChNote.Name = "ChNote"
        Me.ChNote.Properties.Caption = resources.GetString("ChNote.Properties.Caption")
        '
        'cmdCopyAsImage
        '
        resources.ApplyResources(Me.cmdCopyAsImage, "cmdCopyAsImage")
        Me.cmdCopyAsImage.Name = "cmdCopyAsImage"
        '
        'SpinEditCopies
        '
        resources.ApplyResources(Me.SpinEditCopies, "SpinEditCopies")
        Me.SpinEditCopies.Name = "SpinEditCopies"
        Me.SpinEditCopies.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditCopies.Properties.Mask.EditMask = resources.GetString("SpinEditCopies.Properties.Mask.EditMask")
        Me.SpinEditCopies.Properties.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.SpinEditCopies.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'ChImerominia
        '
        resources.ApplyResources(Me.ChImerominia, "ChImerominia")
        Me.ChImerominia.Name = "ChImerominia"
        Me.ChImerominia.Properties.Caption = resources.GetString("ChImerominia.Properties.Caption")
        '
        'ChYpografiAstheni
        '
        resources.ApplyResources(Me.ChYpografiAstheni, "ChYpografiAstheni")
        Me.ChYpografiAstheni.Name = "ChYpografiAstheni"
        Me.ChYpografiAstheni.Properties.Caption = resources.GetString("ChYpografiAstheni.Properties.Caption")
        '
        'ChStoixeiaAstheni
        '
        resources.ApplyResources(Me.ChStoixeiaAstheni, "ChStoixeiaAstheni")
        Me.ChStoixeiaAstheni.Name = "ChStoixeiaAstheni"
        Me.ChStoixeiaAstheni.Properties.Caption = resources.GetString("ChStoixeiaAstheni.Properties.Caption")
        '
        'ChStoixeiaIatreiou
        '
        resources.ApplyResources(Me.ChStoixeiaIatreiou, "ChStoixeiaIatreiou")
        Me.ChStoixeiaIatreiou.Name = "ChStoixeiaIatreiou"
        Me.ChStoixeiaIatreiou.Properties.Caption = resources.GetString("ChStoixeiaIatreiou.Properties.Caption")
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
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
        'frmReportProteinomenoSxedioTherapeias
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PicChart)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportProteinomenoSxedioTherapeias"
        CType(Me.fController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ChNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChImerominia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChYpografiAstheni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChStoixeiaAstheni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChStoixeiaIatreiou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chOtherDoctorTreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chTreatmentPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chExistingTreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chOtherDoctorTreatment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chTreatmentPlan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chExistingTreatment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdReport As System.Windows.Forms.Button
    Friend WithEvents dateEws As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateApo As System.Windows.Forms.DateTimePicker
    Friend WithEvents optPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents optPliri As System.Windows.Forms.RadioButton
    Friend WithEvents txtProepilegmenosAsthenis As System.Windows.Forms.TextBox
    Friend WithEvents lblAsthenis As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChStoixeiaAstheni As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChStoixeiaIatreiou As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChImerominia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChYpografiAstheni As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PicChart As System.Windows.Forms.PictureBox
    Friend WithEvents SpinEditCopies As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdCopyAsImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChNote As DevExpress.XtraEditors.CheckEdit
End Class
