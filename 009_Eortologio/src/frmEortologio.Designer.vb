<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEortologio
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlPano = New System.Windows.Forms.Panel()
        Me.lblMinas = New System.Windows.Forms.Label()
        Me.btnProigoumenos = New System.Windows.Forms.Button()
        Me.btnEpomenos = New System.Windows.Forms.Button()
        Me.tlpMinas = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlKato = New System.Windows.Forms.Panel()
        Me.txtSimeiwsi = New System.Windows.Forms.TextBox()
        Me.lblImera = New System.Windows.Forms.Label()
        Me.flpKoumpia = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblProgrammerInfo = New System.Windows.Forms.Label()
        Me.lnkMore = New System.Windows.Forms.LinkLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlPano.SuspendLayout()
        Me.pnlKato.SuspendLayout()
        Me.flpKoumpia.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPano
        '
        Me.pnlPano.Controls.Add(Me.lblMinas)
        Me.pnlPano.Controls.Add(Me.btnProigoumenos)
        Me.pnlPano.Controls.Add(Me.btnEpomenos)
        Me.pnlPano.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPano.Name = "pnlPano"
        Me.pnlPano.Size = New System.Drawing.Size(784, 32)
        '
        'lblMinas
        '
        Me.lblMinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMinas.Font = New System.Drawing.Font(Me.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinas.Name = "lblMinas"
        Me.lblMinas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnProigoumenos
        '
        Me.btnProigoumenos.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnProigoumenos.Name = "btnProigoumenos"
        Me.btnProigoumenos.Size = New System.Drawing.Size(48, 32)
        Me.btnProigoumenos.Text = "<"
        '
        'btnEpomenos
        '
        Me.btnEpomenos.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEpomenos.Name = "btnEpomenos"
        Me.btnEpomenos.Size = New System.Drawing.Size(48, 32)
        Me.btnEpomenos.Text = ">"
        '
        'tlpMinas
        '
        Me.tlpMinas.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tlpMinas.ColumnCount = 7
        Me.tlpMinas.RowCount = 7
        Me.tlpMinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMinas.Name = "tlpMinas"
        '
        'pnlKato
        '
        Me.pnlKato.Controls.Add(Me.txtSimeiwsi)
        Me.pnlKato.Controls.Add(Me.lblImera)
        Me.pnlKato.Controls.Add(Me.flpKoumpia)
        Me.pnlKato.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKato.Name = "pnlKato"
        Me.pnlKato.Size = New System.Drawing.Size(784, 140)
        '
        'txtSimeiwsi
        '
        Me.txtSimeiwsi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSimeiwsi.Multiline = True
        Me.txtSimeiwsi.Name = "txtSimeiwsi"
        Me.txtSimeiwsi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'lblImera
        '
        Me.lblImera.AutoEllipsis = True
        Me.lblImera.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblImera.Name = "lblImera"
        Me.lblImera.Size = New System.Drawing.Size(784, 36)
        '
        'flpKoumpia
        '
        Me.flpKoumpia.Controls.Add(Me.btnSave)
        Me.flpKoumpia.Controls.Add(Me.lblProgrammerInfo)
        Me.flpKoumpia.Controls.Add(Me.lnkMore)
        Me.flpKoumpia.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.flpKoumpia.Name = "flpKoumpia"
        Me.flpKoumpia.Size = New System.Drawing.Size(784, 32)
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(140, 26)
        Me.btnSave.Text = "Αποθήκευση σημείωσης"
        '
        'lblProgrammerInfo
        '
        Me.lblProgrammerInfo.AutoSize = True
        Me.lblProgrammerInfo.Margin = New System.Windows.Forms.Padding(12, 8, 3, 0)
        Me.lblProgrammerInfo.Name = "lblProgrammerInfo"
        '
        'lnkMore
        '
        Me.lnkMore.AutoSize = True
        Me.lnkMore.Margin = New System.Windows.Forms.Padding(12, 8, 3, 0)
        Me.lnkMore.Name = "lnkMore"
        Me.lnkMore.Text = "Περισσότερα..."
        '
        'frmEortologio
        '
        Me.ClientSize = New System.Drawing.Size(784, 600)
        Me.Controls.Add(Me.tlpMinas)
        Me.Controls.Add(Me.pnlKato)
        Me.Controls.Add(Me.pnlPano)
        Me.Name = "frmEortologio"
        Me.Text = "Εορτολόγιο"
        Me.pnlPano.ResumeLayout(False)
        Me.pnlKato.ResumeLayout(False)
        Me.pnlKato.PerformLayout()
        Me.flpKoumpia.ResumeLayout(False)
        Me.flpKoumpia.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlPano As System.Windows.Forms.Panel
    Friend WithEvents lblMinas As System.Windows.Forms.Label
    Friend WithEvents btnProigoumenos As System.Windows.Forms.Button
    Friend WithEvents btnEpomenos As System.Windows.Forms.Button
    Friend WithEvents tlpMinas As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlKato As System.Windows.Forms.Panel
    Friend WithEvents txtSimeiwsi As System.Windows.Forms.TextBox
    Friend WithEvents lblImera As System.Windows.Forms.Label
    Friend WithEvents flpKoumpia As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblProgrammerInfo As System.Windows.Forms.Label
    Friend WithEvents lnkMore As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
