<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportGnwmatefsi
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStoixeia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtKeimeno = New System.Windows.Forms.TextBox()
        Me.btnCreateReport = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCreateReport)
        Me.Panel1.Controls.Add(Me.txtKeimeno)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtStoixeia)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 120)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Patient:"
        '
        'txtStoixeia
        '
        Me.txtStoixeia.Location = New System.Drawing.Point(84, 8)
        Me.txtStoixeia.Name = "txtStoixeia"
        Me.txtStoixeia.Size = New System.Drawing.Size(600, 20)
        Me.txtStoixeia.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Opinion:"
        '
        'txtKeimeno
        '
        Me.txtKeimeno.Location = New System.Drawing.Point(84, 34)
        Me.txtKeimeno.Multiline = True
        Me.txtKeimeno.Name = "txtKeimeno"
        Me.txtKeimeno.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKeimeno.Size = New System.Drawing.Size(600, 78)
        Me.txtKeimeno.TabIndex = 3
        '
        'btnCreateReport
        '
        Me.btnCreateReport.Location = New System.Drawing.Point(694, 7)
        Me.btnCreateReport.Name = "btnCreateReport"
        Me.btnCreateReport.Size = New System.Drawing.Size(90, 25)
        Me.btnCreateReport.TabIndex = 4
        Me.btnCreateReport.Text = "Report"
        '
        'frmReportGnwmatefsi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportGnwmatefsi"
        Me.Text = "Medical opinion"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.PrintControl, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStoixeia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtKeimeno As System.Windows.Forms.TextBox
    Friend WithEvents btnCreateReport As System.Windows.Forms.Button
End Class
