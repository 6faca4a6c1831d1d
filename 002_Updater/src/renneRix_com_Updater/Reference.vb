Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace renneRix_com_Updater
    
    ''' <summary>
    ''' Client proxy for the Updater's SOAP service. SoapHttpClientProtocol serializes each call to
    ''' the address in Url. CheckUpdateV2 is offered three ways: as a blocking call, as a Begin/End
    ''' pair, and as an Async call that reports back through an event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UpdaterWSSoap", [Namespace]:="http://practice-services.example/webservices/")>  _
    Public Class UpdaterWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The delegate handed to InvokeAsync. It is created on the first CheckUpdateV2Async call
        ''' and reused by every later call.
        ''' </summary>
        Private CheckUpdateV2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen the credential setting, or when the address is not
        ''' local; the Url setter turns default credentials off only while this is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below, so the credential rule
            ' applies from the start.
            Me.Url = My.MySettings.Default.Updater_renneRix_com_Updater_UpdaterWS
            ' A local address gets the process's default credentials without that counting as an
            ' explicit choice, so a later move away from localhost withdraws them again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' Default credentials are dropped only when they were set implicitly for a local
                ' address and the new address is not local. For example, moving from localhost on
                ' port 8080 to a remote host clears them, but an explicit UseDefaultCredentials =
                ' True survives.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' Any assignment, True or False, marks the setting as explicit, so later Url
                ' changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event CheckUpdateV2Completed As CheckUpdateV2CompletedEventHandler
        
        ''' <summary>
        ''' Sends the PubVarsUpdater array (product, version, beta flag, subscription) and returns
        ''' the service's array in the same layout.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://practice-services.example/webservices/CheckUpdateV2", RequestNamespace:="http://practice-services.example/webservices/", ResponseNamespace:="http://practice-services.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUpdateV2(ByVal inp() As String) As String()
            ' Invoke blocks until the response arrives, and a SOAP fault comes back as an
            ' exception; the single output element is the returned string array.
            Dim results() As Object = Me.Invoke("CheckUpdateV2", New Object() {inp})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginCheckUpdateV2(ByVal inp() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; pass the returned IAsyncResult to
            ' EndCheckUpdateV2 to get the array.
            Return Me.BeginInvoke("CheckUpdateV2", New Object() {inp}, callback, asyncState)
        End Function
        
        Public Function EndCheckUpdateV2(ByVal asyncResult As System.IAsyncResult) As String()
            ' EndInvoke waits if the call has not finished and rethrows any error from the
            ' request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub CheckUpdateV2Async(ByVal inp() As String)
            Me.CheckUpdateV2Async(inp, Nothing)
        End Sub
        
        Public Overloads Sub CheckUpdateV2Async(ByVal inp() As String, ByVal userState As Object)
            ' The completion delegate is created once, lazily, and then shared by every
            ' asynchronous call.
            If (Me.CheckUpdateV2OperationCompleted Is Nothing) Then
                Me.CheckUpdateV2OperationCompleted = AddressOf Me.OnCheckUpdateV2OperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context, so when this is called on
            ' a UI thread the completion event is raised on that thread.
            Me.InvokeAsync("CheckUpdateV2", New Object() {inp}, Me.CheckUpdateV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckUpdateV2OperationCompleted(ByVal arg As Object)
            ' With no handler attached the outcome, including any error, is dropped.
            If (Not (Me.CheckUpdateV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results, the error and the cancellation flag are copied into the typed
                ' arguments; reading Result later rethrows the error.
                RaiseEvent CheckUpdateV2Completed(Me, New CheckUpdateV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with the same userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' An address is local only when its host is localhost, in any letter case, and its port is
        ''' 1024 or higher; Nothing or an empty string gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a malformed non-empty address.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For example, localhost on port 8080 is local, while localhost on the default HTTP
            ' port 80 is not.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CheckUpdateV2CompletedEventHandler(ByVal sender As Object, ByVal e As CheckUpdateV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckUpdateV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw output array of the call; element 0 holds the string array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                ' Throws when the call failed (wrapping its error) or was cancelled, so the array
                ' is returned only after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
End Namespace
