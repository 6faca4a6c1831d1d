' Acts as a SOAP client for a subscription web service with three operations: GetSubscription,
' RegisterForRemoteNotifications and GetSyncInfo. Each operation can be called three ways: as a
' blocking call, as a Begin/End pair, or as an event-based call that reports back through a
' Completed event. The constructor reads the endpoint from application settings. When that
' endpoint is on localhost at port 1024 or higher, it turns on default credentials. The shadowed
' Url and UseDefaultCredentials properties share a flag, so moving to a remote endpoint undoes
' only an automatic credential choice. Each event-based call wraps the raw
' InvokeCompletedEventArgs in a typed args class, whose Result property rethrows a failure or
' cancellation.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Local_SubscriptionWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SubscriptionsWSSoap", [Namespace]:="http://vendor.example/webservices/")>  _
    Public Class SubscriptionsWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts as Nothing and is filled on the first GetSubscriptionAsync call. That same
        ''' delegate is then reused for every later event-based call.
        ''' </summary>
        Private GetSubscriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterForRemoteNotificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSyncInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True when the caller sets UseDefaultCredentials or when the configured endpoint
        ''' is not local. While it is False, the Url setter may switch default credentials off
        ''' again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url property, so that setter's credential check runs
            ' before the flag is decided below.
            Me.Url = My.MySettings.Default.MeldeRio_Local_SubscriptionWS_Subscriptions
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set to True, so later Url changes never
                ' touch the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that assignments made through a SubscriptionsWS-typed reference
        ''' also adjust credentials. An assignment through a base-typed reference skips that
        ''' adjustment.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are switched off only when three things hold: the current endpoint
                ' is local, no one has set credentials explicitly, and the new endpoint is not
                ' local. Going from localhost:8080 to a remote host clears them, while going from
                ' localhost:8080 to localhost:9090 leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to MyBase directly rather than through the shadowed property, so the
                    ' explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting credentials through this property counts as an explicit choice, so later Url
        ''' changes leave them as they are.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetSubscriptionCompleted As GetSubscriptionCompletedEventHandler
        
        Public Event RegisterForRemoteNotificationsCompleted As RegisterForRemoteNotificationsCompletedEventHandler
        
        Public Event GetSyncInfoCompleted As GetSyncInfoCompletedEventHandler
        
        ''' <summary>
        ''' Invoke finds this SOAP attribute by the method name it is given, so the string passed to
        ''' Invoke must equal this method's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/webservices/GetSubscription", RequestNamespace:="http://vendor.example/webservices/", ResponseNamespace:="http://vendor.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubscription(ByVal sSerial As String) As String()
            ' Blocks until the response arrives, and a SOAP fault or transport error surfaces as
            ' an exception from Invoke. Element 0 of the results holds the return value, cast here
            ' to a string array.
            Dim results() As Object = Me.Invoke("GetSubscription", New Object() {sSerial})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetSubscription(ByVal sSerial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. EndGetSubscription must later receive this same IAsyncResult to
            ' collect the array or the error.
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
        ''' The result comes through the GetSubscriptionCompleted event rather than as a return
        ''' value. userState is passed back in the event args and identifies the call to
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub GetSubscriptionAsync(ByVal sSerial As String, ByVal userState As Object)
            If (Me.GetSubscriptionOperationCompleted Is Nothing) Then
                Me.GetSubscriptionOperationCompleted = AddressOf Me.OnGetSubscriptionOperationCompleted
            End If
            Me.InvokeAsync("GetSubscription", New Object() {sSerial}, Me.GetSubscriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubscriptionOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field, so when no handler is attached nothing is built and
            ' the result is dropped.
            If (Not (Me.GetSubscriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(  _
                    arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes on the outcome (results, error, cancelled flag and user state) unchanged.
                ' Nothing throws here; any error is held until Result is read.
                RaiseEvent GetSubscriptionCompleted(Me, New GetSubscriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/webservices/RegisterForRemoteNotifications", RequestNamespace:="http://vendor.example/webservices/", ResponseNamespace:="http://vendor.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterForRemoteNotifications(ByVal inp() As String) As String()
            ' The whole string array becomes one element of the argument array, so it is sent as a
            ' single parameter rather than spread into several.
            Dim results() As Object = Me.Invoke("RegisterForRemoteNotifications", New Object() {inp})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginRegisterForRemoteNotifications(ByVal inp() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pairs with EndRegisterForRemoteNotifications, which must get the IAsyncResult
            ' returned here.
            Return Me.BeginInvoke("RegisterForRemoteNotifications", New Object() {inp}, callback, asyncState)
        End Function
        
        Public Function EndRegisterForRemoteNotifications(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub RegisterForRemoteNotificationsAsync(ByVal inp() As String)
            Me.RegisterForRemoteNotificationsAsync(inp, Nothing)
        End Sub
        
        ''' <summary>
        ''' Works like GetSubscriptionAsync, but the outcome is delivered by
        ''' RegisterForRemoteNotificationsCompleted.
        ''' </summary>
        Public Overloads Sub RegisterForRemoteNotificationsAsync(ByVal inp() As String, ByVal userState As Object)
            If (Me.RegisterForRemoteNotificationsOperationCompleted Is Nothing) Then
                Me.RegisterForRemoteNotificationsOperationCompleted = AddressOf Me.OnRegisterForRemoteNotificationsOperationCompleted
            End If
            Me.InvokeAsync("RegisterForRemoteNotifications", New Object() {inp}, Me.RegisterForRemoteNotificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterForRemoteNotificationsOperationCompleted(ByVal arg As Object)
            ' If no handler is subscribed, the completed call's outcome is discarded.
            If (Not (Me.RegisterForRemoteNotificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(  _
                    arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterForRemoteNotificationsCompleted(Me, New RegisterForRemoteNotificationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/webservices/GetSyncInfo", RequestNamespace:="http://vendor.example/webservices/", ResponseNamespace:="http://vendor.example/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSyncInfo(ByVal inp() As String) As String()
            ' Sends inp as a single array parameter and returns element 0 of the response as a
            ' string array.
            Dim results() As Object = Me.Invoke("GetSyncInfo", New Object() {inp})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetSyncInfo(ByVal inp() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSyncInfo", New Object() {inp}, callback, asyncState)
        End Function
        
        Public Function EndGetSyncInfo(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetSyncInfoAsync(ByVal inp() As String)
            Me.GetSyncInfoAsync(inp, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate is created once and cached in GetSyncInfoOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetSyncInfoAsync(ByVal inp() As String, ByVal userState As Object)
            If (Me.GetSyncInfoOperationCompleted Is Nothing) Then
                Me.GetSyncInfoOperationCompleted = AddressOf Me.OnGetSyncInfoOperationCompleted
            End If
            Me.InvokeAsync("GetSyncInfo", New Object() {inp}, Me.GetSyncInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSyncInfoOperationCompleted(ByVal arg As Object)
            ' Raises GetSyncInfoCompleted only when a handler is attached.
            If (Not (Me.GetSyncInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(  _
                    arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSyncInfoCompleted(Me, New GetSyncInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending event-based call that was started with the same userState. Its
        ''' Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signature for GetSubscriptionCompleted. The sender is the SubscriptionsWS instance
    ''' that made the call.
    ''' </summary>
    Public Delegate Sub GetSubscriptionCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSubscriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response values from the completed call, with the return value in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws InvalidOperationException when the call was cancelled,
        ''' or TargetInvocationException wrapping Error when it failed. Handlers should check Error
        ''' and Cancelled before reading this property.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for RegisterForRemoteNotificationsCompleted.
    ''' </summary>
    Public Delegate Sub RegisterForRemoteNotificationsCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterForRemoteNotificationsCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterForRemoteNotificationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response values, with the string array result in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for GetSyncInfoCompleted.
    ''' </summary>
    Public Delegate Sub GetSyncInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetSyncInfoCompletedEventArgs)
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSyncInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response values, with the string array result in element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows a stored error or cancellation first, then casts element 0 to a string array.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
End Namespace
