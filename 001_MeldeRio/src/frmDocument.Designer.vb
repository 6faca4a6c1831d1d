<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocument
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocument))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtOnomateponimo = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSimioseis = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtDateAdded = New DevExpress.XtraEditors.DateEdit()
        Me.CtlPicEdit1 = New MeldeRio.ctlPicEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFileTitle = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFileExtension = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtOnomateponimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDateAdded.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDateAdded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtOnomateponimo
        '
        Me.txtOnomateponimo.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.txtOnomateponimo, "txtOnomateponimo")
        Me.txtOnomateponimo.Name = "txtOnomateponimo"
        Me.txtOnomateponimo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("txtOnomateponimo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("txtOnomateponimo.Properties.Buttons1"), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons2"), Integer), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons3"), Boolean), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons4"), Boolean), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons5"), Boolean), CType(resources.GetObject("txtOnomateponimo.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("txtOnomateponimo.Properties.Buttons7"), Nothing, Nothing, CType(resources.GetObject("txtOnomateponimo.Properties.Buttons8"), Boolean))})
        Me.txtOnomateponimo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtOnomateponimo.Properties.LookAndFeel.UseWindowsXPTheme = True
        Me.txtOnomateponimo.Properties.ReadOnly = True
        Me.txtOnomateponimo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtSimioseis
        '
        Me.txtSimioseis.AcceptsReturn = True
        resources.ApplyResources(Me.txtSimioseis, "txtSimioseis")
        Me.txtSimioseis.Name = "txtSimioseis"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Name = "btnClose"
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'dtDateAdded
        '
        Me.dtDateAdded.EditValue = Nothing
        resources.ApplyResources(Me.dtDateAdded, "dtDateAdded")
        Me.dtDateAdded.Name = "dtDateAdded"
        Me.dtDateAdded.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtDateAdded.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtDateAdded.Properties.DisplayFormat.FormatString = "D"
        Me.dtDateAdded.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDateAdded.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'CtlPicEdit1
        '
        Me.CtlPicEdit1.AcceptOnlyImages = False
        resources.ApplyResources(Me.CtlPicEdit1, "CtlPicEdit1")
        Me.CtlPicEdit1.isImage = True
        Me.CtlPicEdit1.Name = "CtlPicEdit1"
        Me.CtlPicEdit1.SelectedFile = Nothing
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtFileTitle
        '
        resources.ApplyResources(Me.txtFileTitle, "txtFileTitle")
        Me.txtFileTitle.Name = "txtFileTitle"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtFileExtension
        '
        resources.ApplyResources(Me.txtFileExtension, "txtFileExtension")
        Me.txtFileExtension.Name = "txtFileExtension"
        '
        'frmDocument
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.txtFileExtension)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtFileTitle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CtlPicEdit1)
        Me.Controls.Add(Me.dtDateAdded)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOnomateponimo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtSimioseis)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LookAndFeel.UseWindowsXPTheme = True
        Me.MinimizeBox = False
        Me.Name = "frmDocument"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.txtOnomateponimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDateAdded.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDateAdded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtOnomateponimo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSimioseis As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtDateAdded As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CtlPicEdit1 As MeldeRio.ctlPicEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFileTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFileExtension As DevExpress.XtraEditors.TextEdit
End Class
