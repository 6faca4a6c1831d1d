' Stand-in for the web services the program calls and that can't be reached here: the
' subscription (licence) service SubscriptionsWS (cSubscriptionsWS) and the update service
' UpdaterWS (cUpdaterWS). One plain HTTP listener on 127.0.0.1 answering their SOAP 1.1 calls;
' the program reaches it through its URL settings.
Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Run as <c>mono Services.exe [port] [packagesFolder]</c>: listens on http://127.0.0.1:port/
''' (8731 by default) and answers the SOAP operations the proxies call; the update service reads
''' the package descriptions of packagesFolder (packages beside the program by default).
''' </summary>
Module modServices

    Private Const SOAP_ENVELOPE As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly oUtf8 As New UTF8Encoding(False)

    Public Sub Main(ByVal args() As String)
        Dim iPort As Integer = If(args.Length > 0, CInt(args(0)), 8731)
        Dim sPackagesFolder As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "packages"))
        Dim oListener As New HttpListener
        oListener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", iPort))
        oListener.Start()
        Console.WriteLine("Services listening on http://127.0.0.1:{0}/, packages in {1}", iPort, sPackagesFolder)
        Do
            Dim oContext As HttpListenerContext = oListener.GetContext()
            Try
                Answer(oContext, sPackagesFolder)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            Finally
                oContext.Response.Close()
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Answers one request: a SOAP 1.1 call (SOAPAction header) with the operation's result array,
    ''' or a SOAP fault when the operation is unknown or fails.
    ''' </summary>
    Private Sub Answer(ByVal oContext As HttpListenerContext, ByVal sPackagesFolder As String)
        Dim sAction As String = oContext.Request.Headers("SOAPAction")
        If sAction Is Nothing Then
            ' Services that are not SOAP (the e-invoice service) are answered here, by path.
            Dim iStatus As Integer = 404, sBody As String = ""
            If oContext.Request.Url.AbsolutePath.StartsWith("/myDATA/") Then sBody = cMyDataService.Answer(oContext.Request, iStatus)
            Reply(oContext, iStatus, If(iStatus = 200, "application/xml; charset=utf-8", "text/plain"), sBody)
            Exit Sub
        End If
        Dim sOperation As String = sAction.Trim(""""c).Split("/"c).Last()
        Dim xCall As XElement = XDocument.Load(oContext.Request.InputStream).Root.Element(XName.Get("Body", SOAP_ENVELOPE)).Elements().First()
        Dim nsService As XNamespace = xCall.Name.Namespace
        Dim nsSoap As XNamespace = SOAP_ENVELOPE
        Dim xBody As XElement
        Try
            Dim sResult() As String
            Select Case sOperation
                Case "GetSubscription"
                    sResult = cSubscriptionsWS.GetSubscription(CStr(xCall.Elements().FirstOrDefault()))
                Case "CheckUpdateV2"
                    sResult = cUpdaterWS.CheckUpdateV2(xCall.Elements().First().Elements().Select(Function(x) x.Value).ToArray(), sPackagesFolder)
                Case Else
                    Throw New NotSupportedException("Unknown operation: " & sOperation)
            End Select
            xBody = New XElement(nsService + (sOperation & "Response"),
                                 New XElement(nsService + (sOperation & "Result"), sResult.Select(Function(s) New XElement(nsService + "string", s))))
            oContext.Response.StatusCode = 200
        Catch ex As Exception
            xBody = New XElement(nsSoap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
            oContext.Response.StatusCode = 500
        End Try
        Dim xEnvelope As New XElement(nsSoap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", SOAP_ENVELOPE), New XElement(nsSoap + "Body", xBody))
        Reply(oContext, oContext.Response.StatusCode, "text/xml; charset=utf-8", "<?xml version=""1.0"" encoding=""utf-8""?>" & xEnvelope.ToString(SaveOptions.DisableFormatting))
    End Sub

    Private Sub Reply(ByVal oContext As HttpListenerContext, ByVal iStatus As Integer, ByVal sContentType As String, ByVal sBody As String)
        Dim aBytes() As Byte = oUtf8.GetBytes(sBody)
        oContext.Response.StatusCode = iStatus
        oContext.Response.ContentType = sContentType
        oContext.Response.ContentLength64 = aBytes.Length
        oContext.Response.OutputStream.Write(aBytes, 0, aBytes.Length)
    End Sub

End Module
