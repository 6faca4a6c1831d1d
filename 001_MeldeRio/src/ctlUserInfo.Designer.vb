<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlUserInfo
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
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblLastName = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lblProviderType = New DevExpress.XtraEditors.LabelControl()
        Me.cboProviderType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRole = New DevExpress.XtraEditors.LabelControl()
        Me.cboRole = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chInactive = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProviderType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(90, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(110, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(220, 20)
        Me.txtName.TabIndex = 1
        '
        'lblLastName
        '
        Me.lblLastName.Location = New System.Drawing.Point(12, 41)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(90, 13)
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "Last name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(110, 38)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(220, 20)
        Me.txtLastName.TabIndex = 3
        '
        'lblProviderType
        '
        Me.lblProviderType.Location = New System.Drawing.Point(12, 67)
        Me.lblProviderType.Name = "lblProviderType"
        Me.lblProviderType.Size = New System.Drawing.Size(90, 13)
        Me.lblProviderType.TabIndex = 4
        Me.lblProviderType.Text = "Kind"
        '
        'cboProviderType
        '
        Me.cboProviderType.Location = New System.Drawing.Point(110, 64)
        Me.cboProviderType.Name = "cboProviderType"
        Me.cboProviderType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboProviderType.Size = New System.Drawing.Size(220, 20)
        Me.cboProviderType.TabIndex = 5
        '
        'lblRole
        '
        Me.lblRole.Location = New System.Drawing.Point(12, 93)
        Me.lblRole.Name = "lblRole"
        Me.lblRole.Size = New System.Drawing.Size(90, 13)
        Me.lblRole.TabIndex = 6
        Me.lblRole.Text = "Role"
        '
        'cboRole
        '
        Me.cboRole.Location = New System.Drawing.Point(110, 90)
        Me.cboRole.Name = "cboRole"
        Me.cboRole.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboRole.Size = New System.Drawing.Size(220, 20)
        Me.cboRole.TabIndex = 7
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(12, 119)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(90, 13)
        Me.lblPassword.TabIndex = 8
        Me.lblPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(110, 116)
        Me.txtPassword.MaxLength = 32
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtPassword.TabIndex = 9
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'chInactive
        '
        Me.chInactive.Location = New System.Drawing.Point(108, 142)
        Me.chInactive.Name = "chInactive"
        Me.chInactive.Properties.Caption = "Inactive"
        Me.chInactive.Size = New System.Drawing.Size(220, 19)
        Me.chInactive.TabIndex = 10
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(174, 176)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(255, 176)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Close"
        '
        'ctlUserInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.lblProviderType)
        Me.Controls.Add(Me.cboProviderType)
        Me.Controls.Add(Me.lblRole)
        Me.Controls.Add(Me.cboRole)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.chInactive)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "ctlUserInfo"
        Me.Size = New System.Drawing.Size(345, 212)
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProviderType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chInactive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLastName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProviderType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProviderType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblRole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboRole As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
