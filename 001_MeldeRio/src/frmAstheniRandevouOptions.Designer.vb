<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAstheniRandevouOptions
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
        Me.lblWorkDays = New DevExpress.XtraEditors.LabelControl()
        Me.chWorkDayMonday = New DevExpress.XtraEditors.CheckEdit()
        Me.chWorkDayTuesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chWorkDayWednesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chWorkDayThursday = New DevExpress.XtraEditors.CheckEdit()
        Me.chWorkDayFriday = New DevExpress.XtraEditors.CheckEdit()
        Me.chWorkDaySaturday = New DevExpress.XtraEditors.CheckEdit()
        Me.chWorkDaySunday = New DevExpress.XtraEditors.CheckEdit()
        Me.lblOrarioEnarksi = New DevExpress.XtraEditors.LabelControl()
        Me.spinOrarioEnarksi = New DevExpress.XtraEditors.SpinEdit()
        Me.lblOrarioLiksi = New DevExpress.XtraEditors.LabelControl()
        Me.spinOrarioLiksi = New DevExpress.XtraEditors.SpinEdit()
        Me.chShowAllAppointments = New DevExpress.XtraEditors.CheckEdit()
        Me.lblHmeresEmfanisis = New DevExpress.XtraEditors.LabelControl()
        Me.spinHmeresEmfanisis = New DevExpress.XtraEditors.SpinEdit()
        Me.chAutoKatastasi = New DevExpress.XtraEditors.CheckEdit()
        Me.chAutoDelete = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblWorkDays
        '
        Me.lblWorkDays.Location = New System.Drawing.Point(12, 15)
        Me.lblWorkDays.Name = "lblWorkDays"
        Me.lblWorkDays.Size = New System.Drawing.Size(150, 13)
        Me.lblWorkDays.TabIndex = 0
        Me.lblWorkDays.Text = "Work days"
        '
        'chWorkDayMonday
        '
        Me.chWorkDayMonday.Location = New System.Drawing.Point(12, 35)
        Me.chWorkDayMonday.Name = "chWorkDayMonday"
        Me.chWorkDayMonday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDayMonday.TabIndex = 1
        Me.chWorkDayMonday.Text = "Monday"
        '
        'chWorkDayTuesday
        '
        Me.chWorkDayTuesday.Location = New System.Drawing.Point(122, 35)
        Me.chWorkDayTuesday.Name = "chWorkDayTuesday"
        Me.chWorkDayTuesday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDayTuesday.TabIndex = 2
        Me.chWorkDayTuesday.Text = "Tuesday"
        '
        'chWorkDayWednesday
        '
        Me.chWorkDayWednesday.Location = New System.Drawing.Point(232, 35)
        Me.chWorkDayWednesday.Name = "chWorkDayWednesday"
        Me.chWorkDayWednesday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDayWednesday.TabIndex = 3
        Me.chWorkDayWednesday.Text = "Wednesday"
        '
        'chWorkDayThursday
        '
        Me.chWorkDayThursday.Location = New System.Drawing.Point(342, 35)
        Me.chWorkDayThursday.Name = "chWorkDayThursday"
        Me.chWorkDayThursday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDayThursday.TabIndex = 4
        Me.chWorkDayThursday.Text = "Thursday"
        '
        'chWorkDayFriday
        '
        Me.chWorkDayFriday.Location = New System.Drawing.Point(12, 60)
        Me.chWorkDayFriday.Name = "chWorkDayFriday"
        Me.chWorkDayFriday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDayFriday.TabIndex = 5
        Me.chWorkDayFriday.Text = "Friday"
        '
        'chWorkDaySaturday
        '
        Me.chWorkDaySaturday.Location = New System.Drawing.Point(122, 60)
        Me.chWorkDaySaturday.Name = "chWorkDaySaturday"
        Me.chWorkDaySaturday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDaySaturday.TabIndex = 6
        Me.chWorkDaySaturday.Text = "Saturday"
        '
        'chWorkDaySunday
        '
        Me.chWorkDaySunday.Location = New System.Drawing.Point(232, 60)
        Me.chWorkDaySunday.Name = "chWorkDaySunday"
        Me.chWorkDaySunday.Size = New System.Drawing.Size(105, 19)
        Me.chWorkDaySunday.TabIndex = 7
        Me.chWorkDaySunday.Text = "Sunday"
        '
        'lblOrarioEnarksi
        '
        Me.lblOrarioEnarksi.Location = New System.Drawing.Point(12, 100)
        Me.lblOrarioEnarksi.Name = "lblOrarioEnarksi"
        Me.lblOrarioEnarksi.Size = New System.Drawing.Size(150, 13)
        Me.lblOrarioEnarksi.TabIndex = 8
        Me.lblOrarioEnarksi.Text = "Work hours from"
        '
        'spinOrarioEnarksi
        '
        Me.spinOrarioEnarksi.Location = New System.Drawing.Point(170, 97)
        Me.spinOrarioEnarksi.Name = "spinOrarioEnarksi"
        Me.spinOrarioEnarksi.Size = New System.Drawing.Size(60, 20)
        Me.spinOrarioEnarksi.TabIndex = 9
        Me.spinOrarioEnarksi.Properties.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.spinOrarioEnarksi.Properties.MaxValue = New Decimal(New Integer() {23, 0, 0, 0})
        Me.spinOrarioEnarksi.Properties.IsFloatValue = False
        '
        'lblOrarioLiksi
        '
        Me.lblOrarioLiksi.Location = New System.Drawing.Point(240, 100)
        Me.lblOrarioLiksi.Name = "lblOrarioLiksi"
        Me.lblOrarioLiksi.Size = New System.Drawing.Size(40, 13)
        Me.lblOrarioLiksi.TabIndex = 10
        Me.lblOrarioLiksi.Text = "to"
        '
        'spinOrarioLiksi
        '
        Me.spinOrarioLiksi.Location = New System.Drawing.Point(285, 97)
        Me.spinOrarioLiksi.Name = "spinOrarioLiksi"
        Me.spinOrarioLiksi.Size = New System.Drawing.Size(60, 20)
        Me.spinOrarioLiksi.TabIndex = 11
        Me.spinOrarioLiksi.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinOrarioLiksi.Properties.MaxValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.spinOrarioLiksi.Properties.IsFloatValue = False
        '
        'chShowAllAppointments
        '
        Me.chShowAllAppointments.Location = New System.Drawing.Point(12, 130)
        Me.chShowAllAppointments.Name = "chShowAllAppointments"
        Me.chShowAllAppointments.Size = New System.Drawing.Size(400, 19)
        Me.chShowAllAppointments.TabIndex = 12
        Me.chShowAllAppointments.Text = "Load the appointments of the dates shown"
        '
        'lblHmeresEmfanisis
        '
        Me.lblHmeresEmfanisis.Location = New System.Drawing.Point(30, 158)
        Me.lblHmeresEmfanisis.Name = "lblHmeresEmfanisis"
        Me.lblHmeresEmfanisis.Size = New System.Drawing.Size(250, 13)
        Me.lblHmeresEmfanisis.TabIndex = 13
        Me.lblHmeresEmfanisis.Text = "Otherwise load the appointments of the last days"
        '
        'spinHmeresEmfanisis
        '
        Me.spinHmeresEmfanisis.Location = New System.Drawing.Point(285, 155)
        Me.spinHmeresEmfanisis.Name = "spinHmeresEmfanisis"
        Me.spinHmeresEmfanisis.Size = New System.Drawing.Size(60, 20)
        Me.spinHmeresEmfanisis.TabIndex = 14
        Me.spinHmeresEmfanisis.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinHmeresEmfanisis.Properties.MaxValue = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.spinHmeresEmfanisis.Properties.IsFloatValue = False
        '
        'chAutoKatastasi
        '
        Me.chAutoKatastasi.Location = New System.Drawing.Point(12, 188)
        Me.chAutoKatastasi.Name = "chAutoKatastasi"
        Me.chAutoKatastasi.Size = New System.Drawing.Size(400, 19)
        Me.chAutoKatastasi.TabIndex = 15
        Me.chAutoKatastasi.Text = "New appointments change their status automatically"
        '
        'chAutoDelete
        '
        Me.chAutoDelete.Location = New System.Drawing.Point(12, 213)
        Me.chAutoDelete.Name = "chAutoDelete"
        Me.chAutoDelete.Size = New System.Drawing.Size(400, 19)
        Me.chAutoDelete.TabIndex = 16
        Me.chAutoDelete.Text = "New appointments are deleted automatically"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(264, 250)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(355, 250)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = "Close"
        '
        'frmAstheniRandevouOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 290)
        Me.Controls.Add(Me.lblWorkDays)
        Me.Controls.Add(Me.chWorkDayMonday)
        Me.Controls.Add(Me.chWorkDayTuesday)
        Me.Controls.Add(Me.chWorkDayWednesday)
        Me.Controls.Add(Me.chWorkDayThursday)
        Me.Controls.Add(Me.chWorkDayFriday)
        Me.Controls.Add(Me.chWorkDaySaturday)
        Me.Controls.Add(Me.chWorkDaySunday)
        Me.Controls.Add(Me.lblOrarioEnarksi)
        Me.Controls.Add(Me.spinOrarioEnarksi)
        Me.Controls.Add(Me.lblOrarioLiksi)
        Me.Controls.Add(Me.spinOrarioLiksi)
        Me.Controls.Add(Me.chShowAllAppointments)
        Me.Controls.Add(Me.lblHmeresEmfanisis)
        Me.Controls.Add(Me.spinHmeresEmfanisis)
        Me.Controls.Add(Me.chAutoKatastasi)
        Me.Controls.Add(Me.chAutoDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.AcceptButton = Me.btnSave
        Me.CancelButton = Me.btnClose
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.Name = "frmAstheniRandevouOptions"
        Me.ShowIcon = False
        Me.Text = "Appointment book options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWorkDays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chWorkDayMonday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chWorkDayTuesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chWorkDayWednesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chWorkDayThursday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chWorkDayFriday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chWorkDaySaturday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chWorkDaySunday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblOrarioEnarksi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinOrarioEnarksi As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblOrarioLiksi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinOrarioLiksi As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chShowAllAppointments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblHmeresEmfanisis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinHmeresEmfanisis As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chAutoKatastasi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chAutoDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
