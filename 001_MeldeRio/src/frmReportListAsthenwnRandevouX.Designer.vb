<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportListAsthenwnRandevouX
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
        'dateApo
        '
        Me.dateApo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateApo.Location = New System.Drawing.Point(74, 8)
        Me.dateApo.Name = "dateApo"
        Me.dateApo.Size = New System.Drawing.Size(140, 20)
        Me.dateApo.TabIndex = 1
        '
        'dateEws
        '
        Me.dateEws.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEws.Location = New System.Drawing.Point(220, 8)
        Me.dateEws.Name = "dateEws"
        Me.dateEws.Size = New System.Drawing.Size(140, 20)
        Me.dateEws.TabIndex = 2
        '
        'cmdReport
        '
        Me.cmdReport.Location = New System.Drawing.Point(366, 7)
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(90, 25)
        Me.cmdReport.TabIndex = 3
        Me.cmdReport.Text = "Report"
        '
        'frmReportListAsthenwnRandevouX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportListAsthenwnRandevouX"
        Me.Text = "Patients with appointments next week"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.PrintControl, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dateApo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateEws As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdReport As System.Windows.Forms.Button
End Class
