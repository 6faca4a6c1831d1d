' Acts as a SOAP client for a chat service's GetConnectionInfo operation, taking its address from
' the application settings and returning the service's string array. Callers can block on
' GetConnectionInfo, pair BeginGetConnectionInfo with EndGetConnectionInfo, or start
' GetConnectionInfoAsync and handle GetConnectionInfoCompleted, whose arguments class checks for
' failure before exposing the result. The shadowed Url and UseDefaultCredentials properties
' cooperate through one private flag: credentials enabled automatically for a localhost port at or
' above 1024 are withdrawn if the address later leaves localhost, unless the caller chose them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace renneRix_com_Chat
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ChatWSSoap", [Namespace]:="http://practice-services.example/webservices/")>  _
    Public Class ChatWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Is filled lazily by GetConnectionInfoAsync and then reused for every later asynchronous
        ''' call.
        ''' </summary>
        Private GetConnectionInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the credential choice came from a caller (True) or from the
        ''' constructor's localhost check (False).
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.MeldeRio_renneRix_com_Chat_ChatWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The line before goes through the shadowed setter, which forces the flag to True.
                ' Clearing it afterwards marks the credentials as automatic, which is what lets
                ' the Url setter withdraw them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are turned off only when all three hold: the old address is local,
                ' the flag shows an automatic choice, and the new address is not local. For
                ' example, moving from localhost:5000 to a remote host clears them, while moving
                ' to localhost:6000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Bypasses the shadowed setter so the change is not recorded as a caller's
                    ' choice.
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
                ' Every assignment, even one repeating the current value, marks the setting as
                ' explicit and stops Url changes from altering it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetConnectionInfoCompleted As GetConnectionInfoCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://practice-services.example/webservices/GetConnectionInfo", RequestNamespace:="http://practice-services.example/webservices/", ResponseNamespace:="http://practice-services.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConnectionInfo() As String()
            ' Sends a request with no parameters and blocks. Failures surface as exceptions from
            ' Invoke, and the returned array sits in element 0 of the result.
            Dim results() As Object = Me.Invoke("GetConnectionInfo", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetConnectionInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetConnectionInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginGetConnectionInfo, and waits if the call is
        ''' still running.
        ''' </summary>
        Public Function EndGetConnectionInfo(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetConnectionInfoAsync()
            Me.GetConnectionInfoAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetConnectionInfoAsync(ByVal userState As Object)
            If (Me.GetConnectionInfoOperationCompleted Is Nothing) Then
                Me.GetConnectionInfoOperationCompleted = AddressOf Me.OnGetConnectionInfoOperationCompleted
            End If
            ' The userState passed here later identifies the call to CancelAsync and is echoed
            ' back in GetConnectionInfoCompletedEventArgs.
            Me.InvokeAsync("GetConnectionInfo", New Object(-1) {}, Me.GetConnectionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetConnectionInfoOperationCompleted(ByVal arg As Object)
            ' Raises the event only when at least one handler is attached, so an unobserved result
            ' or error is silently lost.
            If (Not (Me.GetConnectionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetConnectionInfoCompleted(Me, New GetConnectionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' A Nothing address counts as non-local before parsing. Otherwise both the port rule
            ' and the host match must hold, so localhost on default HTTP port 80 gives False.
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
                ' Rethrows a stored failure or reports cancellation before the result is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
End Namespace
