<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportListAsthenwnLogariasmoiX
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optPliri = New System.Windows.Forms.RadioButton()
        Me.optPeriod = New System.Windows.Forms.RadioButton()
        Me.dateApo = New System.Windows.Forms.DateTimePicker()
        Me.dateEws = New System.Windows.Forms.DateTimePicker()
        Me.cmdReport = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdReport)
        Me.Panel1.Controls.Add(Me.dateEws)
        Me.Panel1.Controls.Add(Me.dateApo)
        Me.Panel1.Controls.Add(Me.optPeriod)
        Me.Panel1.Controls.Add(Me.optPliri)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 41)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Range:"
        '
        'optPliri
        '
        Me.optPliri.Location = New System.Drawing.Point(74, 8)
        Me.optPliri.Name = "optPliri"
        Me.optPliri.Size = New System.Drawing.Size(121, 20)
        Me.optPliri.TabIndex = 1
        Me.optPliri.Text = "Whole history"
        '
        'optPeriod
        '
        Me.optPeriod.Location = New System.Drawing.Point(201, 8)
        Me.optPeriod.Name = "optPeriod"
        Me.optPeriod.Size = New System.Drawing.Size(80, 20)
        Me.optPeriod.TabIndex = 2
        Me.optPeriod.Text = "Period"
        '
        'dateApo
        '
        Me.dateApo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateApo.Location = New System.Drawing.Point(287, 8)
        Me.dateApo.Name = "dateApo"
        Me.dateApo.Size = New System.Drawing.Size(140, 20)
        Me.dateApo.TabIndex = 3
        '
        'dateEws
        '
        Me.dateEws.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEws.Location = New System.Drawing.Point(433, 8)
        Me.dateEws.Name = "dateEws"
        Me.dateEws.Size = New System.Drawing.Size(140, 20)
        Me.dateEws.TabIndex = 4
        '
        'cmdReport
        '
        Me.cmdReport.Location = New System.Drawing.Point(579, 7)
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(90, 25)
        Me.cmdReport.TabIndex = 5
        Me.cmdReport.Text = "Report"
        '
        'frmReportListAsthenwnLogariasmoiX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportListAsthenwnLogariasmoiX"
        Me.Text = "Patients' accounts"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.PrintControl, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optPliri As System.Windows.Forms.RadioButton
    Friend WithEvents optPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents dateApo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateEws As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdReport As System.Windows.Forms.Button
End Class
