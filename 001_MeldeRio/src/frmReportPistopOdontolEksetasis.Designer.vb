<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportPistopOdontolEksetasis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportPistopOdontolEksetasis))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCreateReport = New System.Windows.Forms.Button()
        Me.txtXrisi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStoixeia = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.fController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fController
        '
        Me.fController.PropertiesBar.AllowLinkLighting = False
        '
        'PrintControl
        '
        DirectCast(Me, DevExpress.XtraPrinting.Preview.PrintPreviewFormExBase).PrintControl.AccessibleDescription = Nothing
        DirectCast(Me, DevExpress.XtraPrinting.Preview.PrintPreviewFormExBase).PrintControl.AccessibleName = Nothing
        resources.ApplyResources(DirectCast(Me, DevExpress.XtraPrinting.Preview.PrintPreviewFormExBase).PrintControl, "PrintControl")
        DirectCast(Me, DevExpress.XtraPrinting.Preview.PrintPreviewFormExBase).PrintControl.BackgroundImage = Nothing
        DirectCast(Me, DevExpress.XtraPrinting.Preview.PrintPreviewFormExBase).PrintControl.Font = Nothing
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.btnCreateReport)
        Me.Panel1.Controls.Add(Me.txtXrisi)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtStoixeia)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'btnCreateReport
        '
        Me.btnCreateReport.AccessibleDescription = Nothing
        Me.btnCreateReport.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCreateReport, "btnCreateReport")
        Me.btnCreateReport.BackgroundImage = Nothing
        Me.btnCreateReport.Font = Nothing
        Me.btnCreateReport.Name = "btnCreateReport"
        '
        'txtXrisi
        '
        Me.txtXrisi.AccessibleDescription = Nothing
        Me.txtXrisi.AccessibleName = Nothing
        resources.ApplyResources(Me.txtXrisi, "txtXrisi")
        Me.txtXrisi.BackgroundImage = Nothing
        Me.txtXrisi.Font = Nothing
        Me.txtXrisi.Name = "txtXrisi"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'txtStoixeia
        '
        Me.txtStoixeia.AccessibleDescription = Nothing
        Me.txtStoixeia.AccessibleName = Nothing
        resources.ApplyResources(Me.txtStoixeia, "txtStoixeia")
        Me.txtStoixeia.BackgroundImage = Nothing
        Me.txtStoixeia.Font = Nothing
        Me.txtStoixeia.Name = "txtStoixeia"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'frmReportPistopOdontolEksetasis
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportPistopOdontolEksetasis"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(DirectCast(Me, DevExpress.XtraPrinting.Preview.PrintPreviewFormExBase).PrintControl, 0)
        CType(Me.fController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCreateReport As System.Windows.Forms.Button
    Friend WithEvents txtXrisi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStoixeia As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
