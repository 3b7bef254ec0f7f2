' Wraps calls to a SOAP web service: every operation is offered as a blocking method, as a
' Begin/End pair built on IAsyncResult, and as an ...Async method that reports through a Completed
' event. All three forms pack their arguments into an Object array in parameter order. They hand
' that array, with the operation name, to the inherited SoapHttpClientProtocol, which posts the
' request and returns an array holding the return value first and any ByRef values after it. The
' Async forms each cache one callback per operation. Url and UseDefaultCredentials wrap the
' inherited members and share a flag that decides whether a changed address switches default
' credentials off.
Imports TowAdmin
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Global.ValsaTo.net.valsato_1111
    
    ''' <summary>
    ''' Binds the class to the SOAP binding ValsaTo_1111Soap, in the same XML namespace that each
    ''' operation uses for its request and response elements. DebuggerStepThrough makes the debugger
    ''' step over these members unless a breakpoint is placed inside one. DesignerCategory "code"
    ''' makes the IDE open the file as code rather than in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2556.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ValsaTo_1111Soap", [Namespace]:="http://valsato.example/valsatows/valsato")>  _
    Public Class ValsaTo_1111
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each SendOrPostCallback field below belongs to one operation's ...Async method. It stays
        ''' Nothing until that method first runs. It then holds a delegate to the matching private
        ''' On...OperationCompleted handler, and that same delegate is passed to InvokeAsync on
        ''' every later call of the operation.
        ''' </summary>
        Private ValsaToPortalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled by RegistgerValsaToAsync and pointing at OnRegistgerValsaToOperationCompleted,
        ''' which turns the base class's completion data into RegistgerValsaToCompleted.
        ''' </summary>
        Private RegistgerValsaToOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Belongs to VerifyCodeAsync. Like every field here it is per instance, so two proxy
        ''' objects never share a callback.
        ''' </summary>
        Private VerifyCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RenewTAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDistanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDirectionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used by ValsaToGetDistanceAsync and kept separate from the GetDistance callback above,
        ''' so each operation raises only its own Completed event even when both run at once.
        ''' </summary>
        Private ValsaToGetDistanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValsaToGetDirectionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValsaToPagingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback field for CommunicationTestAsync, the one operation here that sends a single
        ''' value.
        ''' </summary>
        Private CommunicationTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValsaToPostAuctionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ValsaToUpdateAuctionAsync, kept apart from the post-auction callback just
        ''' above it.
        ''' </summary>
        Private ValsaToUpdateAuctionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the callback for the DataSet form of the auction synch. The XML form just below
        ''' has its own field, handler and event.
        ''' </summary>
        Private ValsaToAuctionSynchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValsaToAuctionSynchXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Tells whether the UseDefaultCredentials setting counts as the caller's choice. While it
        ''' is False, giving Url a non-local address after a local one (host localhost, port 1024 or
        ''' above) turns default credentials off. Once it is True, address changes leave that
        ''' setting alone. As a Boolean field it starts as False until the constructor sets it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so MyBase.Url and MyBase.UseDefaultCredentials are
            ' ready when the shadowing members below read them.
            MyBase.New
            ' Goes through the shadowing Url setter, which compares the address held before with
            ' this one. The credential flag itself is settled by the check that follows, not by
            ' that setter.
            Me.Url = "http://www.valsato.example/valsatows/valsato_1111.asmx"
            ' IsLocalFileSystemWebService accepts only a localhost address on port 1024 or above.
            ' The host assigned just before is not localhost, so the Else branch runs.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing setter, which also marks the flag
                ' True. The next line has to follow it, putting the flag back to False so the
                ' automatic switch-off in the Url setter stays possible.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address makes the current credential setting count as
                ' explicit from the start, so no later Url change turns default credentials off by
                ' itself.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the inherited Url by name instead of overriding it. The credential check
        ''' in this setter therefore runs only when the proxy is used through a variable of this
        ''' class; code holding it as SoapHttpClientProtocol or another base type reaches the
        ''' inherited property directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight through to the inherited value; only assignments carry extra
                ' logic.
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, the caller never
                ' set UseDefaultCredentials, and the new address is not local. For example, going
                ' from localhost on port 8080 to another host switches default credentials off.
                ' Going from localhost port 8080 to localhost port 9090 leaves them on, as does
                ' any change once the flag is True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written through MyBase so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would mark the setting as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The old address must still be in MyBase.Url when the check above reads it, so
                ' the new value is stored only after that check.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Every assignment through this property, even one that keeps the current value, marks the
        ''' setting as explicit. After that, the Url setter no longer changes it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the inherited value unchanged; reading never alters the flag.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set after the base value, whether the caller turned default credentials on or
                ' off. Either way, later Url changes leave the choice in place.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ValsaToPortalCompleted As ValsaToPortalCompletedEventHandler
        
        '''<remarks/>
        Public Event RegistgerValsaToCompleted As RegistgerValsaToCompletedEventHandler
        
        '''<remarks/>
        Public Event VerifyCodeCompleted As VerifyCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event RenewTACompleted As RenewTACompletedEventHandler
        
        '''<remarks/>
        Public Event GetDistanceCompleted As GetDistanceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDirectionsCompleted As GetDirectionsCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToGetDistanceCompleted As ValsaToGetDistanceCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToGetDirectionsCompleted As ValsaToGetDirectionsCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToPagingCompleted As ValsaToPagingCompletedEventHandler
        
        '''<remarks/>
        Public Event CommunicationTestCompleted As CommunicationTestCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToPostAuctionCompleted As ValsaToPostAuctionCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToUpdateAuctionCompleted As ValsaToUpdateAuctionCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToAuctionSynchCompleted As ValsaToAuctionSynchCompletedEventHandler
        
        '''<remarks/>
        Public Event ValsaToAuctionSynchXMLCompleted As ValsaToAuctionSynchXMLCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToPortal", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToPortal() As String
            ' New Object(-1) {} declares an upper bound of -1, which gives an array of zero
            ' elements for an operation that takes no parameters. Invoke blocks until the reply
            ' arrives. A SOAP fault returned by the service surfaces here as a SoapException, and
            ' a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("ValsaToPortal", New Object(-1) {})
            ' Element 0 of the results array is the operation's return value. CType here only
            ' converts, so a reply without a value comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToPortal(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. The reply and any error are collected only by EndValsaToPortal,
            ' given this same IAsyncResult.
            Return Me.BeginInvoke("ValsaToPortal", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToPortal(ByVal asyncResult As System.IAsyncResult) As String
            ' If the call has not finished yet, EndInvoke waits for it, so calling this straight
            ' after BeginValsaToPortal behaves like the blocking ValsaToPortal.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Converted to String exactly as in the blocking ValsaToPortal, so both forms return
            ' the same thing for the same reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToPortalAsync()
            ' Passes Nothing as the user state, so handlers of ValsaToPortalCompleted see Nothing
            ' in UserState and cannot tell overlapping calls apart by it.
            Me.ValsaToPortalAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToPortalAsync(ByVal userState As Object)
            ' Creating the delegate only once is enough, because every delegate made here would
            ' point at the same handler on this instance. The field keeps it for each later call.
            If (Me.ValsaToPortalOperationCompleted Is Nothing) Then
                Me.ValsaToPortalOperationCompleted = AddressOf Me.OnValsaToPortalOperationCompleted
            End If
            ' Returns at once. The base class captures the caller's synchronization context here
            ' and posts the callback through it, so in a UI app the Completed event is raised on
            ' the thread that started the call. Without such a context it runs on a pool thread.
            Me.InvokeAsync("ValsaToPortal", New Object(-1) {}, Me.ValsaToPortalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Target of the cached callback. The base class passes its InvokeCompletedEventArgs in as
        ''' Object, and this method repackages its four parts for the typed ValsaToPortalCompleted
        ''' event.
        ''' </summary>
        Private Sub OnValsaToPortalOperationCompleted(ByVal arg As Object)
            ' With no handler attached, nothing is raised, and the reply, including any error, is
            ' dropped without being seen.
            If (Not (Me.ValsaToPortalCompletedEvent) Is Nothing) Then
                ' SendOrPostCallback takes a single Object, so the completion data arrives typed
                ' as Object and this cast recovers it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged, so a handler
                ' gets the error or the cancel flag in the event arguments rather than as a thrown
                ' exception.
                RaiseEvent ValsaToPortalCompleted(Me, New ValsaToPortalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/RegistgerValsaTo", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegistgerValsaTo(ByVal CompanyName As String, ByVal Version As String, ByVal CoPhone As String, ByVal CoCity As String, ByVal CoState As String) As Integer
            ' Invoke looks up the method named by its first argument on this class and takes its
            ' parameter names and SOAP attributes from that declaration. The array must therefore
            ' list the values in the declared order. The Begin and Async forms reuse this blocking
            ' method's declaration in the same way.
            Dim results() As Object = Me.Invoke("RegistgerValsaTo", New Object() {CompanyName, Version, CoPhone, CoCity, CoState})
            ' The reply is converted to Integer; under VB's CType rules a reply with no value here
            ' would become 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginRegistgerValsaTo(ByVal CompanyName As String, ByVal Version As String, ByVal CoPhone As String, ByVal CoCity As String, ByVal CoState As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same operation name, and the same five values in the same order, as the blocking
            ' RegistgerValsaTo, whose declaration supplies the parameter names on the wire.
            Return Me.BeginInvoke("RegistgerValsaTo", New Object() {CompanyName, Version, CoPhone, CoCity, CoState}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndRegistgerValsaTo(ByVal asyncResult As System.IAsyncResult) As Integer
            ' EndInvoke throws here if the call failed, and then no Integer is produced for the
            ' caller.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Read only after EndInvoke has returned without throwing, so a failed call never
            ' yields a partial result.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegistgerValsaToAsync(ByVal CompanyName As String, ByVal Version As String, ByVal CoPhone As String, ByVal CoCity As String, ByVal CoState As String)
            ' Forwards with a Nothing user state. Use the other overload to tell concurrent
            ' registrations apart in the Completed handler or to cancel one of them.
            Me.RegistgerValsaToAsync(CompanyName, Version, CoPhone, CoCity, CoState, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegistgerValsaToAsync(ByVal CompanyName As String, ByVal Version As String, ByVal CoPhone As String, ByVal CoCity As String, ByVal CoState As String, ByVal userState As Object)
            ' Same lazy setup as the other Async methods: the delegate is made on the first call
            ' and kept.
            If (Me.RegistgerValsaToOperationCompleted Is Nothing) Then
                Me.RegistgerValsaToOperationCompleted = AddressOf Me.OnRegistgerValsaToOperationCompleted
            End If
            ' The completion callback is the cached field, not a new delegate, so every call of
            ' this operation reports through OnRegistgerValsaToOperationCompleted.
            Me.InvokeAsync("RegistgerValsaTo", New Object() {CompanyName, Version, CoPhone, CoCity, CoState}, Me.RegistgerValsaToOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegistgerValsaToOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegistgerValsaToCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives this proxy as sender and can compare UserState with the
                ' value it passed to RegistgerValsaToAsync.
                RaiseEvent RegistgerValsaToCompleted(Me, New RegistgerValsaToCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/VerifyCode", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyCode(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String) As Boolean
            ' Sends C0 through C5 as six strings in that order and reads the reply as a Boolean.
            ' The same six leading values, in the same order, open several of the operations
            ' below.
            Dim results() As Object = Me.Invoke("VerifyCode", New Object() {C0, C1, C2, C3, C4, C5})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginVerifyCode(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' If callback is not Nothing, it is invoked when the reply is ready, and asyncState
            ' comes back on the IAsyncResult as AsyncState.
            Return Me.BeginInvoke("VerifyCode", New Object() {C0, C1, C2, C3, C4, C5}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndVerifyCode(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke needs the IAsyncResult returned by BeginVerifyCode on this same proxy; the
            ' Boolean is read from index 0 once it returns.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerifyCodeAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String)
            Me.VerifyCodeAsync(C0, C1, C2, C3, C4, C5, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerifyCodeAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal userState As Object)
            If (Me.VerifyCodeOperationCompleted Is Nothing) Then
                Me.VerifyCodeOperationCompleted = AddressOf Me.OnVerifyCodeOperationCompleted
            End If
            ' Both overloads end here; the six values go out in the same order as in the blocking
            ' VerifyCode.
            Me.InvokeAsync("VerifyCode", New Object() {C0, C1, C2, C3, C4, C5}, Me.VerifyCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerifyCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.VerifyCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyCodeCompleted(Me, New VerifyCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/RenewTA", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RenewTA(ByVal C0 As String, ByVal P0 As String, ByVal A1 As String, ByVal A2 As String) As String
            ' Four strings go out in the order C0, P0, A1, A2, matching the declaration above, and
            ' the reply is read as a String.
            Dim results() As Object = Me.Invoke("RenewTA", New Object() {C0, P0, A1, A2})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginRenewTA(ByVal C0 As String, ByVal P0 As String, ByVal A1 As String, ByVal A2 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four values in the same order as RenewTA; the string reply is collected with
            ' EndRenewTA.
            Return Me.BeginInvoke("RenewTA", New Object() {C0, P0, A1, A2}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndRenewTA(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RenewTAAsync(ByVal C0 As String, ByVal P0 As String, ByVal A1 As String, ByVal A2 As String)
            Me.RenewTAAsync(C0, P0, A1, A2, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RenewTAAsync(ByVal C0 As String, ByVal P0 As String, ByVal A1 As String, ByVal A2 As String, ByVal userState As Object)
            If (Me.RenewTAOperationCompleted Is Nothing) Then
                Me.RenewTAOperationCompleted = AddressOf Me.OnRenewTAOperationCompleted
            End If
            ' Both RenewTAAsync overloads end here, with the cached callback and the caller's
            ' state.
            Me.InvokeAsync("RenewTA", New Object() {C0, P0, A1, A2}, Me.RenewTAOperationCompleted, userState)
        End Sub
        
        Private Sub OnRenewTAOperationCompleted(ByVal arg As Object)
            If (Not (Me.RenewTACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RenewTACompleted(Me, New RenewTACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/GetDistance", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDistance(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                    ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String) As Double
            ' Eight strings: the four start values for street, city, state and zip, then the four
            ' end values in the same pattern. The reply is read as a Double.
            Dim results() As Object = Me.Invoke("GetDistance", New Object() {StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip})
            ' CType converts the boxed reply value to Double; a reply with no value would give 0
            ' under VB's conversion rules.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDistance(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                    ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same eight-value request without waiting; the Double is read later by
            ' EndGetDistance.
            Return Me.BeginInvoke("GetDistance", New Object() {StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDistance(ByVal asyncResult As System.IAsyncResult) As Double
            ' EndInvoke must receive the IAsyncResult returned by BeginGetDistance; the Double
            ' sits at index 0 of what it returns.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDistanceAsync(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String)
            Me.GetDistanceAsync(StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDistanceAsync(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal userState As Object)
            If (Me.GetDistanceOperationCompleted Is Nothing) Then
                Me.GetDistanceOperationCompleted = AddressOf Me.OnGetDistanceOperationCompleted
            End If
            ' The eight address values go out in the same order as in the blocking GetDistance.
            Me.InvokeAsync("GetDistance", New Object() {StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, Me.GetDistanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDistanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDistanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the same Results array that a blocking GetDistance call reads its
                ' Double from.
                RaiseEvent GetDistanceCompleted(Me, New GetDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/GetDirections", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDirections(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                    ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String) As String
            ' Takes the same eight address values in the same order as GetDistance, but reads the
            ' reply as a String instead of a Double.
            Dim results() As Object = Me.Invoke("GetDirections", New Object() {StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDirections(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                    ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same eight values as GetDirections; EndGetDirections returns the string reply.
            Return Me.BeginInvoke("GetDirections", New Object() {StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDirections(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDirectionsAsync(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String)
            Me.GetDirectionsAsync(StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDirectionsAsync(ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, ByVal EndStreet As String, _
                ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal userState As Object)
            If (Me.GetDirectionsOperationCompleted Is Nothing) Then
                Me.GetDirectionsOperationCompleted = AddressOf Me.OnGetDirectionsOperationCompleted
            End If
            Me.InvokeAsync("GetDirections", New Object() {StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, Me.GetDirectionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDirectionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDirectionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed alongside the Results array, so a
                ' GetDirectionsCompleted handler can see a failed call without catching an
                ' exception.
                RaiseEvent GetDirectionsCompleted(Me, New GetDirectionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToGetDistance", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToGetDistance(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                    ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String) As Double
            ' Fourteen values: C0 through C5 first, then the eight start and end address values in
            ' the order GetDistance uses. The reply is read as a Double.
            Dim results() As Object = Me.Invoke("ValsaToGetDistance", New Object() {C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip})
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToGetDistance(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                    ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same fourteen values and order as the blocking ValsaToGetDistance; the Double comes
            ' back through EndValsaToGetDistance.
            Return Me.BeginInvoke("ValsaToGetDistance", New Object() {C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToGetDistance(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToGetDistanceAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String)
            ' Passes Nothing as the user state. Handlers that need to match replies to requests
            ' should use the overload taking userState.
            Me.ValsaToGetDistanceAsync(C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToGetDistanceAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal userState As Object)
            If (Me.ValsaToGetDistanceOperationCompleted Is Nothing) Then
                Me.ValsaToGetDistanceOperationCompleted = AddressOf Me.OnValsaToGetDistanceOperationCompleted
            End If
            ' Carries the same fourteen values. The cached callback raises
            ' ValsaToGetDistanceCompleted, not GetDistanceCompleted, even though both operations
            ' take the same address values.
            Me.InvokeAsync("ValsaToGetDistance", New Object() {C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, Me.ValsaToGetDistanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToGetDistanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToGetDistanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive this proxy as sender and the user state given to
                ' ValsaToGetDistanceAsync.
                RaiseEvent ValsaToGetDistanceCompleted(Me, New ValsaToGetDistanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToGetDirections", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToGetDirections(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                    ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String) As String
            ' Same fourteen values and order as ValsaToGetDistance, returning the directions as
            ' text.
            Dim results() As Object = Me.Invoke("ValsaToGetDirections", New Object() {C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip})
            ' The reply is converted to String; no parsing of the directions happens in this
            ' class.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToGetDirections(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                    ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the same fourteen-value request without blocking; pair it with
            ' EndValsaToGetDirections.
            Return Me.BeginInvoke("ValsaToGetDirections", New Object() {C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToGetDirections(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToGetDirectionsAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String)
            Me.ValsaToGetDirectionsAsync(C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToGetDirectionsAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal StartStreet As String, ByVal StartCity As String, ByVal StartState As String, ByVal StartZip As String, _
                ByVal EndStreet As String, ByVal EndCity As String, ByVal EndState As String, ByVal EndZip As String, ByVal userState As Object)
            If (Me.ValsaToGetDirectionsOperationCompleted Is Nothing) Then
                Me.ValsaToGetDirectionsOperationCompleted = AddressOf Me.OnValsaToGetDirectionsOperationCompleted
            End If
            ' Reports through OnValsaToGetDirectionsOperationCompleted, the only place
            ' ValsaToGetDirectionsCompleted is raised.
            Me.InvokeAsync("ValsaToGetDirections", New Object() {C0, C1, C2, C3, C4, C5, StartStreet, StartCity, StartState, StartZip, EndStreet, EndCity, EndState, EndZip}, Me.ValsaToGetDirectionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToGetDirectionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToGetDirectionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValsaToGetDirectionsCompleted(Me, New ValsaToGetDirectionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToPaging", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToPaging(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal MyFrom As String, ByVal MyTo As String, ByVal MySubject As String, ByVal MyBody As String) As Integer
            ' Ten values: C0 through C5, then MyFrom, MyTo, MySubject and MyBody, all strings. The
            ' reply is read as an Integer.
            Dim results() As Object = Me.Invoke("ValsaToPaging", New Object() {C0, C1, C2, C3, C4, C5, MyFrom, MyTo, MySubject, MyBody})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToPaging(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal MyFrom As String, ByVal MyTo As String, ByVal MySubject As String, ByVal MyBody As String, ByVal callback As System.AsyncCallback, _
                    ByVal asyncState As Object) As System.IAsyncResult
            ' Same ten values in the same order as ValsaToPaging; the Integer is returned by
            ' EndValsaToPaging.
            Return Me.BeginInvoke("ValsaToPaging", New Object() {C0, C1, C2, C3, C4, C5, MyFrom, MyTo, MySubject, MyBody}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToPaging(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToPagingAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal MyFrom As String, ByVal MyTo As String, ByVal MySubject As String, ByVal MyBody As String)
            Me.ValsaToPagingAsync(C0, C1, C2, C3, C4, C5, MyFrom, MyTo, MySubject, MyBody, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToPagingAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal MyFrom As String, ByVal MyTo As String, ByVal MySubject As String, ByVal MyBody As String, ByVal userState As Object)
            If (Me.ValsaToPagingOperationCompleted Is Nothing) Then
                Me.ValsaToPagingOperationCompleted = AddressOf Me.OnValsaToPagingOperationCompleted
            End If
            ' Same ten values as the blocking ValsaToPaging.
            Me.InvokeAsync("ValsaToPaging", New Object() {C0, C1, C2, C3, C4, C5, MyFrom, MyTo, MySubject, MyBody}, Me.ValsaToPagingOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToPagingOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToPagingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the Results array, so a handler of
                ' ValsaToPagingCompleted learns of a failed send from the event arguments rather
                ' than from an exception.
                RaiseEvent ValsaToPagingCompleted(Me, New ValsaToPagingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/CommunicationTest", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CommunicationTest(ByVal TP As String) As Integer
            ' One string, TP, goes out and the reply is read as an Integer; with a single value
            ' there is no ordering to keep.
            Dim results() As Object = Me.Invoke("CommunicationTest", New Object() {TP})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCommunicationTest(ByVal TP As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the one-value request; EndCommunicationTest returns the Integer.
            Return Me.BeginInvoke("CommunicationTest", New Object() {TP}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCommunicationTest(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CommunicationTestAsync(ByVal TP As String)
            Me.CommunicationTestAsync(TP, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CommunicationTestAsync(ByVal TP As String, ByVal userState As Object)
            If (Me.CommunicationTestOperationCompleted Is Nothing) Then
                Me.CommunicationTestOperationCompleted = AddressOf Me.OnCommunicationTestOperationCompleted
            End If
            ' Sends TP with the cached callback, so CommunicationTestCompleted is raised once this
            ' request ends.
            Me.InvokeAsync("CommunicationTest", New Object() {TP}, Me.CommunicationTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnCommunicationTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.CommunicationTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CommunicationTestCompleted(Me, New CommunicationTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToPostAuction", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToPostAuction(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionDate As Date, ByVal AuctionPhone As String, ByVal AuctionStreet As String, ByVal AuctionCity As String, ByVal AuctionState As String, _
                    ByVal AuctionZip As String, ByVal AuctionCounty As String, ByVal VehicleFullVIN As String, ByVal VehicleVIN5 As String, ByVal VehicleMake As String, _
                    ByVal VehicleModel As String, ByVal VehicleYear As String) As String
            ' Twenty-two values in declared order: C0 through C5, AV0 as a String, AV1 to AV3 as
            ' Integers, AuctionDate as a Date, then eleven strings for the auction phone, address
            ' and vehicle. The Integers and the Date are boxed into the Object array, and the
            ' serializer writes each according to the type declared for its parameter.
            Dim results() As Object = Me.Invoke("ValsaToPostAuction", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionDate, AuctionPhone, AuctionStreet, AuctionCity, AuctionState, AuctionZip, AuctionCounty, VehicleFullVIN, VehicleVIN5, VehicleMake, VehicleModel, VehicleYear})
            ' The reply is read as a String; nothing here interprets it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToPostAuction(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionDate As Date, ByVal AuctionPhone As String, ByVal AuctionStreet As String, ByVal AuctionCity As String, ByVal AuctionState As String, _
                    ByVal AuctionZip As String, ByVal AuctionCounty As String, ByVal VehicleFullVIN As String, ByVal VehicleVIN5 As String, ByVal VehicleMake As String, _
                    ByVal VehicleModel As String, ByVal VehicleYear As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same twenty-two values in the same order as the blocking form. A value moved out
            ' of place would be sent under the wrong parameter name, or fail to serialize where
            ' the types differ.
            Return Me.BeginInvoke("ValsaToPostAuction", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionDate, AuctionPhone, AuctionStreet, AuctionCity, AuctionState, AuctionZip, AuctionCounty, VehicleFullVIN, VehicleVIN5, VehicleMake, VehicleModel, VehicleYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToPostAuction(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The string reply is read only once EndInvoke returns without an error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToPostAuctionAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionDate As Date, ByVal AuctionPhone As String, ByVal AuctionStreet As String, ByVal AuctionCity As String, ByVal AuctionState As String, _
                ByVal AuctionZip As String, ByVal AuctionCounty As String, ByVal VehicleFullVIN As String, ByVal VehicleVIN5 As String, ByVal VehicleMake As String, _
                ByVal VehicleModel As String, ByVal VehicleYear As String)
            ' Forwards every value unchanged, with a Nothing user state.
            Me.ValsaToPostAuctionAsync(C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionDate, AuctionPhone, AuctionStreet, AuctionCity, AuctionState, AuctionZip, AuctionCounty, VehicleFullVIN, VehicleVIN5, VehicleMake, VehicleModel, VehicleYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToPostAuctionAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionDate As Date, ByVal AuctionPhone As String, ByVal AuctionStreet As String, ByVal AuctionCity As String, ByVal AuctionState As String, _
                ByVal AuctionZip As String, ByVal AuctionCounty As String, ByVal VehicleFullVIN As String, ByVal VehicleVIN5 As String, ByVal VehicleMake As String, _
                ByVal VehicleModel As String, ByVal VehicleYear As String, ByVal userState As Object)
            If (Me.ValsaToPostAuctionOperationCompleted Is Nothing) Then
                Me.ValsaToPostAuctionOperationCompleted = AddressOf Me.OnValsaToPostAuctionOperationCompleted
            End If
            ' Both ValsaToPostAuctionAsync overloads end here, with the same twenty-two values and
            ' the cached callback.
            Me.InvokeAsync("ValsaToPostAuction", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionDate, AuctionPhone, AuctionStreet, AuctionCity, AuctionState, AuctionZip, AuctionCounty, VehicleFullVIN, VehicleVIN5, VehicleMake, VehicleModel, VehicleYear}, Me.ValsaToPostAuctionOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToPostAuctionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToPostAuctionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValsaToPostAuctionCompleted(Me, New ValsaToPostAuctionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToUpdateAuction", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToUpdateAuction(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionID As String, ByVal AuctionField As String, ByVal AuctionValue As String) As String
            ' Thirteen values: the ten that open ValsaToPostAuction (C0 through C5 and AV0 through
            ' AV3), followed by AuctionID, AuctionField and AuctionValue as strings. The reply is
            ' read as a String.
            Dim results() As Object = Me.Invoke("ValsaToUpdateAuction", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionID, AuctionField, AuctionValue})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToUpdateAuction(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionID As String, ByVal AuctionField As String, ByVal AuctionValue As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same thirteen values and order as ValsaToUpdateAuction; EndValsaToUpdateAuction
            ' returns the string reply.
            Return Me.BeginInvoke("ValsaToUpdateAuction", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionID, AuctionField, AuctionValue}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToUpdateAuction(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToUpdateAuctionAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionID As String, ByVal AuctionField As String, ByVal AuctionValue As String)
            Me.ValsaToUpdateAuctionAsync(C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionID, AuctionField, AuctionValue, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToUpdateAuctionAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionID As String, ByVal AuctionField As String, ByVal AuctionValue As String, ByVal userState As Object)
            If (Me.ValsaToUpdateAuctionOperationCompleted Is Nothing) Then
                Me.ValsaToUpdateAuctionOperationCompleted = AddressOf Me.OnValsaToUpdateAuctionOperationCompleted
            End If
            ' Sends the thirteen values with the cached callback; the reply reaches
            ' ValsaToUpdateAuctionCompleted handlers.
            Me.InvokeAsync("ValsaToUpdateAuction", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionID, AuctionField, AuctionValue}, Me.ValsaToUpdateAuctionOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToUpdateAuctionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToUpdateAuctionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValsaToUpdateAuctionCompleted(Me, New ValsaToUpdateAuctionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToAuctionSynch", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToAuctionSynch(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionPhone As String, ByRef RowsUpdated As Integer) As TowAdmin.DS_tbl_WS_AUCTION_HISTORY
            ' Twelve values, ending with AuctionPhone and then the current value of the ByRef
            ' RowsUpdated, so whatever the caller holds in RowsUpdated is sent with the request.
            Dim results() As Object = Me.Invoke("ValsaToAuctionSynch", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated})
            ' Element 1 carries RowsUpdated back from the reply and is written to the caller's
            ' variable before the return value is read. If Invoke throws, neither happens, and the
            ' caller's variable keeps the value it had.
            RowsUpdated = CType(results(1),Integer)
            ' Element 0 is converted to DS_tbl_WS_AUCTION_HISTORY from the TowAdmin namespace
            ' imported at the top of the file.
            Return CType(results(0),TowAdmin.DS_tbl_WS_AUCTION_HISTORY)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToAuctionSynch(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionPhone As String, ByVal RowsUpdated As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' In this form RowsUpdated is passed by value, so it only supplies the outgoing
            ' number. The updated count comes back through the ByRef parameter of
            ' EndValsaToAuctionSynch.
            Return Me.BeginInvoke("ValsaToAuctionSynch", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToAuctionSynch(ByVal asyncResult As System.IAsyncResult, ByRef RowsUpdated As Integer) As TowAdmin.DS_tbl_WS_AUCTION_HISTORY
            ' EndInvoke returns the same layout as the blocking call: return value at index 0,
            ' RowsUpdated at index 1.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            RowsUpdated = CType(results(1),Integer)
            ' Returned after RowsUpdated has been written, the same order as in the blocking form.
            Return CType(results(0),TowAdmin.DS_tbl_WS_AUCTION_HISTORY)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToAuctionSynchAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionPhone As String, ByVal RowsUpdated As Integer)
            ' This form has no ByRef parameter, so RowsUpdated is only sent. Any count the service
            ' returns reaches the caller only through the Results array handed on to
            ' ValsaToAuctionSynchCompleted.
            Me.ValsaToAuctionSynchAsync(C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToAuctionSynchAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionPhone As String, ByVal RowsUpdated As Integer, ByVal userState As Object)
            ' Cached once per proxy, like the other Async callbacks.
            If (Me.ValsaToAuctionSynchOperationCompleted Is Nothing) Then
                Me.ValsaToAuctionSynchOperationCompleted = AddressOf Me.OnValsaToAuctionSynchOperationCompleted
            End If
            ' Sends the twelve values, RowsUpdated last, with the cached callback.
            Me.InvokeAsync("ValsaToAuctionSynch", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated}, Me.ValsaToAuctionSynchOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToAuctionSynchOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToAuctionSynchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results keeps the index layout of the blocking call, with the DataSet
                ' reply first and RowsUpdated second.
                RaiseEvent ValsaToAuctionSynchCompleted(Me, New ValsaToAuctionSynchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://valsato.example/valsatows/valsato/ValsaToAuctionSynchXML", RequestNamespace:="http://valsato.example/valsatows/valsato", ResponseNamespace:="http://valsato.example/valsatows/valsato", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValsaToAuctionSynchXML(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionPhone As String, ByRef RowsUpdated As Integer) As System.Xml.XmlNode
            ' Same exchange as ValsaToAuctionSynch, but the result arrives as a raw XmlNode
            ' instead of a typed DataSet. The node may be Nothing.
            Dim results() As Object = Me.Invoke("ValsaToAuctionSynchXML", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated})
            ' RowsUpdated is written back from element 1 before the node is read, as in
            ' ValsaToAuctionSynch.
            RowsUpdated = CType(results(1),Integer)
            ' The node is returned as received; nothing here loads it into a DataSet.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Function BeginValsaToAuctionSynchXML(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                    ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                    ByVal AuctionPhone As String, ByVal RowsUpdated As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' RowsUpdated goes out by value. The updated count is read with the ByRef parameter of
            ' EndValsaToAuctionSynchXML.
            Return Me.BeginInvoke("ValsaToAuctionSynchXML", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndValsaToAuctionSynchXML(ByVal asyncResult As System.IAsyncResult, ByRef RowsUpdated As Integer) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same order as the blocking XML form: the ByRef count from index 1 first, then the
            ' node from index 0.
            RowsUpdated = CType(results(1),Integer)
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValsaToAuctionSynchXMLAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionPhone As String, ByVal RowsUpdated As Integer)
            ' Passes RowsUpdated by value only; the returned count is in the Results array given
            ' to ValsaToAuctionSynchXMLCompleted.
            Me.ValsaToAuctionSynchXMLAsync(C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValsaToAuctionSynchXMLAsync(ByVal C0 As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, _
                ByVal C5 As String, ByVal AV0 As String, ByVal AV1 As Integer, ByVal AV2 As Integer, ByVal AV3 As Integer, _
                ByVal AuctionPhone As String, ByVal RowsUpdated As Integer, ByVal userState As Object)
            If (Me.ValsaToAuctionSynchXMLOperationCompleted Is Nothing) Then
                Me.ValsaToAuctionSynchXMLOperationCompleted = AddressOf Me.OnValsaToAuctionSynchXMLOperationCompleted
            End If
            Me.InvokeAsync("ValsaToAuctionSynchXML", New Object() {C0, C1, C2, C3, C4, C5, AV0, AV1, AV2, AV3, AuctionPhone, RowsUpdated}, Me.ValsaToAuctionSynchXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnValsaToAuctionSynchXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValsaToAuctionSynchXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the XML form's own event; handlers of ValsaToAuctionSynchCompleted are
                ' not called for this operation.
                RaiseEvent ValsaToAuctionSynchXMLCompleted(Me, New ValsaToAuctionSynchXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Hands the state straight to the base class, which cancels the pending ...Async call
            ' started with that userState; its Completed event then reports Cancelled. Begin/End
            ' and blocking calls are not reached this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute address whose host is localhost, compared without
        ''' regard to case, on port 1024 or above. For example, localhost on port 8080 gives True
        ''' and localhost on the default HTTP port gives False. A loopback address written as digits
        ''' also gives False, because only the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address, or one that is the String.Empty instance itself, returns False
            ' here without reaching the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for text that is not an absolute URI,
            ' such as a relative path. That exception passes up to the Url setter or constructor
            ' that called this.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When the address names no port, Uri supplies the scheme's default, 80 for http and
            ' 443 for https, both below 1024, so such a localhost address is not treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other absolute address, including a remote host on a high port, counts as not
            ' local.
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Each delegate here is the handler signature for one Completed event of the proxy class.
    ''' sender is the proxy that raised it, and e is the typed arguments built by the matching
    ''' On...OperationCompleted method.
    ''' </summary>
    Public Delegate Sub ValsaToPortalCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToPortalCompletedEventArgs)
    Public Delegate Sub RegistgerValsaToCompletedEventHandler(ByVal sender As Object, ByVal e As RegistgerValsaToCompletedEventArgs)
    Public Delegate Sub VerifyCodeCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyCodeCompletedEventArgs)
    Public Delegate Sub RenewTACompletedEventHandler(ByVal sender As Object, ByVal e As RenewTACompletedEventArgs)
    Public Delegate Sub GetDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetDistanceCompletedEventArgs)
    Public Delegate Sub GetDirectionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDirectionsCompletedEventArgs)
    ''' <summary>
    ''' Separate from GetDistanceCompletedEventHandler, so each distance operation's event has its
    ''' own argument type.
    ''' </summary>
    Public Delegate Sub ValsaToGetDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToGetDistanceCompletedEventArgs)
    Public Delegate Sub ValsaToGetDirectionsCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToGetDirectionsCompletedEventArgs)
    Public Delegate Sub ValsaToPagingCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToPagingCompletedEventArgs)
    Public Delegate Sub CommunicationTestCompletedEventHandler(ByVal sender As Object, ByVal e As CommunicationTestCompletedEventArgs)
    Public Delegate Sub ValsaToPostAuctionCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToPostAuctionCompletedEventArgs)
    Public Delegate Sub ValsaToUpdateAuctionCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToUpdateAuctionCompletedEventArgs)
    ''' <summary>
    ''' The auction synch events carry their results only through the event arguments, since the
    ''' Async forms have no ByRef parameter for RowsUpdated.
    ''' </summary>
    Public Delegate Sub ValsaToAuctionSynchCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToAuctionSynchCompletedEventArgs)
    ''' <summary>
    ''' Last delegate; it matches the XML form's event, whose arguments are built from the same
    ''' Results array that holds the XmlNode reply.
    ''' </summary>
    Public Delegate Sub ValsaToAuctionSynchXMLCompletedEventHandler(ByVal sender As Object, ByVal e As ValsaToAuctionSynchXMLCompletedEventArgs)

End Namespace
