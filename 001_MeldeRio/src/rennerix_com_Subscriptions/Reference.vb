' Acts as a SOAP client for three subscription-service operations: GetSubscription takes one
' string, while RegisterForRemoteNotifications and GetSyncInfo each take a string array. All three
' return a string array. Each operation can be called in blocking form, as a Begin/End pair, or
' event-based; each event-based operation has its own cached completion delegate, private
' completion handler, public event and arguments class, so outcomes never cross between
' operations. The endpoint comes from application settings. The shadowed Url and
' UseDefaultCredentials share one flag that lets automatically enabled localhost credentials be
' dropped when the address moves off localhost.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace rennerix_com_Subscriptions
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SubscriptionsWSSoap", [Namespace]:="http://practice-services.example/webservices/")>  _
    Public Class SubscriptionsWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This and the next two fields each cache one operation's completion delegate, created on
        ''' that operation's first asynchronous call.
        ''' </summary>
        Private GetSubscriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterForRemoteNotificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSyncInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False only while default credentials were enabled by the constructor's localhost
        ''' check. Any write through UseDefaultCredentials makes it True and keeps it so.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.MeldeRio_rennerix_com_Subscriptions_SubscriptionsWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The order matters, because the assignment before this line goes through the
                ' shadowed setter and sets the flag to True. Clearing it here marks the
                ' credentials as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only for references typed as SubscriptionsWS. Through a
        ''' base-typed reference, the credential logic below is skipped.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: with the address at localhost:8080 and credentials set automatically,
                ' assigning a remote address clears them first. Assigning localhost:9090 instead,
                ' or having set credentials by hand, leaves them unchanged.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property so the flag still reads False afterwards.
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
                ' Any caller assignment fixes the credential choice, so later Url changes never
                ' override it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetSubscriptionCompleted As GetSubscriptionCompletedEventHandler
        
        Public Event RegisterForRemoteNotificationsCompleted As RegisterForRemoteNotificationsCompletedEventHandler
        
        Public Event GetSyncInfoCompleted As GetSyncInfoCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://practice-services.example/webservices/GetSubscription", RequestNamespace:="http://practice-services.example/webservices/", ResponseNamespace:="http://practice-services.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubscription(ByVal sSerial As String) As String()
            ' The single string becomes the only element of the argument array. Invoke blocks,
            ' throws on failure, and element 0 of its result holds the returned array.
            Dim results() As Object = Me.Invoke("GetSubscription", New Object() {sSerial})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetSubscription(ByVal sSerial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. The IAsyncResult must later go to EndGetSubscription to obtain the
            ' array or the call's exception.
            Return Me.BeginInvoke("GetSubscription", New Object() {sSerial}, callback, asyncState)
        End Function
        
        Public Function EndGetSubscription(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetSubscriptionAsync(ByVal sSerial As String)
            Me.GetSubscriptionAsync(sSerial, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the same calling pattern as the other two operations: cache the delegate once,
        ''' then start the call keyed by userState.
        ''' </summary>
        Public Overloads Sub GetSubscriptionAsync(ByVal sSerial As String, ByVal userState As Object)
            If (Me.GetSubscriptionOperationCompleted Is Nothing) Then
                Me.GetSubscriptionOperationCompleted = AddressOf Me.OnGetSubscriptionOperationCompleted
            End If
            ' The userState lets CancelAsync target this call and is returned in
            ' GetSubscriptionCompletedEventArgs.
            Me.InvokeAsync("GetSubscription", New Object() {sSerial}, Me.GetSubscriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubscriptionOperationCompleted(ByVal arg As Object)
            ' Reads the event's implicit backing field. When no handler is attached, the
            ' completion, including any error, is dropped.
            If (Not (Me.GetSubscriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubscriptionCompleted(Me, New GetSubscriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://practice-services.example/webservices/RegisterForRemoteNotifications", RequestNamespace:="http://practice-services.example/webservices/", ResponseNamespace:="http://practice-services.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterForRemoteNotifications(ByVal inp() As String) As String()
            ' Wraps the whole array as one element, so the service receives a single array
            ' parameter rather than one parameter per string.
            Dim results() As Object = Me.Invoke("RegisterForRemoteNotifications", New Object() {inp})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginRegisterForRemoteNotifications(ByVal inp() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array is wrapped the same way as in the blocking call. The returned IAsyncResult
            ' belongs to EndRegisterForRemoteNotifications.
            Return Me.BeginInvoke("RegisterForRemoteNotifications", New Object() {inp}, callback, asyncState)
        End Function
        
        Public Function EndRegisterForRemoteNotifications(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub RegisterForRemoteNotificationsAsync(ByVal inp() As String)
            Me.RegisterForRemoteNotificationsAsync(inp, Nothing)
        End Sub
        
        Public Overloads Sub RegisterForRemoteNotificationsAsync(ByVal inp() As String, ByVal userState As Object)
            ' Uses its own cached delegate, so completions of this operation reach only
            ' RegisterForRemoteNotificationsCompleted.
            If (Me.RegisterForRemoteNotificationsOperationCompleted Is Nothing) Then
                Me.RegisterForRemoteNotificationsOperationCompleted = AddressOf Me.OnRegisterForRemoteNotificationsOperationCompleted
            End If
            Me.InvokeAsync("RegisterForRemoteNotifications", New Object() {inp}, Me.RegisterForRemoteNotificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterForRemoteNotificationsOperationCompleted(ByVal arg As Object)
            ' Builds arguments only when a handler exists, packing the raw results with the error,
            ' cancellation flag and caller's userState.
            If (Not (Me.RegisterForRemoteNotificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterForRemoteNotificationsCompleted(Me, New RegisterForRemoteNotificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://practice-services.example/webservices/GetSyncInfo", RequestNamespace:="http://practice-services.example/webservices/", ResponseNamespace:="http://practice-services.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSyncInfo(ByVal inp() As String) As String()
            ' Sends the array as one argument, as RegisterForRemoteNotifications does, and returns
            ' element 0 of the reply.
            Dim results() As Object = Me.Invoke("GetSyncInfo", New Object() {inp})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetSyncInfo(ByVal inp() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' EndGetSyncInfo must later receive this IAsyncResult. It waits for completion if
            ' needed and rethrows any failure.
            Return Me.BeginInvoke("GetSyncInfo", New Object() {inp}, callback, asyncState)
        End Function
        
        Public Function EndGetSyncInfo(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetSyncInfoAsync(ByVal inp() As String)
            Me.GetSyncInfoAsync(inp, Nothing)
        End Sub
        
        Public Overloads Sub GetSyncInfoAsync(ByVal inp() As String, ByVal userState As Object)
            ' Is created on the first GetSyncInfoAsync call and reused afterwards.
            If (Me.GetSyncInfoOperationCompleted Is Nothing) Then
                Me.GetSyncInfoOperationCompleted = AddressOf Me.OnGetSyncInfoOperationCompleted
            End If
            Me.InvokeAsync("GetSyncInfo", New Object() {inp}, Me.GetSyncInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSyncInfoOperationCompleted(ByVal arg As Object)
            ' Raises GetSyncInfoCompleted only when a handler is attached. The cast relies on the
            ' base class passing InvokeCompletedEventArgs to this callback.
            If (Not (Me.GetSyncInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSyncInfoCompleted(Me, New GetSyncInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call started with this userState, whichever of the
        ''' three operations it was.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for host localhost, ignoring case, with port 1024 or above. For
        ''' example, localhost:8080 is local, while localhost on port 80 or any other host is not.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws when the string is not an absolute URI, so a malformed setting or Url
            ' assignment fails here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    Public Delegate Sub GetSubscriptionCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSubscriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                ' Throws for a failed or cancelled call before the results array is read, so
                ' Result is usable only after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    Public Delegate Sub RegisterForRemoteNotificationsCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterForRemoteNotificationsCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterForRemoteNotificationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                ' Reports failure or cancellation first, then returns the string array from
                ' element 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    Public Delegate Sub GetSyncInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetSyncInfoCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSyncInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                ' Checks the outcome before element 0 of the stored results is cast back to a
                ' string array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
End Namespace
