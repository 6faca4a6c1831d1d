<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistikaRandevou
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.lblYear = New DevExpress.XtraEditors.LabelControl()
        Me.cboYear = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GridStatistics = New System.Windows.Forms.DataGridView()
        CType(Me.GridStatistics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(12, 15)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(40, 13)
        Me.lblYear.TabIndex = 0
        Me.lblYear.Text = "Year"
        '
        'cboYear
        '
        Me.cboYear.Location = New System.Drawing.Point(60, 12)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.Size = New System.Drawing.Size(100, 20)
        Me.cboYear.TabIndex = 1
        Me.cboYear.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridStatistics
        '
        Me.GridStatistics.Location = New System.Drawing.Point(12, 45)
        Me.GridStatistics.Name = "GridStatistics"
        Me.GridStatistics.Size = New System.Drawing.Size(576, 393)
        Me.GridStatistics.TabIndex = 2
        Me.GridStatistics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridStatistics.AllowUserToAddRows = False
        Me.GridStatistics.AllowUserToDeleteRows = False
        Me.GridStatistics.ReadOnly = True
        Me.GridStatistics.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'frmStatistikaRandevou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 450)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.cboYear)
        Me.Controls.Add(Me.GridStatistics)
        Me.Name = "frmStatistikaRandevou"
        Me.ShowIcon = False
        Me.Text = "Appointment statistics"
        CType(Me.GridStatistics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblYear As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridStatistics As System.Windows.Forms.DataGridView
End Class
