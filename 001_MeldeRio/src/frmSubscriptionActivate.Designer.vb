<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubscriptionActivate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubscriptionActivate))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnActivate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSerial = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblConnecting = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'btnActivate
        '
        resources.ApplyResources(Me.btnActivate, "btnActivate")
        Me.btnActivate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnActivate.LookAndFeel.UseWindowsXPTheme = True
        Me.btnActivate.Name = "btnActivate"
        '
        'txtSerial
        '
        resources.ApplyResources(Me.txtSerial, "txtSerial")
        Me.txtSerial.Name = "txtSerial"
        '
        'lblConnecting
        '
        resources.ApplyResources(Me.lblConnecting, "lblConnecting")
        Me.lblConnecting.Name = "lblConnecting"
        '
        'frmSubscriptionActivate
        '
        Me.AcceptButton = Me.btnActivate
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblConnecting)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubscriptionActivate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.txtSerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnActivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSerial As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblConnecting As DevExpress.XtraEditors.LabelControl
End Class
