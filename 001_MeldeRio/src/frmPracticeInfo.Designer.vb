<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPracticeInfo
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
        Me.lblOnoma = New DevExpress.XtraEditors.LabelControl()
        Me.txtOnoma = New DevExpress.XtraEditors.TextEdit()
        Me.lblEponimo = New DevExpress.XtraEditors.LabelControl()
        Me.txtEponimo = New DevExpress.XtraEditors.TextEdit()
        Me.lblEidikotita = New DevExpress.XtraEditors.LabelControl()
        Me.txtEidikotita = New DevExpress.XtraEditors.TextEdit()
        Me.lblDieftinsi = New DevExpress.XtraEditors.LabelControl()
        Me.txtDieftinsi = New DevExpress.XtraEditors.TextEdit()
        Me.lblNomosPerioxi = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomosPerioxi = New DevExpress.XtraEditors.TextEdit()
        Me.lblPoli = New DevExpress.XtraEditors.LabelControl()
        Me.txtPoli = New DevExpress.XtraEditors.TextEdit()
        Me.lblTK = New DevExpress.XtraEditors.LabelControl()
        Me.txtTK = New DevExpress.XtraEditors.TextEdit()
        Me.lblEMail = New DevExpress.XtraEditors.LabelControl()
        Me.txtEMail = New DevExpress.XtraEditors.TextEdit()
        Me.lblIstoselida = New DevExpress.XtraEditors.LabelControl()
        Me.txtIstoselida = New DevExpress.XtraEditors.TextEdit()
        Me.lblAFM = New DevExpress.XtraEditors.LabelControl()
        Me.txtAFM = New DevExpress.XtraEditors.TextEdit()
        Me.lblAlla = New DevExpress.XtraEditors.LabelControl()
        Me.txtAlla = New DevExpress.XtraEditors.MemoEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblOnoma
        '
        Me.lblOnoma.Location = New System.Drawing.Point(12, 15)
        Me.lblOnoma.Name = "lblOnoma"
        Me.lblOnoma.Size = New System.Drawing.Size(110, 13)
        Me.lblOnoma.TabIndex = 0
        Me.lblOnoma.Text = "First name"
        '
        'txtOnoma
        '
        Me.txtOnoma.Location = New System.Drawing.Point(130, 12)
        Me.txtOnoma.Name = "txtOnoma"
        Me.txtOnoma.Size = New System.Drawing.Size(300, 20)
        Me.txtOnoma.TabIndex = 1
        '
        'lblEponimo
        '
        Me.lblEponimo.Location = New System.Drawing.Point(12, 43)
        Me.lblEponimo.Name = "lblEponimo"
        Me.lblEponimo.Size = New System.Drawing.Size(110, 13)
        Me.lblEponimo.TabIndex = 2
        Me.lblEponimo.Text = "Last name"
        '
        'txtEponimo
        '
        Me.txtEponimo.Location = New System.Drawing.Point(130, 40)
        Me.txtEponimo.Name = "txtEponimo"
        Me.txtEponimo.Size = New System.Drawing.Size(300, 20)
        Me.txtEponimo.TabIndex = 3
        '
        'lblEidikotita
        '
        Me.lblEidikotita.Location = New System.Drawing.Point(12, 71)
        Me.lblEidikotita.Name = "lblEidikotita"
        Me.lblEidikotita.Size = New System.Drawing.Size(110, 13)
        Me.lblEidikotita.TabIndex = 4
        Me.lblEidikotita.Text = "Speciality"
        '
        'txtEidikotita
        '
        Me.txtEidikotita.Location = New System.Drawing.Point(130, 68)
        Me.txtEidikotita.Name = "txtEidikotita"
        Me.txtEidikotita.Size = New System.Drawing.Size(300, 20)
        Me.txtEidikotita.TabIndex = 5
        '
        'lblDieftinsi
        '
        Me.lblDieftinsi.Location = New System.Drawing.Point(12, 99)
        Me.lblDieftinsi.Name = "lblDieftinsi"
        Me.lblDieftinsi.Size = New System.Drawing.Size(110, 13)
        Me.lblDieftinsi.TabIndex = 6
        Me.lblDieftinsi.Text = "Address"
        '
        'txtDieftinsi
        '
        Me.txtDieftinsi.Location = New System.Drawing.Point(130, 96)
        Me.txtDieftinsi.Name = "txtDieftinsi"
        Me.txtDieftinsi.Size = New System.Drawing.Size(300, 20)
        Me.txtDieftinsi.TabIndex = 7
        '
        'lblNomosPerioxi
        '
        Me.lblNomosPerioxi.Location = New System.Drawing.Point(12, 127)
        Me.lblNomosPerioxi.Name = "lblNomosPerioxi"
        Me.lblNomosPerioxi.Size = New System.Drawing.Size(110, 13)
        Me.lblNomosPerioxi.TabIndex = 8
        Me.lblNomosPerioxi.Text = "Region"
        '
        'txtNomosPerioxi
        '
        Me.txtNomosPerioxi.Location = New System.Drawing.Point(130, 124)
        Me.txtNomosPerioxi.Name = "txtNomosPerioxi"
        Me.txtNomosPerioxi.Size = New System.Drawing.Size(300, 20)
        Me.txtNomosPerioxi.TabIndex = 9
        '
        'lblPoli
        '
        Me.lblPoli.Location = New System.Drawing.Point(12, 155)
        Me.lblPoli.Name = "lblPoli"
        Me.lblPoli.Size = New System.Drawing.Size(110, 13)
        Me.lblPoli.TabIndex = 10
        Me.lblPoli.Text = "City"
        '
        'txtPoli
        '
        Me.txtPoli.Location = New System.Drawing.Point(130, 152)
        Me.txtPoli.Name = "txtPoli"
        Me.txtPoli.Size = New System.Drawing.Size(300, 20)
        Me.txtPoli.TabIndex = 11
        '
        'lblTK
        '
        Me.lblTK.Location = New System.Drawing.Point(12, 183)
        Me.lblTK.Name = "lblTK"
        Me.lblTK.Size = New System.Drawing.Size(110, 13)
        Me.lblTK.TabIndex = 12
        Me.lblTK.Text = "Postcode"
        '
        'txtTK
        '
        Me.txtTK.Location = New System.Drawing.Point(130, 180)
        Me.txtTK.Name = "txtTK"
        Me.txtTK.Size = New System.Drawing.Size(300, 20)
        Me.txtTK.TabIndex = 13
        '
        'lblEMail
        '
        Me.lblEMail.Location = New System.Drawing.Point(12, 211)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(110, 13)
        Me.lblEMail.TabIndex = 14
        Me.lblEMail.Text = "E-mail"
        '
        'txtEMail
        '
        Me.txtEMail.Location = New System.Drawing.Point(130, 208)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(300, 20)
        Me.txtEMail.TabIndex = 15
        '
        'lblIstoselida
        '
        Me.lblIstoselida.Location = New System.Drawing.Point(12, 239)
        Me.lblIstoselida.Name = "lblIstoselida"
        Me.lblIstoselida.Size = New System.Drawing.Size(110, 13)
        Me.lblIstoselida.TabIndex = 16
        Me.lblIstoselida.Text = "Web page"
        '
        'txtIstoselida
        '
        Me.txtIstoselida.Location = New System.Drawing.Point(130, 236)
        Me.txtIstoselida.Name = "txtIstoselida"
        Me.txtIstoselida.Size = New System.Drawing.Size(300, 20)
        Me.txtIstoselida.TabIndex = 17
        '
        'lblAFM
        '
        Me.lblAFM.Location = New System.Drawing.Point(12, 267)
        Me.lblAFM.Name = "lblAFM"
        Me.lblAFM.Size = New System.Drawing.Size(110, 13)
        Me.lblAFM.TabIndex = 18
        Me.lblAFM.Text = rm.GetString("AFM")
        '
        'txtAFM
        '
        Me.txtAFM.Location = New System.Drawing.Point(130, 264)
        Me.txtAFM.Name = "txtAFM"
        Me.txtAFM.Size = New System.Drawing.Size(300, 20)
        Me.txtAFM.TabIndex = 19
        '
        'lblAlla
        '
        Me.lblAlla.Location = New System.Drawing.Point(12, 295)
        Me.lblAlla.Name = "lblAlla"
        Me.lblAlla.Size = New System.Drawing.Size(110, 13)
        Me.lblAlla.TabIndex = 20
        Me.lblAlla.Text = "Other"
        '
        'txtAlla
        '
        Me.txtAlla.Location = New System.Drawing.Point(130, 292)
        Me.txtAlla.Name = "txtAlla"
        Me.txtAlla.Size = New System.Drawing.Size(300, 60)
        Me.txtAlla.TabIndex = 21
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(259, 365)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(350, 365)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 23
        Me.btnClose.Text = "Close"
        '
        'frmPracticeInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 400)
        Me.Controls.Add(Me.lblOnoma)
        Me.Controls.Add(Me.txtOnoma)
        Me.Controls.Add(Me.lblEponimo)
        Me.Controls.Add(Me.txtEponimo)
        Me.Controls.Add(Me.lblEidikotita)
        Me.Controls.Add(Me.txtEidikotita)
        Me.Controls.Add(Me.lblDieftinsi)
        Me.Controls.Add(Me.txtDieftinsi)
        Me.Controls.Add(Me.lblNomosPerioxi)
        Me.Controls.Add(Me.txtNomosPerioxi)
        Me.Controls.Add(Me.lblPoli)
        Me.Controls.Add(Me.txtPoli)
        Me.Controls.Add(Me.lblTK)
        Me.Controls.Add(Me.txtTK)
        Me.Controls.Add(Me.lblEMail)
        Me.Controls.Add(Me.txtEMail)
        Me.Controls.Add(Me.lblIstoselida)
        Me.Controls.Add(Me.txtIstoselida)
        Me.Controls.Add(Me.lblAFM)
        Me.Controls.Add(Me.txtAFM)
        Me.Controls.Add(Me.lblAlla)
        Me.Controls.Add(Me.txtAlla)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.CancelButton = Me.btnClose
        Me.Name = "frmPracticeInfo"
        Me.ShowIcon = False
        Me.Text = "Practice information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOnoma As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOnoma As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEponimo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEponimo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEidikotita As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEidikotita As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDieftinsi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDieftinsi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNomosPerioxi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomosPerioxi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPoli As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPoli As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTK As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIstoselida As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIstoselida As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAFM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAFM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAlla As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAlla As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
End Class
