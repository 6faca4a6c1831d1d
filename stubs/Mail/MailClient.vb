' Stand-in for the host's mail client (the e-mail program the print preview's e-mail command hands a
' message to), which this machine lacks. It sends nothing and opens no window: each message is written
' as a standard .eml file (MIME, attachments in base64) into OutboxFolder, by default the folder Mail
' beside the program, through System.Net.Mail's pickup-folder delivery.
Imports System.IO
Imports System.Net.Mail

''' <summary>The mail client: keeps each message it is handed as an .eml file.</summary>
Public Class MailClient
    ''' <summary>The folder the .eml files go to.</summary>
    Public Shared Property OutboxFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mail")

    ''' <summary>Writes a message from the client's user to the recipient (none when the address is empty),
    ''' with its subject, body and the files attached.</summary>
    Public Shared Sub SendMail(ByVal RecipientAddress As String, ByVal RecipientName As String, ByVal Subject As String, ByVal Body As String, ByVal ParamArray Attachments() As String)
        Directory.CreateDirectory(OutboxFolder)
        Using oMessage As New MailMessage With {.From = New MailAddress(Environment.UserName & "@localhost"), .Subject = Subject, .Body = Body}
            If Not String.IsNullOrEmpty(RecipientAddress) Then oMessage.To.Add(New MailAddress(RecipientAddress, RecipientName))
            For Each sFile As String In Attachments
                oMessage.Attachments.Add(New Attachment(sFile))
            Next
            Using oClient As New SmtpClient With {.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = OutboxFolder}
                oClient.Send(oMessage)
            End Using
        End Using
    End Sub
End Class
