<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecall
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
        Me.lblRecallDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtRecallDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblRecallNotes = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecallNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.chRecalled = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblRecallDate
        '
        Me.lblRecallDate.Location = New System.Drawing.Point(12, 15)
        Me.lblRecallDate.Name = "lblRecallDate"
        Me.lblRecallDate.Size = New System.Drawing.Size(100, 13)
        Me.lblRecallDate.TabIndex = 0
        Me.lblRecallDate.Text = "Date"
        '
        'dtRecallDate
        '
        Me.dtRecallDate.Location = New System.Drawing.Point(120, 12)
        Me.dtRecallDate.Name = "dtRecallDate"
        Me.dtRecallDate.Size = New System.Drawing.Size(150, 20)
        Me.dtRecallDate.TabIndex = 1
        '
        'lblRecallNotes
        '
        Me.lblRecallNotes.Location = New System.Drawing.Point(12, 45)
        Me.lblRecallNotes.Name = "lblRecallNotes"
        Me.lblRecallNotes.Size = New System.Drawing.Size(100, 13)
        Me.lblRecallNotes.TabIndex = 2
        Me.lblRecallNotes.Text = "Notes"
        '
        'txtRecallNotes
        '
        Me.txtRecallNotes.Location = New System.Drawing.Point(120, 42)
        Me.txtRecallNotes.Name = "txtRecallNotes"
        Me.txtRecallNotes.Size = New System.Drawing.Size(265, 120)
        Me.txtRecallNotes.TabIndex = 3
        '
        'chRecalled
        '
        Me.chRecalled.Location = New System.Drawing.Point(120, 172)
        Me.chRecalled.Name = "chRecalled"
        Me.chRecalled.Size = New System.Drawing.Size(200, 19)
        Me.chRecalled.TabIndex = 4
        Me.chRecalled.Text = "Recalled"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(214, 210)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(305, 210)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        '
        'frmRecall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 250)
        Me.Controls.Add(Me.lblRecallDate)
        Me.Controls.Add(Me.dtRecallDate)
        Me.Controls.Add(Me.lblRecallNotes)
        Me.Controls.Add(Me.txtRecallNotes)
        Me.Controls.Add(Me.chRecalled)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.CancelButton = Me.btnClose
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.Name = "frmRecall"
        Me.ShowIcon = False
        Me.Text = "Recall"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRecallDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtRecallDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblRecallNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecallNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chRecalled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
