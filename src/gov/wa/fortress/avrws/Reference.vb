' Wraps a SOAP web service in a client class with five operations. Each operation comes in three
' forms: a blocking call, a Begin/End pair built on IAsyncResult, and an event-based Async call
' whose completion is raised as a public event. Every form hands the operation name and its
' arguments, in a fixed order, to the base SoapHttpClientProtocol. The base class serializes them
' according to the RPC attributes and returns an object array whose first element is the result.
' On the event-based path, the Async method calls InvokeAsync, and on completion a private
' On…OperationCompleted handler wraps the base event data in one of the typed CompletedEventArgs
' classes below before raising the matching event. The Url and UseDefaultCredentials properties
' share a flag, so default credentials switched on automatically for a localhost endpoint are
' switched off when the address moves elsewhere.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace gov.wa.fortress.avrws
    
    ''' <summary>
    ''' One instance holds the endpoint, the credential setting and one cached completion delegate
    ''' per operation, so repeated Async calls on the same instance reuse those delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="clsAVRSoapBinding", [Namespace]:="http://tempuri.org/wsdl/")>  _
    Public Class vsdAVRWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for InquiryAsync, created on first use and kept for later calls; the
        ''' four fields below follow the same pattern for their own operations.
        ''' </summary>
        Private InquiryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogoffOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RenewPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitAVSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when the constructor's
        ''' endpoint is not local; while it is False, moving Url from a local address to a non-local
        ''' one resets default credentials to False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Sets the default endpoint through the shadowing Url setter; callers can assign a
            ' different endpoint after construction.
            Me.Url = "https://fortress.wa.gov/dol/vsipoqa/vsdavronline/WebService/vsdAVRWebService.ASP"
            ' With the fixed https address above, the host is not localhost and Uri reports the
            ' default https port 443, which is below 1024, so the Else branch runs and the
            ' credential choice counts as explicit.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Automatic default credentials apply only to a localhost endpoint on port 1024 or
                ' higher; leaving the flag False lets a later move to a remote host turn them off
                ' again.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marking the setting as explicit means later Url changes leave
                ' UseDefaultCredentials exactly as it is.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so each change can first check whether automatically enabled
        ''' default credentials must be withdrawn.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, the credentials
                ' were enabled automatically, and the new address is not local. For example,
                ' moving from a localhost address on port 8080 to a remote host clears default
                ' credentials, while moving between two localhost ports keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly rather than through the shadowing setter,
                    ' so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads the old address through MyBase.Url, so the base value must
                ' be replaced only after it.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, marks the credentials as chosen by
                ' the caller, and from then on the Url setter never resets them.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per InquiryAsync call from OnInquiryOperationCompleted. The other events
        ''' below work the same way, except that LogoffCompleted carries only the base
        ''' AsyncCompletedEventArgs because Logoff returns no value.
        ''' </summary>
        Public Event InquiryCompleted As InquiryCompletedEventHandler
        
        Public Event LogonCompleted As LogonCompletedEventHandler
        
        Public Event LogoffCompleted As LogoffCompletedEventHandler
        
        Public Event RenewPasswordCompleted As RenewPasswordCompletedEventHandler
        
        Public Event SubmitAVSCompleted As SubmitAVSCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call: the base Invoke looks up this method's RPC attributes by the name passed
        ''' in and sends the three strings by position. It returns the response parts, with the
        ''' element named Result first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.Inquiry", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Function Inquiry(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("Inquiry", New Object() {pstrKey, pstrVIN, pstrPlate})
            ' With Option Strict Off, CType converts at run time, and a Nothing result comes back
            ' as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The caller must later pass the returned
        ''' IAsyncResult to EndInquiry, which waits for the reply and rethrows any failure.
        ''' </summary>
        Public Function BeginInquiry(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Inquiry", New Object() {pstrKey, pstrVIN, pstrPlate}, callback, asyncState)
        End Function
        
        Public Function EndInquiry(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, so this call cannot be told apart from other pending
        ''' calls in the completed event or in CancelAsync.
        ''' </summary>
        Public Overloads Sub InquiryAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String)
            Me.InquiryAsync(pstrKey, pstrVIN, pstrPlate, Nothing)
        End Sub
        
        Public Overloads Sub InquiryAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal userState As Object)
            ' The delegate is created lazily and cached in the field, so every later InquiryAsync
            ' call reuses the same instance.
            If (Me.InquiryOperationCompleted Is Nothing) Then
                Me.InquiryOperationCompleted = AddressOf Me.OnInquiryOperationCompleted
            End If
            ' InvokeAsync returns at once. When the call completes, the base class invokes the
            ' cached delegate with an InvokeCompletedEventArgs, following the event-based
            ' asynchronous pattern of posting to the synchronization context current at call time.
            Me.InvokeAsync("Inquiry", New Object() {pstrKey, pstrVIN, pstrPlate}, Me.InquiryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion data into the typed InquiryCompleted event; when no handler
        ''' is attached, the reply is simply dropped.
        ''' </summary>
        Private Sub OnInquiryOperationCompleted(ByVal arg As Object)
            ' InquiryCompletedEvent is the backing delegate field that Visual Basic creates for
            ' the event; checking it avoids building event data that no handler will read.
            If (Not (Me.InquiryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled pass through unchanged, and the typed Result
                ' property checks Error and Cancelled before it reads Results.
                RaiseEvent InquiryCompleted(Me, New InquiryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as Inquiry, with the account and password sent in that order and the string
        ''' reply returned as received.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.Logon", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Function Logon(ByVal pstrUserAccount As String, ByVal pstrPassword As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("Logon", New Object() {pstrUserAccount, pstrPassword})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginLogon(ByVal pstrUserAccount As String, ByVal pstrPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Logon", New Object() {pstrUserAccount, pstrPassword}, callback, asyncState)
        End Function
        
        Public Function EndLogon(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LogonAsync(ByVal pstrUserAccount As String, ByVal pstrPassword As String)
            Me.LogonAsync(pstrUserAccount, pstrPassword, Nothing)
        End Sub
        
        Public Overloads Sub LogonAsync(ByVal pstrUserAccount As String, ByVal pstrPassword As String, ByVal userState As Object)
            If (Me.LogonOperationCompleted Is Nothing) Then
                Me.LogonOperationCompleted = AddressOf Me.OnLogonOperationCompleted
            End If
            Me.InvokeAsync("Logon", New Object() {pstrUserAccount, pstrPassword}, Me.LogonOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogonOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogonCompleted(Me, New LogonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.Logoff", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Sub Logoff(ByVal pstrKey As String)
            Me.Invoke("Logoff", New Object() {pstrKey})
        End Sub
        
        Public Function BeginLogoff(ByVal pstrKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Logoff", New Object() {pstrKey}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must still be called after BeginLogoff, both to complete the call and to surface any
        ''' error it raised.
        ''' </summary>
        Public Sub EndLogoff(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub LogoffAsync(ByVal pstrKey As String)
            Me.LogoffAsync(pstrKey, Nothing)
        End Sub
        
        Public Overloads Sub LogoffAsync(ByVal pstrKey As String, ByVal userState As Object)
            If (Me.LogoffOperationCompleted Is Nothing) Then
                Me.LogoffOperationCompleted = AddressOf Me.OnLogoffOperationCompleted
            End If
            Me.InvokeAsync("Logoff", New Object() {pstrKey}, Me.LogoffOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogoffOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogoffCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Logoff has no typed Result, so the plain AsyncCompletedEventArgs carries only
                ' the error, the cancellation and the user state.
                RaiseEvent LogoffCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the account and the old password and returns the string reply, through the same
        ''' Invoke path as Logon.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.RenewPassword", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Function RenewPassword(ByVal pstrUserAccount As String, ByVal pstrOldPassword As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            Dim results() As Object = Me.Invoke("RenewPassword", New Object() {pstrUserAccount, pstrOldPassword})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginRenewPassword(ByVal pstrUserAccount As String, ByVal pstrOldPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RenewPassword", New Object() {pstrUserAccount, pstrOldPassword}, callback, asyncState)
        End Function
        
        Public Function EndRenewPassword(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RenewPasswordAsync(ByVal pstrUserAccount As String, ByVal pstrOldPassword As String)
            Me.RenewPasswordAsync(pstrUserAccount, pstrOldPassword, Nothing)
        End Sub
        
        Public Overloads Sub RenewPasswordAsync(ByVal pstrUserAccount As String, ByVal pstrOldPassword As String, ByVal userState As Object)
            If (Me.RenewPasswordOperationCompleted Is Nothing) Then
                Me.RenewPasswordOperationCompleted = AddressOf Me.OnRenewPasswordOperationCompleted
            End If
            Me.InvokeAsync("RenewPassword", New Object() {pstrUserAccount, pstrOldPassword}, Me.RenewPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnRenewPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.RenewPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RenewPasswordCompleted(Me, New RenewPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The eleven arguments must stay in this order, because Invoke pairs array items with this
        ''' method's parameters by position; pdatDateSold travels as a Date, and the reply is an
        ''' Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.SubmitAVS", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Function SubmitAVS(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal pstrName As String, ByVal pstrAddress1 As String, ByVal pstrAddress2 As String, ByVal pstrCity As String, ByVal pstrState As String, ByVal pstrZip As String, ByVal pdatDateSold As Date, ByVal pstrDriversLic As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            Dim results() As Object = Me.Invoke("SubmitAVS", New Object() {pstrKey, pstrVIN, pstrPlate, pstrName, pstrAddress1, pstrAddress2, pstrCity, pstrState, pstrZip, pdatDateSold, pstrDriversLic})
            ' CType unboxes the first result to Integer; under Option Strict Off, a Nothing result
            ' becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginSubmitAVS(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal pstrName As String, ByVal pstrAddress1 As String, ByVal pstrAddress2 As String, ByVal pstrCity As String, ByVal pstrState As String, ByVal pstrZip As String, ByVal pdatDateSold As Date, ByVal pstrDriversLic As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitAVS", New Object() {pstrKey, pstrVIN, pstrPlate, pstrName, pstrAddress1, pstrAddress2, pstrCity, pstrState, pstrZip, pdatDateSold, pstrDriversLic}, callback, asyncState)
        End Function
        
        Public Function EndSubmitAVS(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SubmitAVSAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal pstrName As String, ByVal pstrAddress1 As String, ByVal pstrAddress2 As String, ByVal pstrCity As String, ByVal pstrState As String, ByVal pstrZip As String, ByVal pdatDateSold As Date, ByVal pstrDriversLic As String)
            Me.SubmitAVSAsync(pstrKey, pstrVIN, pstrPlate, pstrName, pstrAddress1, pstrAddress2, pstrCity, pstrState, pstrZip, pdatDateSold, pstrDriversLic, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate caching and hand-off as InquiryAsync, with all eleven values packed
        ''' in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub SubmitAVSAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal pstrName As String, ByVal pstrAddress1 As String, ByVal pstrAddress2 As String, ByVal pstrCity As String, ByVal pstrState As String, ByVal pstrZip As String, ByVal pdatDateSold As Date, ByVal pstrDriversLic As String, ByVal userState As Object)
            If (Me.SubmitAVSOperationCompleted Is Nothing) Then
                Me.SubmitAVSOperationCompleted = AddressOf Me.OnSubmitAVSOperationCompleted
            End If
            Me.InvokeAsync("SubmitAVS", New Object() {pstrKey, pstrVIN, pstrPlate, pstrName, pstrAddress1, pstrAddress2, pstrCity, pstrState, pstrZip, pdatDateSold, pstrDriversLic}, Me.SubmitAVSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SubmitAVSCompleted with event data whose Result is the Integer reply; when no
        ''' handler is attached, the reply is dropped.
        ''' </summary>
        Private Sub OnSubmitAVSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitAVSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitAVSCompleted(Me, New SubmitAVSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending Async call started with the same userState; its completed event then
        ''' reports Cancelled, and reading Result on that event data throws.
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
    ''' Event data for InquiryCompleted: keeps the raw response array and exposes its first element
    ''' as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InquiryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array reference as passed in; index 0 is read only when Result is accessed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the client's completion handler, can
        ''' create these objects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, wrapping the stored error, before
                ' the array is touched; on success, results holds the response parts.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as InquiryCompletedEventArgs, carrying the Logon reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as InquiryCompletedEventArgs, carrying the RenewPassword reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RenewPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the other event data classes, except that Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitAVSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType unboxes the first element; as in the blocking call, a Nothing element
                ' gives 0 under Option Strict Off.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signatures for the completed events; each handler receives the client instance as
    ''' sender.
    ''' </summary>
    Public Delegate Sub InquiryCompletedEventHandler(ByVal sender As Object, ByVal e As InquiryCompletedEventArgs)
    Public Delegate Sub LogonCompletedEventHandler(ByVal sender As Object, ByVal e As LogonCompletedEventArgs)
    ''' <summary>
    ''' Logoff returns nothing, so its handler takes the base AsyncCompletedEventArgs instead of a
    ''' typed class.
    ''' </summary>
    Public Delegate Sub LogoffCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub RenewPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As RenewPasswordCompletedEventArgs)
    Public Delegate Sub SubmitAVSCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitAVSCompletedEventArgs)

End Namespace
