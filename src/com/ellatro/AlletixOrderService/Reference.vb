' Wraps a remote SOAP service as a client proxy for account checks, password changes, user-info
' lookup, order submission, report search and error reporting over HTTP. The proxy class takes its
' endpoint from application settings and offers each operation in three forms: a blocking call, a
' Begin/End pair built on IAsyncResult, and an Async method whose outcome arrives as a Completed
' event carrying one of the event-argument classes further down. Every operation attaches the
' Authorization object held in AuthorizationValue as a SOAP header, so that object must be filled
' in before any call. The shadowing Url and UseDefaultCredentials properties share one flag, so
' Windows credentials granted for a local endpoint are withdrawn when the endpoint moves
' elsewhere, unless a caller set them explicitly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.ellatro.AlletixOrderService
    
    ''' <summary>
    ''' Each public operation passes its method name and an argument array to the inherited Invoke,
    ''' BeginInvoke or InvokeAsync. These look up the synchronous method of that name by reflection
    ''' and use its SOAP attributes to build the request and read the response, so the Begin and
    ''' Async forms depend on the synchronous method's name and attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="AlletixOrderServicesSoap", [Namespace]:="http://alletixservices.org/")>  _
    Public Class AlletixOrderServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Header object sent with every operation. It stays Nothing until a caller assigns
        ''' AuthorizationValue.
        ''' </summary>
        Private authorizationValueField As Authorization
        
        ''' <summary>
        ''' Completion callbacks, one per operation, each created on the first Async call for its
        ''' operation and reused after that.
        ''' </summary>
        Private validateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private changePasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private searchReportsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private reportErrorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while UseDefaultCredentials still holds the value the constructor chose for a
        ''' local endpoint. Any assignment through the shadowing UseDefaultCredentials property sets
        ''' it to True, and from then on the Url setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from the web-service URL setting (TowAdmin.exe.config). Local
        ''' endpoints (localhost, port 1024 or above) get the Windows login automatically and stay
        ''' unmarked, so a later Url change can take that back; for any other endpoint the Else
        ''' branch runs and the Url setter will never touch UseDefaultCredentials.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigned through the shadowing Url setter rather than MyBase.Url, so the credential
            ' bookkeeping applies from the first assignment.
            Me.Url = Global.TowAdmin.My.MySettings.Default.TowAdmin_com_ellatro_AlletixOrderService_AlletixOrderServices
            ' A configured value that is not an absolute URI makes the Uri constructor inside the
            ' test throw, so construction fails.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the previous line. The shadowing setter just marked the flag
                ' True, and resetting it to False is what lets a later move to a non-local Url
                ' switch the credentials off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The SoapHeader attributes on every operation name this property. The proxy therefore
        ''' reads its current value at each call and serializes it into the request header.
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
        ''' Credentials are switched off only when all three conditions hold: the old endpoint is
        ''' local, nobody set UseDefaultCredentials explicitly, and the new endpoint is not local.
        ''' Example: a proxy built on host localhost port 8080 and then pointed at a remote host
        ''' gets UseDefaultCredentials False, while moving it to localhost port 9090 keeps it True.
        ''' Code that holds the object as a SoapHttpClientProtocol reaches the base Url and skips
        ''' this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any assignment by a caller, True or False, is recorded
        ''' as explicit and protected from later Url changes.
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
        ''' Raised on the synchronization context captured when the matching Async method was
        ''' called. The other five Completed events follow the same pattern.
        ''' </summary>
        Public Event validateUserCompleted As validateUserCompletedEventHandler
        
        Public Event changePasswordCompleted As changePasswordCompletedEventHandler
        
        Public Event getUserInfoCompleted As getUserInfoCompletedEventHandler
        
        Public Event sendOrdersCompleted As sendOrdersCompletedEventHandler
        
        Public Event searchReportsCompleted As searchReportsCompletedEventHandler
        
        Public Event reportErrorCompleted As reportErrorCompletedEventHandler
        
        ''' <summary>
        ''' Sends an empty body, so the only data the service receives is the Authorization header.
        ''' It returns the service's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/validateUser", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validateUser() As Boolean
            ' Invoke returns the response values with the return value at index 0. New Object(-1)
            ' {} is a zero-length argument array, and a SOAP fault surfaces here as an exception
            ' instead of a result.
            Dim results() As Object = Me.Invoke("validateUser", New Object(-1) {})
            ' If the response value is Nothing, the VB conversion yields False rather than
            ' throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. Pass the returned IAsyncResult to
        ''' EndvalidateUser to collect the answer or the failure.
        ''' </summary>
        Public Function BeginvalidateUser(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("validateUser", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndvalidateUser(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the request is still running and rethrows any exception it ended
            ' with.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The answer arrives only through validateUserCompleted, so subscribe to that event before
        ''' calling.
        ''' </summary>
        Public Overloads Sub validateUserAsync()
            Me.validateUserAsync(Nothing)
        End Sub
        
        Public Overloads Sub validateUserAsync(ByVal userState As Object)
            ' The delegate is built once and cached, so repeated calls reuse it.
            If (Me.validateUserOperationCompleted Is Nothing) Then
                Me.validateUserOperationCompleted = AddressOf Me.OnvalidateUserOperationCompleted
            End If
            ' userState comes back unchanged in the event arguments and identifies this call to
            ' CancelAsync.
            Me.InvokeAsync("validateUser", New Object(-1) {}, Me.validateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnvalidateUserOperationCompleted(ByVal arg As Object)
            ' validateUserCompletedEvent is the backing field VB creates for the event. Testing it
            ' skips building the arguments when nobody listens, and in that case the result is
            ' simply dropped.
            If (Not (Me.validateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so handlers must check them
                ' before reading Result, which throws in either case.
                RaiseEvent validateUserCompleted(Me, New validateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no body parameters, so the only data it can carry is the Authorization header,
        ''' including its NewPassword field.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/changePassword", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function changePassword() As Boolean
            Dim results() As Object = Me.Invoke("changePassword", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginchangePassword(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("changePassword", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same contract as EndvalidateUser: it waits for completion, then returns the Boolean or
        ''' rethrows the failure.
        ''' </summary>
        Public Function EndchangePassword(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub changePasswordAsync()
            Me.changePasswordAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same delegate caching and userState handling as validateUserAsync.
        ''' </summary>
        Public Overloads Sub changePasswordAsync(ByVal userState As Object)
            If (Me.changePasswordOperationCompleted Is Nothing) Then
                Me.changePasswordOperationCompleted = AddressOf Me.OnchangePasswordOperationCompleted
            End If
            Me.InvokeAsync("changePassword", New Object(-1) {}, Me.changePasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnchangePasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.changePasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent changePasswordCompleted(Me, New changePasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's reply as a single string, and any structure inside it is left to
        ''' the caller to parse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/getUserInfo", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserInfo() As String
            Dim results() As Object = Me.Invoke("getUserInfo", New Object(-1) {})
            ' Casting a String result is a plain reference cast, so a Nothing value comes back as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetUserInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getUserInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndgetUserInfo(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getUserInfoAsync()
            Me.getUserInfoAsync(Nothing)
        End Sub
        
        Public Overloads Sub getUserInfoAsync(ByVal userState As Object)
            If (Me.getUserInfoOperationCompleted Is Nothing) Then
                Me.getUserInfoOperationCompleted = AddressOf Me.OngetUserInfoOperationCompleted
            End If
            ' Only the header is sent, as with the synchronous form.
            Me.InvokeAsync("getUserInfo", New Object(-1) {}, Me.getUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUserInfoCompleted(Me, New getUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With the wrapped literal style, inOrder becomes a body element named after the
        ''' parameter. Renaming the parameter therefore changes the request the service sees.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/sendOrders", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendOrders(ByVal inOrder As String) As String
            ' Invoke maps array slots to the method's parameters by position, so the array order
            ' must match the parameter list of sendOrders.
            Dim results() As Object = Me.Invoke("sendOrders", New Object() {inOrder})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginsendOrders(ByVal inOrder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("sendOrders", New Object() {inOrder}, callback, asyncState)
        End Function
        
        Public Function EndsendOrders(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing reply comes back as Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub sendOrdersAsync(ByVal inOrder As String)
            Me.sendOrdersAsync(inOrder, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing a distinct userState for each concurrent order lets handlers and CancelAsync
        ''' tell the calls apart.
        ''' </summary>
        Public Overloads Sub sendOrdersAsync(ByVal inOrder As String, ByVal userState As Object)
            If (Me.sendOrdersOperationCompleted Is Nothing) Then
                Me.sendOrdersOperationCompleted = AddressOf Me.OnsendOrdersOperationCompleted
            End If
            Me.InvokeAsync("sendOrders", New Object() {inOrder}, Me.sendOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendOrdersOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is handed over as the raw response array, and
                ' sendOrdersCompletedEventArgs reads index 0 from it.
                RaiseEvent sendOrdersCompleted(Me, New sendOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as sendOrders: one string in and one string out, and renaming inSearch
        ''' changes the element name on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/searchReports", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchReports(ByVal inSearch As String) As String
            Dim results() As Object = Me.Invoke("searchReports", New Object() {inSearch})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginsearchReports(ByVal inSearch As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("searchReports", New Object() {inSearch}, callback, asyncState)
        End Function
        
        Public Function EndsearchReports(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub searchReportsAsync(ByVal inSearch As String)
            Me.searchReportsAsync(inSearch, Nothing)
        End Sub
        
        Public Overloads Sub searchReportsAsync(ByVal inSearch As String, ByVal userState As Object)
            If (Me.searchReportsOperationCompleted Is Nothing) Then
                Me.searchReportsOperationCompleted = AddressOf Me.OnsearchReportsOperationCompleted
            End If
            ' The argument array must keep the same single slot as in the synchronous
            ' searchReports.
            Me.InvokeAsync("searchReports", New Object() {inSearch}, Me.searchReportsOperationCompleted, userState)
        End Sub
        
        Private Sub OnsearchReportsOperationCompleted(ByVal arg As Object)
            If (Not (Me.searchReportsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent searchReportsCompleted(Me, New searchReportsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns nothing, but the proxy still waits for the response and throws on a fault. f is
        ''' sent as base64 text inside the XML, so every 3 bytes become 4 characters, which makes a
        ''' 300-byte array 400 characters long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthorizationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://alletixservices.org/reportError", RequestNamespace:="http://alletixservices.org/", ResponseNamespace:="http://alletixservices.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub reportError(ByVal inError As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal f() As Byte)
            ' The returned array is ignored because the operation declares no return value.
            Me.Invoke("reportError", New Object() {inError, f})
        End Sub
        
        Public Function BeginreportError(ByVal inError As String, ByVal f() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("reportError", New Object() {inError, f}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' There is nothing to return, but calling this is the only way to observe a failure from
        ''' the Begin form.
        ''' </summary>
        Public Sub EndreportError(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub reportErrorAsync(ByVal inError As String, ByVal f() As Byte)
            Me.reportErrorAsync(inError, f, Nothing)
        End Sub
        
        Public Overloads Sub reportErrorAsync(ByVal inError As String, ByVal f() As Byte, ByVal userState As Object)
            If (Me.reportErrorOperationCompleted Is Nothing) Then
                Me.reportErrorOperationCompleted = AddressOf Me.OnreportErrorOperationCompleted
            End If
            ' The argument order inError, then f, must match the synchronous reportError.
            Me.InvokeAsync("reportError", New Object() {inError, f}, Me.reportErrorOperationCompleted, userState)
        End Sub
        
        Private Sub OnreportErrorOperationCompleted(ByVal arg As Object)
            If (Not (Me.reportErrorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value, invokeArgs.Results is not passed on, and the plain
                ' AsyncCompletedEventArgs carries only the error, the cancellation flag and the
                ' state.
                RaiseEvent reportErrorCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending Async call identified by the userState that was given to its Async
        ''' method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost, in any letter case, on
        ''' port 1024 or above. For example, localhost on port 8080 gives True. Localhost without a
        ''' port gives False because http defaults to 80. A numeric loopback address on port 8080
        ''' also gives False, because only the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before reaching the Uri constructor, which would throw on it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string throws UriFormatException here, and the exception
            ' passes out of the calling constructor or Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port fills in the scheme's default when the URL has none, such as 80 for http or
            ' 443 for https, so such endpoints never count as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Header sent with every proxy operation. Each string property becomes a child element of the
    ''' header and is written as held, while a property left as Nothing is omitted from the element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://alletixservices.org/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://alletixservices.org/", IsNullable:=false)>  _
    Public Class Authorization
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Private acctIDField As String
        
        Private userIDField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' Nothing in the proxy reads this field; it only travels in the header next to Password.
        ''' </summary>
        Private newPasswordField As String
        
        ''' <summary>
        ''' Holds attributes found on the header element that match no declared property, so they
        ''' survive being read and written back.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        Public Property AcctID() As String
            Get
                Return Me.acctIDField
            End Get
            Set
                Me.acctIDField = value
            End Set
        End Property
        
        Public Property UserID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property NewPassword() As String
            Get
                Return Me.newPasswordField
            End Get
            Set
                Me.newPasswordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAnyAttribute gathers unmatched attributes into this array when reading and writes
        ''' them back when serializing; Nothing means there are none.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for validateUserCompleted. results keeps the raw response array from
    ''' InvokeAsync until Result is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class validateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws InvalidOperationException if the call was cancelled, or
        ''' a TargetInvocationException wrapping Error if it failed. Check Error and Cancelled
        ''' before reading.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the return value, and a Nothing value converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class changePasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guard and conversion as validateUserCompletedEventArgs.Result, so a Nothing reply
        ''' reads as False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getUserInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' After the guard, a Nothing reply is returned as Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendOrdersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded like the others; the string is the service's raw reply to the submitted order.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class searchReportsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded like the others; the string is the service's raw reply to the search.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Handler signatures for the Completed events. sender is the proxy instance that started the
    ''' call.
    ''' </summary>
    Public Delegate Sub validateUserCompletedEventHandler(ByVal sender As Object, ByVal e As validateUserCompletedEventArgs)
    Public Delegate Sub changePasswordCompletedEventHandler(ByVal sender As Object, ByVal e As changePasswordCompletedEventArgs)
    Public Delegate Sub getUserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getUserInfoCompletedEventArgs)
    Public Delegate Sub sendOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As sendOrdersCompletedEventArgs)
    Public Delegate Sub searchReportsCompletedEventHandler(ByVal sender As Object, ByVal e As searchReportsCompletedEventArgs)
    ''' <summary>
    ''' The reportError handler gets only Error, Cancelled and UserState, since that operation has
    ''' no result.
    ''' </summary>
    Public Delegate Sub reportErrorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace
