<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlResourcesCheckedListBox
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
        Me.ResourcesCheckedListBox = New MeldeRio.ctlResourcesCheckedListBox.cResourcesCheckedList()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ResourcesCheckedListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'ResourcesCheckedListBox
        '
        Me.ResourcesCheckedListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourcesCheckedListBox.Location = New System.Drawing.Point(0, 0)
        Me.ResourcesCheckedListBox.Name = "ResourcesCheckedListBox"
        Me.ResourcesCheckedListBox.Size = New System.Drawing.Size(180, 124)
        Me.ResourcesCheckedListBox.TabIndex = 0
        '
        'PanelButtons
        '
        Me.PanelButtons.Controls.Add(Me.btnUp)
        Me.PanelButtons.Controls.Add(Me.btnDown)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(0, 124)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(180, 26)
        Me.PanelButtons.TabIndex = 1
        '
        'btnUp
        '
        Me.btnUp.Location = New System.Drawing.Point(2, 2)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(60, 22)
        Me.btnUp.TabIndex = 0
        Me.btnUp.Text = "Up"
        '
        'btnDown
        '
        Me.btnDown.Location = New System.Drawing.Point(64, 2)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(60, 22)
        Me.btnDown.TabIndex = 1
        Me.btnDown.Text = "Down"
        '
        'ctlResourcesCheckedListBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ResourcesCheckedListBox)
        Me.Controls.Add(Me.PanelButtons)
        Me.Name = "ctlResourcesCheckedListBox"
        Me.Size = New System.Drawing.Size(180, 150)
        CType(Me.ResourcesCheckedListBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ResourcesCheckedListBox As MeldeRio.ctlResourcesCheckedListBox.cResourcesCheckedList
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDown As DevExpress.XtraEditors.SimpleButton
End Class
