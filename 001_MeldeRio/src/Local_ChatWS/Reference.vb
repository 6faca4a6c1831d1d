' Calls the remote GetConnectionInfo operation over SOAP at an endpoint read from application
' settings, and returns the string array the service sends back. There are three ways to make the
' call: a blocking call, a Begin/End pair, and an event-based call whose outcome is raised as
' GetConnectionInfoCompleted with a GetConnectionInfoCompletedEventArgs. Url and
' UseDefaultCredentials share a private flag. When the endpoint is on localhost, the constructor
' switches on default credentials automatically. A later move to a non-local address switches them
' off again, unless the caller has set them directly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Local_ChatWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ChatWSSoap", [Namespace]:="http://practice-services.example/webservices/")>  _
    Public Class ChatWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the completion delegate once GetConnectionInfoAsync has first been called, and
        ''' stays Nothing until then.
        ''' </summary>
        Private GetConnectionInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False only while the constructor turned default credentials on by itself for a
        ''' localhost address. Any assignment through UseDefaultCredentials sets it to True for
        ''' good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.MeldeRio_Local_ChatWS_ChatWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above, because that property setter marks
                ' the choice as explicit. Resetting the flag here records it as automatic, so a
                ' later Url change may undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so code that holds this object typed as
        ''' SoapHttpClientProtocol reaches the base Url and skips the credential bookkeeping.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly, so the private flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetConnectionInfoCompleted As GetConnectionInfoCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://practice-services.example/webservices/GetConnectionInfo", RequestNamespace:="http://practice-services.example/webservices/", ResponseNamespace:="http://practice-services.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConnectionInfo() As String()
            ' Passes a zero-length argument array because the operation takes no parameters.
            ' Invoke blocks until the reply arrives, and element 0 of its result holds the
            ' returned array.
            Dim results() As Object = Me.Invoke("GetConnectionInfo", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' The IAsyncResult returned here must be passed to EndGetConnectionInfo, which waits for
        ''' completion and yields the same array as the blocking call.
        ''' </summary>
        Public Function BeginGetConnectionInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetConnectionInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetConnectionInfo(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetConnectionInfoAsync()
            Me.GetConnectionInfoAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetConnectionInfoAsync(ByVal userState As Object)
            ' Creates the delegate once and caches it, so repeated calls reuse the same instance.
            If (Me.GetConnectionInfoOperationCompleted Is Nothing) Then
                Me.GetConnectionInfoOperationCompleted = AddressOf Me.OnGetConnectionInfoOperationCompleted
            End If
            ' Returns at once. The userState given here is the key that CancelAsync takes, and it
            ' comes back in the completion arguments.
            Me.InvokeAsync("GetConnectionInfo", New Object(-1) {}, Me.GetConnectionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetConnectionInfoOperationCompleted(ByVal arg As Object)
            ' GetConnectionInfoCompletedEvent is the event's implicit backing field. With no
            ' handler attached, the outcome, including any error, is discarded.
            If (Not (Me.GetConnectionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetConnectionInfoCompleted(Me, New GetConnectionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a host of localhost in any letter case on port 1024 or above. For
        ''' example, localhost:8080 gives True, while localhost on port 80, or another host on 8080,
        ''' gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw, and the exception
            ' reaches whoever assigned Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    Public Delegate Sub GetConnectionInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetConnectionInfoCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetConnectionInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                ' Throws when the call failed or was cancelled, so the results array is read only
                ' after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
End Namespace
