' Wraps a remote SOAP service so the rest of the program can call its operations as ordinary
' methods, each sending string arguments (plus a byte array for error reports) and mostly getting
' back a Boolean or string. Every operation comes in three forms: a blocking call through Invoke,
' a Begin/End pair built on IAsyncResult, and an event-based Async call that raises a matching
' Completed event through a per-operation callback. All forms share one endpoint Url and one
' AuthorizationValue, which is attached as a SOAP header to every operation. The constructor reads
' the endpoint from application settings, and the Url and UseDefaultCredentials properties work
' together so that default Windows credentials turn on automatically only for a localhost endpoint
' and are dropped again if the caller later points the proxy elsewhere without having chosen
' credentials themselves.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.ellatro.AlletixOrderServiceQA
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="AlletixOrderServicesSoap", [Namespace]:="http://alletixservices.org/")>  _
    Public Class AlletixOrderServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backing store for AuthorizationValue; each operation's SoapHeader attribute names that
        ''' property, so whatever object is held here when a call starts is the header sent with
        ''' that call, and changing it affects every later call of every operation.
        ''' </summary>
        Private authorizationValueField As Authorization
        
        ''' <summary>
        ''' Cached callback for validateUserAsync; it is created on the first async call and reused
        ''' afterwards, so repeated async calls do not allocate a new delegate each time. The other
        ''' OperationCompleted fields below follow the same rule for their own operation.
        ''' </summary>
        Private validateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private changePasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private calculateTotalLossOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendDriverReleaseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until sendOrdersAsync is first called; the completion handler it points to
        ''' is the only path by which sendOrdersCompleted is raised.
        ''' </summary>
        Private sendOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private searchReportsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The reportError callback, like the others, is shared by all concurrent reportErrorAsync
        ''' calls; the userState passed to InvokeAsync is what tells their completions apart.
        ''' </summary>
        Private reportErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the constructor finds a
        ''' non-local endpoint; while it is False, the Url setter may switch default credentials off
        ''' on its own.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run before Url is assigned, since the Url setter reads
            ' MyBase.Url and MyBase.UseDefaultCredentials.
            MyBase.New
            ' Goes through the shadowed Url setter; MyBase.Url is still Nothing here, so
            ' IsLocalFileSystemWebService returns False for it and the setter simply stores the
            ' value without touching credentials.
            Me.Url = Global.TowAdmin.My.MySettings.Default.TowAdmin_com_ellatro_AlletixOrderServiceQA_AlletixOrderServices
            ' For example, a configured endpoint on localhost at port 8080 takes this branch,
            ' while one on port 80 or on any other host takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Calling the shadowed setter also sets useDefaultCredentialsSetExplicitly to True
                ' as a side effect, which is why the next line must come after it.
                Me.UseDefaultCredentials = true
                ' Resetting the flag marks the credentials as chosen automatically rather than by
                ' the caller, so a later Url change to a non-local endpoint will turn them off
                ' again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set up front, so later Url changes never
                ' alter credentials on their own; only an explicit UseDefaultCredentials
                ' assignment does.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Set this before calling any operation, because every operation, whether sync, Begin or
        ''' Async, reads this property when it builds the request header.
        ''' </summary>
        Public Property AuthorizationValue() As Authorization
            Get
                Return Me.authorizationValueField
            End Get
            Set
                Me.authorizationValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also adjust credentials; code
        ''' holding the object typed as the base class bypasses this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, the caller never
                ' set credentials, and the new endpoint is not local. For example, moving from
                ' localhost port 8080 to a remote host clears default credentials, but moving
                ' between two localhost ports leaves them as they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly rather than the shadowed one, so the
                    ' explicit flag stays False and this automatic choice is not mistaken for the
                    ' caller's.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The endpoint is stored only after the old value has been compared above, since
                ' the check needs the previous Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, even one repeating the current value,
        ''' records that the caller took control of credentials.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' After this, the Url setter no longer changes credentials automatically, whatever
                ' endpoints are set later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event validateUserCompleted As validateUserCompletedEventHandler
        
        '''<remarks/>
        Public Event changePasswordCompleted As changePasswordCompletedEventHandler
        
        '''<remarks/>
        Public Event getUserInfoCompleted As getUserInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event calculateTotalLossCompleted As calculateTotalLossCompletedEventHandler
        
        '''<remarks/>
        Public Event sendDriverReleaseCompleted As sendDriverReleaseCompletedEventHandler
        
        '''<remarks/>
        Public Event sendOrdersCompleted As sendOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event sendBatchCompleted As sendBatchCompletedEventHandler
        
        '''<remarks/>
        Public Event searchReportsCompleted As searchReportsCompletedEventHandler
        
        '''<remarks/>
        Public Event reportErrorCompleted As reportErrorCompletedEventHandler
        
        '''<remarks/>
        Public Event getListCompleted As getListCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/validateUser", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validateUser() As Boolean
            ' Sends the call with an empty argument array, since the operation takes no
            ' parameters; identity comes only from the AuthorizationValue header. Invoke blocks
            ' until the response arrives and throws if the service returns a fault or the
            ' transport fails.
            Dim results() As Object = Me.Invoke("validateUser", New Object(-1) {})
            ' The single return value of the operation is the first element of the results array,
            ' cast to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginvalidateUser(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; the returned IAsyncResult must be passed
            ' to EndvalidateUser to get the result or any error.
            Return Me.BeginInvoke("validateUser", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndvalidateUser(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits for the call to finish if it has not yet done so, and rethrows any
            ' fault raised during the request, so errors from BeginvalidateUser appear here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub validateUserAsync()
            ' Passing Nothing as user state means completions of concurrent calls started this way
            ' cannot be told apart, and they cannot be cancelled individually.
            Me.validateUserAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub validateUserAsync(ByVal userState As Object)
            ' The callback delegate is created lazily and reused, so all validateUser async calls
            ' share one handler.
            If (Me.validateUserOperationCompleted Is Nothing) Then
                Me.validateUserOperationCompleted = AddressOf Me.OnvalidateUserOperationCompleted
            End If
            ' InvokeAsync returns at once; when the call finishes, the base class invokes the
            ' cached callback with an InvokeCompletedEventArgs, which is routed to
            ' OnvalidateUserOperationCompleted.
            Me.InvokeAsync("validateUser", New Object(-1) {}, Me.validateUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion as a plain Object and turns it into the typed event for
        ''' validateUser subscribers.
        ''' </summary>
        Private Sub OnvalidateUserOperationCompleted(ByVal arg As Object)
            ' validateUserCompletedEvent is the backing field of the event; if nobody has
            ' subscribed, the completion, including any error, is dropped without being reported.
            If (Not (Me.validateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw results, error, cancelled flag and user state into the
                ' operation's own event-args type; when an error or cancellation is present the
                ' results may not hold a usable value.
                RaiseEvent validateUserCompleted(Me, New validateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/changePassword", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function changePassword() As Boolean
            ' Like validateUser, it takes no arguments; whose password changes and to what is
            ' carried only by the AuthorizationValue header, if at all.
            Dim results() As Object = Me.Invoke("changePassword", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginchangePassword(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("changePassword", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndchangePassword(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Any fault from the call started by BeginchangePassword surfaces as an exception here
            ' rather than in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub changePasswordAsync()
            Me.changePasswordAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub changePasswordAsync(ByVal userState As Object)
            If (Me.changePasswordOperationCompleted Is Nothing) Then
                Me.changePasswordOperationCompleted = AddressOf Me.OnchangePasswordOperationCompleted
            End If
            ' Shares the async pattern of validateUser: the lazily cached callback routes
            ' completion to OnchangePasswordOperationCompleted.
            Me.InvokeAsync("changePassword", New Object(-1) {}, Me.changePasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnchangePasswordOperationCompleted(ByVal arg As Object)
            ' The completion is raised only when at least one handler is attached to
            ' changePasswordCompleted.
            If (Not (Me.changePasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent changePasswordCompleted(Me, New changePasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/getUserInfo", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserInfo() As String
            ' Returns the service's reply as a string; any structure inside it is left to callers
            ' to interpret.
            Dim results() As Object = Me.Invoke("getUserInfo", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BegingetUserInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getUserInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetUserInfo(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The first result element holds the returned string; Nothing converts to Nothing
            ' through CType.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getUserInfoAsync()
            Me.getUserInfoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getUserInfoAsync(ByVal userState As Object)
            If (Me.getUserInfoOperationCompleted Is Nothing) Then
                Me.getUserInfoOperationCompleted = AddressOf Me.OngetUserInfoOperationCompleted
            End If
            ' Completion flows back through the cached delegate to
            ' OngetUserInfoOperationCompleted, which raises getUserInfoCompleted.
            Me.InvokeAsync("getUserInfo", New Object(-1) {}, Me.getUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state given to getUserInfoAsync is passed through unchanged, so callers
                ' can match each event to the call that caused it.
                RaiseEvent getUserInfoCompleted(Me, New getUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/calculateTotalLoss", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function calculateTotalLoss(ByVal inOrder As String) As String
            ' The single string argument is placed in a one-element array; Invoke maps it by
            ' position to the operation's inOrder parameter, so the array order must match the
            ' parameter order.
            Dim results() As Object = Me.Invoke("calculateTotalLoss", New Object() {inOrder})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BegincalculateTotalLoss(ByVal inOrder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same one-element argument array as the blocking form; only the way the result is
            ' collected differs.
            Return Me.BeginInvoke("calculateTotalLoss", New Object() {inOrder}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndcalculateTotalLoss(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply string is taken from the first result element; faults are rethrown by
            ' EndInvoke before this cast runs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateTotalLossAsync(ByVal inOrder As String)
            ' Delegates to the two-argument overload with no user state.
            Me.calculateTotalLossAsync(inOrder, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateTotalLossAsync(ByVal inOrder As String, ByVal userState As Object)
            If (Me.calculateTotalLossOperationCompleted Is Nothing) Then
                Me.calculateTotalLossOperationCompleted = AddressOf Me.OncalculateTotalLossOperationCompleted
            End If
            ' The inOrder value is captured in the argument array at call time, so changing the
            ' caller's variable afterwards does not change what is sent.
            Me.InvokeAsync("calculateTotalLoss", New Object() {inOrder}, Me.calculateTotalLossOperationCompleted, userState)
        End Sub
        
        Private Sub OncalculateTotalLossOperationCompleted(ByVal arg As Object)
            ' With no subscriber to calculateTotalLossCompleted, the result of the async call is
            ' discarded.
            If (Not (Me.calculateTotalLossCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent calculateTotalLossCompleted(Me, New calculateTotalLossCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/sendDriverRelease", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendDriverRelease(ByVal inOrder As String) As String
            ' Sends inOrder as the only argument and blocks for the string reply.
            Dim results() As Object = Me.Invoke("sendDriverRelease", New Object() {inOrder})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginsendDriverRelease(ByVal inOrder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndsendDriverRelease using the returned IAsyncResult to collect the reply.
            Return Me.BeginInvoke("sendDriverRelease", New Object() {inOrder}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndsendDriverRelease(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendDriverReleaseAsync(ByVal inOrder As String)
            ' Starts the call with no user state; use the overload with userState to be able to
            ' cancel it through CancelAsync.
            Me.sendDriverReleaseAsync(inOrder, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendDriverReleaseAsync(ByVal inOrder As String, ByVal userState As Object)
            If (Me.sendDriverReleaseOperationCompleted Is Nothing) Then
                Me.sendDriverReleaseOperationCompleted = AddressOf Me.OnsendDriverReleaseOperationCompleted
            End If
            ' Routes completion through the lazily created callback to
            ' OnsendDriverReleaseOperationCompleted.
            Me.InvokeAsync("sendDriverRelease", New Object() {inOrder}, Me.sendDriverReleaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendDriverReleaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendDriverReleaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps results, error, cancelled flag and user state in the operation-specific
                ' event args for subscribers.
                RaiseEvent sendDriverReleaseCompleted(Me, New sendDriverReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/sendOrders", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendOrders(ByVal inOrder As String) As String
            ' Takes the same single string parameter shape as the other order operations, but is a
            ' separate remote operation with its own action.
            Dim results() As Object = Me.Invoke("sendOrders", New Object() {inOrder})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginsendOrders(ByVal inOrder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts sendOrders without blocking; the IAsyncResult returned is the key for
            ' EndsendOrders.
            Return Me.BeginInvoke("sendOrders", New Object() {inOrder}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndsendOrders(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendOrdersAsync(ByVal inOrder As String)
            ' Forwards to the overload taking user state, with Nothing.
            Me.sendOrdersAsync(inOrder, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendOrdersAsync(ByVal inOrder As String, ByVal userState As Object)
            If (Me.sendOrdersOperationCompleted Is Nothing) Then
                Me.sendOrdersOperationCompleted = AddressOf Me.OnsendOrdersOperationCompleted
            End If
            ' The shared callback routes every sendOrders completion to
            ' OnsendOrdersOperationCompleted.
            Me.InvokeAsync("sendOrders", New Object() {inOrder}, Me.sendOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendOrdersOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises sendOrdersCompleted only after the null check above confirms there is a
                ' handler.
                RaiseEvent sendOrdersCompleted(Me, New sendOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/sendBatch", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendBatch(ByVal inOrder As String) As String
            ' One string argument is sent and one string returned.
            Dim results() As Object = Me.Invoke("sendBatch", New Object() {inOrder})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginsendBatch(ByVal inOrder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("sendBatch", New Object() {inOrder}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndsendBatch(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply string comes from the first element of the results array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendBatchAsync(ByVal inOrder As String)
            Me.sendBatchAsync(inOrder, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendBatchAsync(ByVal inOrder As String, ByVal userState As Object)
            If (Me.sendBatchOperationCompleted Is Nothing) Then
                Me.sendBatchOperationCompleted = AddressOf Me.OnsendBatchOperationCompleted
            End If
            ' As with the other operations, completion is delivered through the callback created
            ' on first use.
            Me.InvokeAsync("sendBatch", New Object() {inOrder}, Me.sendBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendBatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each sendBatchAsync call produces at most one sendBatchCompleted event, carrying
                ' that call's user state.
                RaiseEvent sendBatchCompleted(Me, New sendBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/searchReports", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchReports(ByVal inSearch As String) As String
            ' Sends the search text as the operation's only argument and returns the reply string
            ' as is.
            Dim results() As Object = Me.Invoke("searchReports", New Object() {inSearch})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginsearchReports(ByVal inSearch As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("searchReports", New Object() {inSearch}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndsearchReports(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults from the search request surface here when EndInvoke is called.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchReportsAsync(ByVal inSearch As String)
            Me.searchReportsAsync(inSearch, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchReportsAsync(ByVal inSearch As String, ByVal userState As Object)
            If (Me.searchReportsOperationCompleted Is Nothing) Then
                Me.searchReportsOperationCompleted = AddressOf Me.OnsearchReportsOperationCompleted
            End If
            ' Completion is routed to OnsearchReportsOperationCompleted through the cached
            ' delegate.
            Me.InvokeAsync("searchReports", New Object() {inSearch}, Me.searchReportsOperationCompleted, userState)
        End Sub
        
        Private Sub OnsearchReportsOperationCompleted(ByVal arg As Object)
            If (Not (Me.searchReportsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get results, error, cancellation flag and the original user state.
                RaiseEvent searchReportsCompleted(Me, New searchReportsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/reportError", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub reportError(ByVal inError As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal f() As Byte)
            ' Sends the error text and the byte array as two positional arguments; the parameter
            ' attribute marks f for base64Binary encoding in the XML. The operation returns
            ' nothing, so the results of Invoke are ignored and only an exception signals failure.
            Me.Invoke("reportError", New Object() {inError, f})
        End Sub
        
        '''<remarks/>
        Public Function BeginreportError(ByVal inError As String, ByVal f() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Both arguments go into the array in the same order as the blocking call, since the
            ' operation matches them by position.
            Return Me.BeginInvoke("reportError", New Object() {inError, f}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndreportError(ByVal asyncResult As System.IAsyncResult)
            ' Called only to finish the request and rethrow any fault; there is no return value to
            ' read.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub reportErrorAsync(ByVal inError As String, ByVal f() As Byte)
            ' Forwards to the three-argument overload with no user state.
            Me.reportErrorAsync(inError, f, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub reportErrorAsync(ByVal inError As String, ByVal f() As Byte, ByVal userState As Object)
            If (Me.reportErrorOperationCompleted Is Nothing) Then
                Me.reportErrorOperationCompleted = AddressOf Me.OnreportErrorOperationCompleted
            End If
            ' Completion is routed to OnreportErrorOperationCompleted through the cached callback.
            Me.InvokeAsync("reportError", New Object() {inError, f}, Me.reportErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OnreportErrorOperationCompleted(ByVal arg As Object)
            If (Not (Me.reportErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the general AsyncCompletedEventArgs rather than an operation-specific type,
                ' because the operation returns no results to carry; only the error, cancelled
                ' flag and user state are passed on.
                RaiseEvent reportErrorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/getList", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getList(ByVal inRequest As String) As String
            ' Sends the request string as the only argument and returns the reply string.
            Dim results() As Object = Me.Invoke("getList", New Object() {inRequest})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BegingetList(ByVal inRequest As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getList", New Object() {inRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetList(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The first element of the results array holds the list reply as a string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getListAsync(ByVal inRequest As String)
            Me.getListAsync(inRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getListAsync(ByVal inRequest As String, ByVal userState As Object)
            If (Me.getListOperationCompleted Is Nothing) Then
                Me.getListOperationCompleted = AddressOf Me.OngetListOperationCompleted
            End If
            ' The cached callback routes completion to OngetListOperationCompleted.
            Me.InvokeAsync("getList", New Object() {inRequest}, Me.getListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results, error, cancelled flag and user state to
                ' getListCompletedEventArgs for subscribers.
                RaiseEvent getListCompleted(Me, New getListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending InvokeAsync call that was
            ' started with this same userState object; calls started with Nothing as user state
            ' cannot be singled out this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local: the host must be localhost in any letter
        ''' case and the port at least 1024. For example, localhost on port 8080 gives True,
        ''' localhost on the default HTTP port 80 gives False, and any other host gives False
        ''' whatever its port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A missing URL is treated as not local, which is what lets the constructor's
                ' first Url assignment pass through the setter while MyBase.Url is still Nothing.
                Return false
            End If
            ' Building a Uri throws UriFormatException for a string that is not an absolute URI,
            ' so a malformed endpoint makes both the constructor and the Url setter fail here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri fills in the scheme's default port when none is written, so an address with no
            ' port given is judged by that default, such as 80 for http.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signatures for the Completed events; each one takes the sender and the event args
    ''' type that its completion handler above constructs.
    ''' </summary>
    Public Delegate Sub validateUserCompletedEventHandler(ByVal sender As Object, ByVal e As validateUserCompletedEventArgs)
    Public Delegate Sub changePasswordCompletedEventHandler(ByVal sender As Object, ByVal e As changePasswordCompletedEventArgs)
    Public Delegate Sub getUserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getUserInfoCompletedEventArgs)
    Public Delegate Sub calculateTotalLossCompletedEventHandler(ByVal sender As Object, ByVal e As calculateTotalLossCompletedEventArgs)
    Public Delegate Sub sendDriverReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As sendDriverReleaseCompletedEventArgs)
    Public Delegate Sub sendOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As sendOrdersCompletedEventArgs)
    Public Delegate Sub sendBatchCompletedEventHandler(ByVal sender As Object, ByVal e As sendBatchCompletedEventArgs)
    Public Delegate Sub searchReportsCompletedEventHandler(ByVal sender As Object, ByVal e As searchReportsCompletedEventArgs)
    ''' <summary>
    ''' The only handler typed with the general AsyncCompletedEventArgs, matching reportError, which
    ''' has no return value.
    ''' </summary>
    Public Delegate Sub reportErrorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub getListCompletedEventHandler(ByVal sender As Object, ByVal e As getListCompletedEventArgs)

End Namespace
