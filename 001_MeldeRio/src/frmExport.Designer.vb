<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport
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
        Me.chContacts = New DevExpress.XtraEditors.CheckEdit()
        Me.chPatients = New DevExpress.XtraEditors.CheckEdit()
        Me.chAppointments = New DevExpress.XtraEditors.CheckEdit()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(370, 13)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Copy to Outlook:"
        '
        'chContacts
        '
        Me.chContacts.Location = New System.Drawing.Point(12, 35)
        Me.chContacts.Name = "chContacts"
        Me.chContacts.Size = New System.Drawing.Size(370, 19)
        Me.chContacts.TabIndex = 1
        Me.chContacts.Text = "Contacts"
        '
        'chPatients
        '
        Me.chPatients.Location = New System.Drawing.Point(12, 60)
        Me.chPatients.Name = "chPatients"
        Me.chPatients.Size = New System.Drawing.Size(370, 19)
        Me.chPatients.TabIndex = 2
        Me.chPatients.Text = "Patients as contacts"
        '
        'chAppointments
        '
        Me.chAppointments.Location = New System.Drawing.Point(12, 85)
        Me.chAppointments.Name = "chAppointments"
        Me.chAppointments.Size = New System.Drawing.Size(370, 19)
        Me.chAppointments.TabIndex = 3
        Me.chAppointments.Text = "Appointments from today on"
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(217, 130)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(80, 25)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "Export"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(308, 130)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'frmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 170)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.chContacts)
        Me.Controls.Add(Me.chPatients)
        Me.Controls.Add(Me.chAppointments)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnClose)
        Me.CancelButton = Me.btnClose
        Me.Name = "frmExport"
        Me.ShowIcon = False
        Me.Text = "Export to Outlook"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chContacts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chPatients As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chAppointments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
