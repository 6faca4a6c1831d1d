<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportProsarmosimi
    Inherits DevExpress.XtraPrinting.Preview.PrintPreviewFormEx

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportProsarmosimi))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chSelides = New System.Windows.Forms.CheckBox()
        Me.chDate = New System.Windows.Forms.CheckBox()
        Me.chYpografi = New System.Windows.Forms.CheckBox()
        Me.btnCreateReport = New System.Windows.Forms.Button()
        Me.txtKeimeno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        CType(Me.fController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fController
        '
        Me.fController.PropertiesBar.AllowLinkLighting = False
        '
        'PrintControl
        '
        resources.ApplyResources(Me.PrintControl, "PrintControl")
        Me.PrintControl.PrintingSystem = Me.PrintingSystem1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chSelides)
        Me.Panel1.Controls.Add(Me.chDate)
        Me.Panel1.Controls.Add(Me.chYpografi)
        Me.Panel1.Controls.Add(Me.btnCreateReport)
        Me.Panel1.Controls.Add(Me.txtKeimeno)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtTitle)
        Me.Panel1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'chSelides
        '
        Me.chSelides.Checked = True
        Me.chSelides.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chSelides, "chSelides")
        Me.chSelides.Name = "chSelides"
        '
        'chDate
        '
        Me.chDate.Checked = True
        Me.chDate.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chDate, "chDate")
        Me.chDate.Name = "chDate"
        '
        'chYpografi
        '
        Me.chYpografi.Checked = True
        Me.chYpografi.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chYpografi, "chYpografi")
        Me.chYpografi.Name = "chYpografi"
        '
        'btnCreateReport
        '
        resources.ApplyResources(Me.btnCreateReport, "btnCreateReport")
        Me.btnCreateReport.Name = "btnCreateReport"
        '
        'txtKeimeno
        '
        Me.txtKeimeno.AcceptsReturn = True
        resources.ApplyResources(Me.txtKeimeno, "txtKeimeno")
        Me.txtKeimeno.Name = "txtKeimeno"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtTitle
        '
        resources.ApplyResources(Me.txtTitle, "txtTitle")
        Me.txtTitle.Name = "txtTitle"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'frmReportProsarmosimi
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportProsarmosimi"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.PrintControl, 0)
        CType(Me.fController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chSelides As System.Windows.Forms.CheckBox
    Friend WithEvents chDate As System.Windows.Forms.CheckBox
    Friend WithEvents chYpografi As System.Windows.Forms.CheckBox
    Friend WithEvents btnCreateReport As System.Windows.Forms.Button
    Friend WithEvents txtKeimeno As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
End Class
