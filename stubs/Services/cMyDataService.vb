' Stand-in for the tax authority's e-invoice service (the myDATA REST API: SendInvoices and
' CancelInvoice) that the Invoice library calls through its MyDataUrl setting. It checks the user id
' and subscription key headers, gives a sent invoice a new MARK, UID and QR URL and a cancellation a
' cancellation MARK, and answers errors for a refused key or a malformed document. It keeps nothing.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml

''' <summary>
''' The e-invoice service, under /myDATA/ of the stand-in services.
''' </summary>
Public Class cMyDataService

    ''' <summary>The last MARK given; MARKs are 15-digit numbers, rising from the start time.</summary>
    Private Shared lLastMark As Long = 400000000000000 + CLng((Date.UtcNow - #1/1/2020#).TotalSeconds) * 100

    ''' <summary>
    ''' Answers one call with the service's ResponseDoc (status 200). A call without a user id
    ''' (header aade-user-id) or whose key (header Ocp-Apim-Subscription-Key) is not 32 hex digits,
    ''' the form of the service's keys, is refused with status 401 and a text.
    ''' </summary>
    Public Shared Function Answer(ByVal oRequest As HttpListenerRequest, ByRef iStatus As Integer) As String
        Dim sKey As String = oRequest.Headers("Ocp-Apim-Subscription-Key")
        If String.IsNullOrEmpty(oRequest.Headers("aade-user-id")) OrElse sKey Is Nothing OrElse Not Regex.IsMatch(sKey, "^[0-9a-fA-F]{32}$") Then
            iStatus = 401
            Return "Access denied due to invalid subscription key or user id."
        End If
        iStatus = 200
        Select Case oRequest.Url.Segments.Last()
            Case "SendInvoices"
                Using oReader As New StreamReader(oRequest.InputStream, Encoding.UTF8)
                    Return SendInvoice(oReader.ReadToEnd(), oRequest.Url)
                End Using
            Case "CancelInvoice"
                Dim lMark As Long
                If Not Long.TryParse(oRequest.QueryString("mark"), lMark) Then Return ErrorResponse("ValidationError", 101, "The mark to cancel is missing or not a number.")
                Return ResponseDoc(New XElement("cancellationMark", Threading.Interlocked.Increment(lLastMark)), New XElement("statusCode", "Success"))
            Case Else
                iStatus = 404
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' A sent InvoicesDoc with one invoice gets a new MARK, its UID (SHA-1 of issuer VAT number,
    ''' issue date, branch, type, series and number) and a QR URL; a document that is not XML or
    ''' lacks the issuer's VAT number or the header fields gets error 101.
    ''' </summary>
    Private Shared Function SendInvoice(ByVal sBody As String, ByVal oUrl As Uri) As String
        Dim xInvoice As XElement
        Try
            xInvoice = XDocument.Parse(sBody).Root.Elements().First(Function(x) x.Name.LocalName = "invoice")
        Catch ex As Exception When TypeOf ex Is XmlException OrElse TypeOf ex Is InvalidOperationException
            Return ErrorResponse("XMLSyntaxError", 101, "XML Syntax Validation Error: " & ex.Message)
        End Try
        Dim aFields() As String = {Field(xInvoice, "issuer", "vatNumber"), Field(xInvoice, "invoiceHeader", "issueDate"), Field(xInvoice, "issuer", "branch"),
                                   Field(xInvoice, "invoiceHeader", "invoiceType"), Field(xInvoice, "invoiceHeader", "series"), Field(xInvoice, "invoiceHeader", "aa")}
        If aFields.Any(Function(s) String.IsNullOrEmpty(s)) Then Return ErrorResponse("XMLSyntaxError", 101, "XML Syntax Validation Error: issuer vatNumber, branch or invoiceHeader series, aa, issueDate, invoiceType missing.")
        Dim lMark As Long = Threading.Interlocked.Increment(lLastMark)
        Dim sUid As String
        Using oSha As SHA1 = SHA1.Create()
            sUid = String.Concat(oSha.ComputeHash(Encoding.UTF8.GetBytes(String.Join("-", aFields))).Select(Function(b) b.ToString("X2")))
        End Using
        Dim sQrUrl As String = String.Format("{0}://{1}/myDATA/qr?mark={2}&uid={3}", oUrl.Scheme, oUrl.Authority, lMark, sUid)
        Return ResponseDoc(New XElement("invoiceUid", sUid), New XElement("invoiceMark", lMark), New XElement("qrUrl", sQrUrl), New XElement("statusCode", "Success"))
    End Function

    Private Shared Function Field(ByVal xInvoice As XElement, ByVal sParent As String, ByVal sName As String) As String
        Return xInvoice.Elements().Where(Function(x) x.Name.LocalName = sParent).Elements().Where(Function(x) x.Name.LocalName = sName).Select(Function(x) x.Value).FirstOrDefault()
    End Function

    Private Shared Function ErrorResponse(ByVal sStatus As String, ByVal iCode As Integer, ByVal sMessage As String) As String
        Return ResponseDoc(New XElement("statusCode", sStatus), New XElement("errors", New XElement("error", New XElement("message", sMessage), New XElement("code", iCode))))
    End Function

    Private Shared Function ResponseDoc(ByVal ParamArray aContent() As XElement) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & New XElement("ResponseDoc", New XElement("response", New XElement("index", 1), aContent)).ToString(SaveOptions.DisableFormatting)
    End Function

End Class
