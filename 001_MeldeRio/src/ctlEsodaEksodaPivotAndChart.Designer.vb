<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlEsodaEksodaPivotAndChart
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
        Me.CtlEsodaEksodaPivot1 = New MeldeRio.ctlEsodaEksodaPivot()
        Me.picChart = New System.Windows.Forms.PictureBox()
        CType(Me.picChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CtlEsodaEksodaPivot1
        '
        Me.CtlEsodaEksodaPivot1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlEsodaEksodaPivot1.Location = New System.Drawing.Point(0, 0)
        Me.CtlEsodaEksodaPivot1.Name = "CtlEsodaEksodaPivot1"
        Me.CtlEsodaEksodaPivot1.Size = New System.Drawing.Size(854, 180)
        Me.CtlEsodaEksodaPivot1.TabIndex = 0
        '
        'picChart
        '
        Me.picChart.BackColor = System.Drawing.Color.White
        Me.picChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picChart.Location = New System.Drawing.Point(0, 180)
        Me.picChart.Name = "picChart"
        Me.picChart.Size = New System.Drawing.Size(854, 213)
        Me.picChart.TabIndex = 1
        Me.picChart.TabStop = False
        '
        'ctlEsodaEksodaPivotAndChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picChart)
        Me.Controls.Add(Me.CtlEsodaEksodaPivot1)
        Me.Name = "ctlEsodaEksodaPivotAndChart"
        Me.Size = New System.Drawing.Size(854, 393)
        CType(Me.picChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlEsodaEksodaPivot1 As MeldeRio.ctlEsodaEksodaPivot
    Friend WithEvents picChart As System.Windows.Forms.PictureBox
End Class
