<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestore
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
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.txtSelectedPath = New System.Windows.Forms.TextBox()
        Me.btnChooseFile = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.btnRestore = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(430, 13)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "The database is replaced by the backup chosen."
        '
        'txtSelectedPath
        '
        Me.txtSelectedPath.Location = New System.Drawing.Point(12, 35)
        Me.txtSelectedPath.Name = "txtSelectedPath"
        Me.txtSelectedPath.Size = New System.Drawing.Size(345, 20)
        Me.txtSelectedPath.TabIndex = 1
        Me.txtSelectedPath.ReadOnly = True
        '
        'btnChooseFile
        '
        Me.btnChooseFile.Location = New System.Drawing.Point(368, 33)
        Me.btnChooseFile.Name = "btnChooseFile"
        Me.btnChooseFile.Size = New System.Drawing.Size(80, 25)
        Me.btnChooseFile.TabIndex = 2
        Me.btnChooseFile.Text = "Choose..."
        '
        'txtOutput
        '
        Me.txtOutput.Location = New System.Drawing.Point(12, 65)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Size = New System.Drawing.Size(436, 210)
        Me.txtOutput.TabIndex = 3
        Me.txtOutput.Multiline = True
        Me.txtOutput.ReadOnly = True
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'btnRestore
        '
        Me.btnRestore.Location = New System.Drawing.Point(277, 290)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(80, 25)
        Me.btnRestore.TabIndex = 4
        Me.btnRestore.Text = "Restore"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(368, 290)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'OpenFileDialog1
        '
        '
        'frmRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 330)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.txtSelectedPath)
        Me.Controls.Add(Me.btnChooseFile)
        Me.Controls.Add(Me.txtOutput)
        Me.Controls.Add(Me.btnRestore)
        Me.Controls.Add(Me.btnClose)
        Me.CancelButton = Me.btnClose
        Me.Name = "frmRestore"
        Me.ShowIcon = False
        Me.Text = "Restore database"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSelectedPath As System.Windows.Forms.TextBox
    Friend WithEvents btnChooseFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents btnRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
