' Calls a remote SOAP service over HTTP. It exposes five remote operations (Inquiry, Logon,
' Logoff, RenewPassword, SubmitAVS), each in three calling styles: a blocking call, a Begin/End
' pair, and an event-based Async method. Every style packs its arguments into an object array in
' parameter order and hands it to the base protocol class, which sends the request and returns the
' reply values, with the result at element 0. In the event style, the Async method passes a cached
' callback to InvokeAsync; on completion that callback wraps the outcome in a typed args object
' and raises the matching Completed event, whose Result property rethrows any error. The Url and
' UseDefaultCredentials properties share a flag that decides whether changing the endpoint also
' turns default credentials off.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace gov.wa.fortress.avrws_test
    
    ''' <summary>
    ''' The base SoapHttpClientProtocol builds each request from the method attributes below, and
    ''' Invoke looks up the calling method by the name string it is given, so renaming a method
    ''' without changing its string breaks that call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="clsAVRSoapBinding", [Namespace]:="http://tempuri.org/wsdl/")>  _
    Public Class vsdAVRWebServiceTest
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for InquiryAsync, created on the first InquiryAsync call and reused
        ''' by every later one; the four fields below follow the same pattern for their operations.
        ''' </summary>
        Private InquiryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogoffOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RenewPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitAVSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, the Url setter may turn default credentials off when the endpoint moves
        ''' away from a local host; once True, that setter leaves them alone, and nothing but the
        ''' constructor sets it back to False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = "https://fortress.wa.gov/dol/vsipoqa/vsdavronline/WebService/vsdAVRWebServiceTest.ASP"
            ' The endpoint assigned above uses HTTPS on its default port 443 and a non-local host,
            ' so IsLocalFileSystemWebService returns False and the Else branch runs; with the flag
            ' True, the Url setter never resets credentials for this instance.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Example: the base Url has host localhost and port 8080, the flag is False, and the new
        ''' value names another host; the condition holds, so UseDefaultCredentials becomes False
        ''' before the new Url is stored.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' AndAlso stops at the first False, so the new value is parsed only when the
                ' current URL is local and the flag is False; in that case a value that is not an
                ' absolute URI makes System.Uri throw before anything is stored.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, bypassing this class's setter, so the
                    ' flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment by the caller, True or False, marks the setting as explicit, which stops
        ''' the Url setter from overriding it later.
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
        
        ''' <summary>
        ''' Raised by the matching On...OperationCompleted method after an Async call finishes; the
        ''' four events below follow the same pattern.
        ''' </summary>
        Public Event InquiryCompleted As InquiryCompletedEventHandler

        Public Event LogonCompleted As LogonCompletedEventHandler

        Public Event LogoffCompleted As LogoffCompletedEventHandler

        Public Event RenewPasswordCompleted As RenewPasswordCompletedEventHandler

        Public Event SubmitAVSCompleted As SubmitAVSCompletedEventHandler

        ''' <summary>
        ''' The SOAP action and namespaces in this attribute go out with each request, and the
        ''' return value is read from the reply element named Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.Inquiry", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Function Inquiry(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The array order must match the parameter order of the remote operation; Invoke
            ' returns the reply values with the return value at index 0.
            Dim results() As Object = Me.Invoke("Inquiry", New Object() {pstrKey, pstrVIN, pstrPlate})
            ' Invoke throws a SoapException when the server returns a SOAP fault, so this line is
            ' reached only for a normal reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking; the caller must pass the returned IAsyncResult
        ''' to EndInquiry to get the result or the call's exception.
        ''' </summary>
        Public Function BeginInquiry(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Inquiry", New Object() {pstrKey, pstrVIN, pstrPlate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits for the reply if it has not yet arrived and rethrows any failure of the
        ''' call.
        ''' </summary>
        Public Function EndInquiry(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InquiryAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String)
            Me.InquiryAsync(pstrKey, pstrVIN, pstrPlate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState travels with the call and comes back in the event args; it is also the
        ''' token CancelAsync uses to find the call to cancel.
        ''' </summary>
        Public Overloads Sub InquiryAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal userState As Object)
            If (Me.InquiryOperationCompleted Is Nothing) Then
                Me.InquiryOperationCompleted = AddressOf Me.OnInquiryOperationCompleted
            End If
            ' Returns at once; the base class later calls OnInquiryOperationCompleted with an
            ' InvokeCompletedEventArgs, on the context captured when this call was made.
            Me.InvokeAsync("Inquiry", New Object() {pstrKey, pstrVIN, pstrPlate}, Me.InquiryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InquiryCompletedEvent is the hidden field Visual Basic creates for the InquiryCompleted
        ''' event; it is Nothing when no handler is attached, and then the outcome is not passed
        ''' anywhere.
        ''' </summary>
        Private Sub OnInquiryOperationCompleted(ByVal arg As Object)
            If (Not (Me.InquiryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is handed over even when Error is set or the call was
                ' cancelled; the args' Result property checks those first.
                RaiseEvent InquiryCompleted(Me, New InquiryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends pstrUserAccount and pstrPassword and returns the string from the Result element;
        ''' the Begin/End and Async members below mirror the Inquiry ones.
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
        
        ''' <summary>
        ''' Has no return value, so the values from Invoke are discarded and only an exception
        ''' signals a failed call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.Logoff", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Sub Logoff(ByVal pstrKey As String)
            Me.Invoke("Logoff", New Object() {pstrKey})
        End Sub
        
        Public Function BeginLogoff(ByVal pstrKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Logoff", New Object() {pstrKey}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Still needed after BeginLogoff, because this is where an error from the call is
        ''' rethrown.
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
                ' Logoff returns nothing, so the plain AsyncCompletedEventArgs is used and the
                ' Results array is not passed on.
                RaiseEvent LogoffCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same flow as Logon, with pstrOldPassword as the second argument.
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
        ''' Sends eleven arguments in the listed order, including pdatDateSold as a typed Date
        ''' value; the reply is an Integer rather than a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/action/clsAVR.SubmitAVS", RequestNamespace:="http://tempuri.org/message/", ResponseNamespace:="http://tempuri.org/message/")>  _
        Public Function SubmitAVS(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal pstrName As String, ByVal pstrAddress1 As String, ByVal pstrAddress2 As String, ByVal pstrCity As String, ByVal pstrState As String, ByVal pstrZip As String, ByVal pdatDateSold As Date, ByVal pstrDriversLic As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            Dim results() As Object = Me.Invoke("SubmitAVS", New Object() {pstrKey, pstrVIN, pstrPlate, pstrName, pstrAddress1, pstrAddress2, pstrCity, pstrState, pstrZip, pdatDateSold, pstrDriversLic})
            ' If results(0) is Nothing, CType yields 0 rather than throwing.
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
        
        Public Overloads Sub SubmitAVSAsync(ByVal pstrKey As String, ByVal pstrVIN As String, ByVal pstrPlate As String, ByVal pstrName As String, ByVal pstrAddress1 As String, ByVal pstrAddress2 As String, ByVal pstrCity As String, ByVal pstrState As String, ByVal pstrZip As String, ByVal pdatDateSold As Date, ByVal pstrDriversLic As String, ByVal userState As Object)
            If (Me.SubmitAVSOperationCompleted Is Nothing) Then
                Me.SubmitAVSOperationCompleted = AddressOf Me.OnSubmitAVSOperationCompleted
            End If
            ' The argument array must keep the same order as in SubmitAVS and BeginSubmitAVS,
            ' since all three feed the same remote operation.
            Me.InvokeAsync("SubmitAVS", New Object() {pstrKey, pstrVIN, pstrPlate, pstrName, pstrAddress1, pstrAddress2, pstrCity, pstrState, pstrZip, pdatDateSold, pstrDriversLic}, Me.SubmitAVSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitAVSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitAVSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' SubmitAVSCompletedEventArgs reads index 0 of Results as an Integer.
                RaiseEvent SubmitAVSCompleted(Me, New SubmitAVSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels a pending Async call started with the same
        ''' userState; that call's Completed event then reports Cancelled as True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is localhost (case ignored) and the port is 1024 or
        ''' higher. For example, host LocalHost with port 8080 gives True, host localhost with port
        ''' 80 gives False, and any other host gives False whatever the port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local and never reaches the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed string.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For a URL without an explicit port, Uri.Port is the scheme's default, so 80 for HTTP
            ' and 443 for HTTPS both fall below 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an InquiryAsync call to InquiryCompleted handlers; the other args
    ''' classes below differ only in the type of Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InquiryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values from the call; index 0 holds the return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion methods, creates
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the result is read: a TargetInvocationException wrapping Error if
                ' the call failed, or InvalidOperationException if it was cancelled. Handlers
                ' should check Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the Inquiry args; Result gives the string returned by Logon.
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
    ''' Same shape again; Result gives the string returned by RenewPassword.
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
    ''' Result is an Integer here, converted from index 0 as EndSubmitAVS does.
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
                ' A successful call whose value is Nothing reads as 0 here.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signatures for the five Completed events; sender is the proxy instance that raised
    ''' the event.
    ''' </summary>
    Public Delegate Sub InquiryCompletedEventHandler(ByVal sender As Object, ByVal e As InquiryCompletedEventArgs)
    Public Delegate Sub LogonCompletedEventHandler(ByVal sender As Object, ByVal e As LogonCompletedEventArgs)
    ''' <summary>
    ''' Logoff's handler takes the base AsyncCompletedEventArgs, since that operation returns no
    ''' value.
    ''' </summary>
    Public Delegate Sub LogoffCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub RenewPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As RenewPasswordCompletedEventArgs)
    Public Delegate Sub SubmitAVSCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitAVSCompletedEventArgs)

End Namespace
