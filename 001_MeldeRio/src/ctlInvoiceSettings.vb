Imports MainWrk

''' <summary>
''' The Options page of the invoice settings kept in the practice record: the e-invoice account,
''' the e-mail that sends an invoice and the notes printed on it.
''' </summary>
Public Class ctlInvoiceSettings

    Public Event DataChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>Set by any edit of the user, cleared by LoadSettings and SaveSettings.</summary>
    Public Property IsDirty As Boolean

    Private Loading As Boolean

    ''' <summary>Shows the settings of PracticeInfo; Nothing (no database) leaves the page empty.</summary>
    Public Sub LoadSettings(ByVal PracticeInfo As cPracticeInfo)
        If PracticeInfo Is Nothing Then Exit Sub
        Loading = True
        Try
            txtEInvoiceUserName.Text = PracticeInfo.EInvoiceUserName
            txtEInvoiceApiToken.Text = PracticeInfo.EInvoiceApiToken
            chEInvoiceSandbox.Checked = PracticeInfo.EInvoiceSandbox
            txtEmailSubject.Text = PracticeInfo.InvoiceEmailSubject
            txtEmailBody.Text = PracticeInfo.InvoiceEmailBody
            txtPrintNotes.Text = PracticeInfo.PrintNotes
        Finally
            Loading = False
        End Try
        IsDirty = False
    End Sub

    ''' <summary>Writes the settings into PracticeInfo and saves its record.</summary>
    Public Sub SaveSettings(ByVal PracticeInfo As cPracticeInfo)
        If PracticeInfo Is Nothing Then Exit Sub
        PracticeInfo.EInvoiceUserName = txtEInvoiceUserName.Text.Trim
        PracticeInfo.EInvoiceApiToken = txtEInvoiceApiToken.Text.Trim
        PracticeInfo.EInvoiceSandbox = chEInvoiceSandbox.Checked
        PracticeInfo.InvoiceEmailSubject = txtEmailSubject.Text
        PracticeInfo.InvoiceEmailBody = txtEmailBody.Text
        PracticeInfo.PrintNotes = txtPrintNotes.Text
        PracticeInfo.ApothikefsiStoixeiwn()
        IsDirty = False
    End Sub

    Private Sub Field_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEInvoiceUserName.EditValueChanged, txtEInvoiceApiToken.EditValueChanged, chEInvoiceSandbox.CheckedChanged, txtEmailSubject.EditValueChanged, txtEmailBody.EditValueChanged, txtPrintNotes.EditValueChanged
        If Loading Then Exit Sub
        IsDirty = True
        RaiseEvent DataChanged(sender, e)
    End Sub

End Class
