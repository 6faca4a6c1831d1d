<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlInvoiceSettings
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
        Me.lblEInvoiceUserName = New DevExpress.XtraEditors.LabelControl()
        Me.txtEInvoiceUserName = New DevExpress.XtraEditors.TextEdit()
        Me.lblEInvoiceApiToken = New DevExpress.XtraEditors.LabelControl()
        Me.txtEInvoiceApiToken = New DevExpress.XtraEditors.TextEdit()
        Me.chEInvoiceSandbox = New DevExpress.XtraEditors.CheckEdit()
        Me.lblEmailSubject = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailSubject = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmailBody = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailBody = New DevExpress.XtraEditors.MemoEdit()
        Me.lblPrintNotes = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrintNotes = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.txtEInvoiceUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEInvoiceApiToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chEInvoiceSandbox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailBody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrintNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEInvoiceUserName
        '
        Me.lblEInvoiceUserName.Location = New System.Drawing.Point(12, 15)
        Me.lblEInvoiceUserName.Name = "lblEInvoiceUserName"
        Me.lblEInvoiceUserName.Size = New System.Drawing.Size(120, 13)
        Me.lblEInvoiceUserName.TabIndex = 0
        Me.lblEInvoiceUserName.Text = "e-Invoice user name"
        '
        'txtEInvoiceUserName
        '
        Me.txtEInvoiceUserName.Location = New System.Drawing.Point(160, 12)
        Me.txtEInvoiceUserName.Name = "txtEInvoiceUserName"
        Me.txtEInvoiceUserName.Size = New System.Drawing.Size(260, 20)
        Me.txtEInvoiceUserName.TabIndex = 1
        '
        'lblEInvoiceApiToken
        '
        Me.lblEInvoiceApiToken.Location = New System.Drawing.Point(12, 41)
        Me.lblEInvoiceApiToken.Name = "lblEInvoiceApiToken"
        Me.lblEInvoiceApiToken.Size = New System.Drawing.Size(120, 13)
        Me.lblEInvoiceApiToken.TabIndex = 2
        Me.lblEInvoiceApiToken.Text = "e-Invoice API key"
        '
        'txtEInvoiceApiToken
        '
        Me.txtEInvoiceApiToken.Location = New System.Drawing.Point(160, 38)
        Me.txtEInvoiceApiToken.Name = "txtEInvoiceApiToken"
        Me.txtEInvoiceApiToken.Size = New System.Drawing.Size(260, 20)
        Me.txtEInvoiceApiToken.TabIndex = 3
        '
        'chEInvoiceSandbox
        '
        Me.chEInvoiceSandbox.Location = New System.Drawing.Point(158, 64)
        Me.chEInvoiceSandbox.Name = "chEInvoiceSandbox"
        Me.chEInvoiceSandbox.Properties.Caption = "Test (sandbox) service"
        Me.chEInvoiceSandbox.Size = New System.Drawing.Size(260, 19)
        Me.chEInvoiceSandbox.TabIndex = 4
        '
        'lblEmailSubject
        '
        Me.lblEmailSubject.Location = New System.Drawing.Point(12, 99)
        Me.lblEmailSubject.Name = "lblEmailSubject"
        Me.lblEmailSubject.Size = New System.Drawing.Size(120, 13)
        Me.lblEmailSubject.TabIndex = 5
        Me.lblEmailSubject.Text = "E-mail subject"
        '
        'txtEmailSubject
        '
        Me.txtEmailSubject.Location = New System.Drawing.Point(160, 96)
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.txtEmailSubject.Size = New System.Drawing.Size(400, 20)
        Me.txtEmailSubject.TabIndex = 6
        '
        'lblEmailBody
        '
        Me.lblEmailBody.Location = New System.Drawing.Point(12, 125)
        Me.lblEmailBody.Name = "lblEmailBody"
        Me.lblEmailBody.Size = New System.Drawing.Size(120, 13)
        Me.lblEmailBody.TabIndex = 7
        Me.lblEmailBody.Text = "E-mail text"
        '
        'txtEmailBody
        '
        Me.txtEmailBody.Location = New System.Drawing.Point(160, 122)
        Me.txtEmailBody.Name = "txtEmailBody"
        Me.txtEmailBody.Size = New System.Drawing.Size(400, 90)
        Me.txtEmailBody.TabIndex = 8
        '
        'lblPrintNotes
        '
        Me.lblPrintNotes.Location = New System.Drawing.Point(12, 221)
        Me.lblPrintNotes.Name = "lblPrintNotes"
        Me.lblPrintNotes.Size = New System.Drawing.Size(120, 13)
        Me.lblPrintNotes.TabIndex = 9
        Me.lblPrintNotes.Text = "Notes on the invoice"
        '
        'txtPrintNotes
        '
        Me.txtPrintNotes.Location = New System.Drawing.Point(160, 218)
        Me.txtPrintNotes.Name = "txtPrintNotes"
        Me.txtPrintNotes.Size = New System.Drawing.Size(400, 90)
        Me.txtPrintNotes.TabIndex = 10
        '
        'ctlInvoiceSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblEInvoiceUserName)
        Me.Controls.Add(Me.txtEInvoiceUserName)
        Me.Controls.Add(Me.lblEInvoiceApiToken)
        Me.Controls.Add(Me.txtEInvoiceApiToken)
        Me.Controls.Add(Me.chEInvoiceSandbox)
        Me.Controls.Add(Me.lblEmailSubject)
        Me.Controls.Add(Me.txtEmailSubject)
        Me.Controls.Add(Me.lblEmailBody)
        Me.Controls.Add(Me.txtEmailBody)
        Me.Controls.Add(Me.lblPrintNotes)
        Me.Controls.Add(Me.txtPrintNotes)
        Me.Name = "ctlInvoiceSettings"
        Me.Size = New System.Drawing.Size(580, 320)
        CType(Me.txtEInvoiceUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEInvoiceApiToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chEInvoiceSandbox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailBody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrintNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEInvoiceUserName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEInvoiceUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEInvoiceApiToken As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEInvoiceApiToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chEInvoiceSandbox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblEmailSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmailSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmailBody As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmailBody As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblPrintNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrintNotes As DevExpress.XtraEditors.MemoEdit
End Class
