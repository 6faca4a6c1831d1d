<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlProoresEpafesx4
    Inherits ctlFieldBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlProoresEpafesx4))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.EpafesProsolisthisi = New MeldeRio.ctlPerioEpafesParemvoles
        Me.EpafesAristera = New MeldeRio.ctlPerioEpafesParemvoles
        Me.EpafesKentriki = New MeldeRio.ctlPerioEpafesParemvoles
        Me.EpafesDeksia = New MeldeRio.ctlPerioEpafesParemvoles
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.EpafesProsolisthisi, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.EpafesAristera, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.EpafesKentriki, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.EpafesDeksia, 1, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Appearance.DisabledImage = CType(resources.GetObject("LabelControl1.Appearance.DisabledImage"), System.Drawing.Image)
        Me.LabelControl1.Appearance.Font = CType(resources.GetObject("LabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl1.Appearance.GradientMode = CType(resources.GetObject("LabelControl1.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LabelControl1.Appearance.HoverImage = CType(resources.GetObject("LabelControl1.Appearance.HoverImage"), System.Drawing.Image)
        Me.LabelControl1.Appearance.Image = CType(resources.GetObject("LabelControl1.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl1.Appearance.PressedImage = CType(resources.GetObject("LabelControl1.Appearance.PressedImage"), System.Drawing.Image)
        Me.LabelControl1.Name = "LabelControl1"
        '
        'LabelControl2
        '
        resources.ApplyResources(Me.LabelControl2, "LabelControl2")
        Me.LabelControl2.Appearance.DisabledImage = CType(resources.GetObject("LabelControl2.Appearance.DisabledImage"), System.Drawing.Image)
        Me.LabelControl2.Appearance.Font = CType(resources.GetObject("LabelControl2.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl2.Appearance.GradientMode = CType(resources.GetObject("LabelControl2.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LabelControl2.Appearance.HoverImage = CType(resources.GetObject("LabelControl2.Appearance.HoverImage"), System.Drawing.Image)
        Me.LabelControl2.Appearance.Image = CType(resources.GetObject("LabelControl2.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl2.Appearance.PressedImage = CType(resources.GetObject("LabelControl2.Appearance.PressedImage"), System.Drawing.Image)
        Me.LabelControl2.Name = "LabelControl2"
        '
        'LabelControl3
        '
        resources.ApplyResources(Me.LabelControl3, "LabelControl3")
        Me.LabelControl3.Appearance.DisabledImage = CType(resources.GetObject("LabelControl3.Appearance.DisabledImage"), System.Drawing.Image)
        Me.LabelControl3.Appearance.Font = CType(resources.GetObject("LabelControl3.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl3.Appearance.GradientMode = CType(resources.GetObject("LabelControl3.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LabelControl3.Appearance.HoverImage = CType(resources.GetObject("LabelControl3.Appearance.HoverImage"), System.Drawing.Image)
        Me.LabelControl3.Appearance.Image = CType(resources.GetObject("LabelControl3.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl3.Appearance.PressedImage = CType(resources.GetObject("LabelControl3.Appearance.PressedImage"), System.Drawing.Image)
        Me.LabelControl3.Name = "LabelControl3"
        '
        'LabelControl4
        '
        resources.ApplyResources(Me.LabelControl4, "LabelControl4")
        Me.LabelControl4.Appearance.DisabledImage = CType(resources.GetObject("LabelControl4.Appearance.DisabledImage"), System.Drawing.Image)
        Me.LabelControl4.Appearance.Font = CType(resources.GetObject("LabelControl4.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl4.Appearance.GradientMode = CType(resources.GetObject("LabelControl4.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LabelControl4.Appearance.HoverImage = CType(resources.GetObject("LabelControl4.Appearance.HoverImage"), System.Drawing.Image)
        Me.LabelControl4.Appearance.Image = CType(resources.GetObject("LabelControl4.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl4.Appearance.PressedImage = CType(resources.GetObject("LabelControl4.Appearance.PressedImage"), System.Drawing.Image)
        Me.LabelControl4.Name = "LabelControl4"
        '
        'EpafesProsolisthisi
        '
        resources.ApplyResources(Me.EpafesProsolisthisi, "EpafesProsolisthisi")
        Me.EpafesProsolisthisi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EpafesProsolisthisi.Name = "EpafesProsolisthisi"
        '
        'EpafesAristera
        '
        resources.ApplyResources(Me.EpafesAristera, "EpafesAristera")
        Me.EpafesAristera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EpafesAristera.Name = "EpafesAristera"
        '
        'EpafesKentriki
        '
        resources.ApplyResources(Me.EpafesKentriki, "EpafesKentriki")
        Me.EpafesKentriki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EpafesKentriki.Name = "EpafesKentriki"
        '
        'EpafesDeksia
        '
        resources.ApplyResources(Me.EpafesDeksia, "EpafesDeksia")
        Me.EpafesDeksia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EpafesDeksia.Name = "EpafesDeksia"
        '
        'ctlProoresEpafesx4
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximumSize = New System.Drawing.Size(999999, 295)
        Me.MinimumSize = New System.Drawing.Size(1112, 253)
        Me.Name = "ctlProoresEpafesx4"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EpafesProsolisthisi As ctlPerioEpafesParemvoles
    Friend WithEvents EpafesAristera As ctlPerioEpafesParemvoles
    Friend WithEvents EpafesKentriki As ctlPerioEpafesParemvoles
    Friend WithEvents EpafesDeksia As ctlPerioEpafesParemvoles

End Class
