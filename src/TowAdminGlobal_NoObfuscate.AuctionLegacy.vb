' Sends vehicle auction requests from the desktop application to a REST service and turns each
' reply into a string, a Boolean or a bid view model. Every method follows the same path: it
' registers itself in the shared XProcessCount counter and WorkingBit flag, builds a WebClient
' with an optional proxy taken from gvProxyAddress, serializes an array of key/value pairs to
' JSON, POSTs it with UploadData, converts the reply and then unregisters. The business identity
' values (gvTABusinessId, PrimaryName and C1 to C5) go with every request, alongside the call's
' own fields. No exception leaves these methods: each one writes the message and stack through
' AppendSB, calls LogGSB and returns its default result.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Imports TowAdmin.TowAdminGlobal_NoObfuscate.AzureServices
Partial Module TowAdminGlobal_NoObfuscate
    Partial Public Class AzureServices

#Region "Auction"

        ''' <summary>
        ''' Adds a vehicle to an auction and returns the reply text after BytesToString and
        ''' RemoveQuotes, or an empty string when the proxy setup, the request or the reply handling
        ''' throws. The auction date and time travel as five separate strings, sent exactly as
        ''' given, with no range or format check here.
        ''' </summary>
        Friend Function Auction_AddVehicle_Legacy(parMake As String, parModel As String, parPlateNumber As String, parRegistrationNumber As String, parVin As String, parYear As String, parAuctionDate_Year As String, parAuctionDate_Month As String, parAuctionDate_Day As String, parAuctionDate_Hour As String, parAuctionDate_Minute As String, parAuctionId As String) As String
            ' WorkingBit is raised and XProcessCount incremented before any work, so nested or
            ' overlapping calls share one busy period. The matching decrement at the end has to
            ' run on every path, which is why there is no early Return between here and there.
            WorkingBit = True
            XProcessCount += 1
            ' A new instance is created on every call, but only the call that brings the counter
            ' to 1 starts it; nested calls leave theirs unstarted.
            Dim INXTax As New ClassXProcessing(10)
            ' Example: if another call is already running, the counter goes from 1 to 2 and the
            ' splash values are left alone. Going from 0 to 1 takes the Else branch, which sets
            ' SplashProgressMax to 100 and SplashProgress to 1 and starts INXTax.
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                INXTax.Start()
            End If
            ' The empty string is the failure result; it is replaced only once a reply has
            ' arrived.
            Dim TRet As String = ""
            Dim HasError As Boolean = False
            Try
                ' This path is appended to restUriProtocol and restUriAddress to form the full
                ' endpoint URL.
                Dim restSuffix As String = "/api/auction/AddVehicle_172_44"
                Using _wc As New System.Net.WebClient
                    ' A proxy value of "." or an empty string means a direct connection; any other
                    ' value is read as host or host:port.
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                        'No proxy
                    Else
                        Dim Parts() As String
                        Dim cc As Char = ":"c
                        ' Example: "proxy01:8080" splits into "proxy01" and "8080", which gives a
                        ' proxy on port 8080. Parts after the second, as in a value holding more
                        ' colons, are ignored.
                        Parts = gvProxyAddress.Split(cc)
                        If Parts.Count > 1 Then
                            Dim port As UShort = 0
                            ' If the port does not parse as a UShort, no proxy is assigned and the
                            ' request uses the client's default settings.
                            If UShort.TryParse(Parts.ElementAt(1), port) Then
                                _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0), CInt(port))
                                ' The proxy authenticates with the credentials of the current
                                ' Windows user.
                                _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                            End If
                        ElseIf Parts.Count > 0 Then
                            ' Split always returns at least one element, so a value with no colon,
                            ' such as "proxy01", lands here and the proxy is built from that text
                            ' alone.
                            _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0))
                            _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                        End If
                    End If
                    ' BaseAddress holds the same full URL. Because UploadData below receives an
                    ' absolute Uri, that Uri alone decides where the request goes.
                    _wc.BaseAddress = New System.Uri(restUriProtocol & restUriAddress & restSuffix).ToString
                    ' WebHeaderCollection.Add appends to an existing header name, so these three
                    ' values go out as one comma-separated Accept header.
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")
                    ' The serializer turns this into a JSON array of objects, each holding Key and
                    ' Value, for example [{"Key":"Source","Value":"LegacyTowAdmin"},...], in the
                    ' order the entries are written here.
                    Dim postData() As kvpStringString = {New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                                                         New kvpStringString With {.Key = "BusinessId", .Value = gvTABusinessId},
                                                         New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                                                         New kvpStringString With {.Key = "Code1", .Value = C1},
                                                         New kvpStringString With {.Key = "Code2", .Value = C2},
                                                         New kvpStringString With {.Key = "Code3", .Value = C3},
                                                         New kvpStringString With {.Key = "Code4", .Value = C4},
                                                         New kvpStringString With {.Key = "Code5", .Value = C5},
                                                         New kvpStringString With {.Key = "Make", .Value = parMake},
                                                         New kvpStringString With {.Key = "Model", .Value = parModel},
                                                         New kvpStringString With {.Key = "PlateNumber", .Value = parPlateNumber},
                                                         New kvpStringString With {.Key = "RegistrationNumber", .Value = parRegistrationNumber},
                                                         New kvpStringString With {.Key = "Vin", .Value = parVin},
                                                         New kvpStringString With {.Key = "Year", .Value = parYear},
                                                         New kvpStringString With {.Key = "AuctionDate_Year", .Value = parAuctionDate_Year},
                                                         New kvpStringString With {.Key = "AuctionDate_Month", .Value = parAuctionDate_Month},
                                                         New kvpStringString With {.Key = "AuctionDate_Day", .Value = parAuctionDate_Day},
                                                         New kvpStringString With {.Key = "AuctionDate_Hour", .Value = parAuctionDate_Hour},
                                                         New kvpStringString With {.Key = "AuctionDate_Minute", .Value = parAuctionDate_Minute},
                                                         New kvpStringString With {.Key = "AuctionId", .Value = parAuctionId}}
                    Dim jss As New System.Web.Script.Serialization.JavaScriptSerializer
                    Dim qquery As String = jss.Serialize(postData)
                    ' The body bytes use UTF-8, so non-ASCII characters do not depend on the
                    ' machine's code page. UploadData throws on a
                    ' non-success HTTP status, and that lands in the Catch.
                    Dim _layoutData As Byte() = _wc.UploadData(New System.Uri(restUriProtocol & restUriAddress & restSuffix), "POST", System.Text.Encoding.UTF8.GetBytes(qquery))
                    ' The reply is returned as text with no parsing, so an empty body gives an
                    ' empty string.
                    TRet = RemoveQuotes(BytesToString(_layoutData))
                    ' HasError is True here only once a reply has been received; the Catch sets it
                    ' to False.
                    HasError = True
                End Using
            Catch ex As Exception
                HasError = False
                AppendSB("AzureServices-Auction_AddVehicle_Legacy Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                ' After logging, execution falls through to the shared cleanup, so the counter is
                ' still decremented after a failure.
                LogGSB()
            End Try
            If Not HasError Then
            Else

            End If
            ' This cleanup runs after both success and failure. WorkingBit is cleared only when
            ' the outermost call finishes and the counter reaches zero.
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                ' Any value at or below zero is reset to exactly 0 before the busy flag is
                ' cleared.
                XProcessCount = 0
                WorkingBit = False
                INXTax = Nothing
                ' The forced collection runs once per outermost call, not once per nested call.
                GC.Collect()
            End If
            Return TRet
        End Function

        ''' <summary>
        ''' Sends new auction date parts for the vehicle named by parVehicleId and returns the
        ''' Boolean the service replies with. The result is False when the service answers false,
        ''' when the reply is not a Boolean literal, or when anything throws.
        ''' </summary>
        Friend Function Auction_UpdateAuctionId_Legacy(parVehicleId As String, parAuctionDate_Year As String, parAuctionDate_Month As String, parAuctionDate_Day As String, parAuctionDate_Hour As String, parAuctionDate_Minute As String) As Boolean
            ' The same counter and splash handling as the other methods wraps this call, so it
            ' must stay paired with the decrement at the end.
            WorkingBit = True
            XProcessCount += 1
            Dim INXTax As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                INXTax.Start()
            End If
            ' False is the result whenever anything below throws.
            Dim TRet As Boolean = False
            Dim HasError As Boolean = False
            Try
                Dim restSuffix As String = "/api/auction/UpdateAuctionIdLegacy"
                Using _wc As New System.Net.WebClient
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                        'No proxy
                    Else
                        Dim Parts() As String
                        Dim cc As Char = ":"c
                        Parts = gvProxyAddress.Split(cc)
                        ' Example: "proxy01:70000" fails TryParse because UShort stops at 65535,
                        ' so no proxy is set and the client keeps its default settings.
                        If Parts.Count > 1 Then
                            Dim port As UShort = 0
                            If UShort.TryParse(Parts.ElementAt(1), port) Then
                                ' Converting the text with CInt gives the same number as port,
                                ' since TryParse has already accepted it.
                                _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0), CInt(Parts.ElementAt(1)))
                                _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                            End If
                        ElseIf Parts.Count > 0 Then
                            _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0))
                            _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                        End If
                    End If
                    _wc.BaseAddress = New System.Uri(restUriProtocol & restUriAddress & restSuffix).ToString
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")
                    ' Only the vehicle id and the five date parts follow the identity fields; the
                    ' auction itself is not named in this request.
                    Dim postData() As kvpStringString = {New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                                                         New kvpStringString With {.Key = "BusinessId", .Value = gvTABusinessId},
                                                         New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                                                         New kvpStringString With {.Key = "Code1", .Value = C1},
                                                         New kvpStringString With {.Key = "Code2", .Value = C2},
                                                         New kvpStringString With {.Key = "Code3", .Value = C3},
                                                         New kvpStringString With {.Key = "Code4", .Value = C4},
                                                         New kvpStringString With {.Key = "Code5", .Value = C5},
                                                         New kvpStringString With {.Key = "VehicleId", .Value = parVehicleId},
                                                         New kvpStringString With {.Key = "AuctionDate_Year", .Value = parAuctionDate_Year},
                                                         New kvpStringString With {.Key = "AuctionDate_Month", .Value = parAuctionDate_Month},
                                                         New kvpStringString With {.Key = "AuctionDate_Day", .Value = parAuctionDate_Day},
                                                         New kvpStringString With {.Key = "AuctionDate_Hour", .Value = parAuctionDate_Hour},
                                                         New kvpStringString With {.Key = "AuctionDate_Minute", .Value = parAuctionDate_Minute}}
                    Dim jss As New System.Web.Script.Serialization.JavaScriptSerializer
                    Dim qquery As String = jss.Serialize(postData)
                    Dim _layoutData As Byte() = _wc.UploadData(New System.Uri(restUriProtocol & restUriAddress & restSuffix), "POST", System.Text.Encoding.UTF8.GetBytes(qquery))
                    ' Boolean.Parse accepts "True" or "False" in any letter case, with surrounding
                    ' whitespace. Any other reply, such as "OK" or an empty body, throws
                    ' FormatException and goes to the Catch, leaving TRet False and writing a log
                    ' entry.
                    TRet = Boolean.Parse(RemoveQuotes(BytesToString(_layoutData)))
                    ' HasError mirrors the service's answer, so a false reply and a failure leave
                    ' it in the same state.
                    HasError = TRet
                End Using
            Catch ex As Exception
                HasError = False
                AppendSB("AzureServices-Auction_UpdateVehicle Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            If Not HasError Then
            Else

            End If
            ' The decrement runs whether the Try succeeded or not, keeping nested counts balanced.
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                INXTax = Nothing
                GC.Collect()
            End If
            Return TRet
        End Function

        ''' <summary>
        ''' Asks the service to remove the auction entry named by parAuctionId and returns True only
        ''' when the reply parses as true.
        ''' </summary>
        Friend Function Auction_RemoveVehicle_Legacy(parAuctionId As String) As Boolean
            WorkingBit = True
            XProcessCount += 1
            Dim INXTax As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                INXTax.Start()
            End If
            ' A Boolean with no initializer starts as False, and that is what is returned after an
            ' exception.
            Dim TRet As Boolean
            Dim HasError As Boolean = False
            Try
                Dim restSuffix As String = "/api/auction/RemoveVehicleLegacy"
                Using _wc As New System.Net.WebClient
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                        'No proxy
                    Else
                        Dim Parts() As String
                        Dim cc As Char = ":"c
                        Parts = gvProxyAddress.Split(cc)
                        If Parts.Count > 1 Then
                            Dim port As UShort = 0
                            ' As in the other methods, an out-of-range or non-numeric port leaves
                            ' the client without a proxy.
                            If UShort.TryParse(Parts.ElementAt(1), port) Then
                                _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0), CInt(Parts.ElementAt(1)))
                                _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                            End If
                        ElseIf Parts.Count > 0 Then
                            _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0))
                            _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                        End If
                    End If
                    _wc.BaseAddress = New System.Uri(restUriProtocol & restUriAddress & restSuffix).ToString
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")
                    Dim postData() As kvpStringString = {New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                                                         New kvpStringString With {.Key = "BusinessId", .Value = gvTABusinessId},
                                                         New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                                                         New kvpStringString With {.Key = "Code1", .Value = C1},
                                                         New kvpStringString With {.Key = "Code2", .Value = C2},
                                                         New kvpStringString With {.Key = "Code3", .Value = C3},
                                                         New kvpStringString With {.Key = "Code4", .Value = C4},
                                                         New kvpStringString With {.Key = "Code5", .Value = C5},
                                                         New kvpStringString With {.Key = "AuctionId", .Value = parAuctionId}}
                    Dim jss As New System.Web.Script.Serialization.JavaScriptSerializer
                    Dim qquery As String = jss.Serialize(postData)
                    ' A non-success HTTP status makes UploadData throw, so only a completed
                    ' response reaches the parsing below.
                    Dim _layoutData As Byte() = _wc.UploadData(New System.Uri(restUriProtocol & restUriAddress & restSuffix), "POST", System.Text.Encoding.UTF8.GetBytes(qquery))
                    Dim res As Boolean
                    ' TryParse is used instead of Parse, so a reply that is not a Boolean literal
                    ' does not throw and writes no log entry.
                    Dim parsed As Boolean = Boolean.TryParse(RemoveQuotes(BytesToString(_layoutData)), res)
                    If parsed Then
                        TRet = res
                    Else
                        ' parsed is False on this branch, so TRet becomes False. For example, a
                        ' reply of "Removed" returns False without any logging.
                        TRet = parsed
                    End If
                    ' HasError follows the parsed answer, so a false reply and an unreadable one
                    ' end the same way.
                    HasError = TRet
                End Using
            Catch ex As Exception
                HasError = False
                AppendSB("AzureServices-Auction_RemoveVehicle Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            If Not HasError Then
            Else

            End If
            ' Cleanup mirrors the other methods: only the last active call clears WorkingBit and
            ' collects.
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                INXTax = Nothing
                GC.Collect()
            End If
            Return TRet
        End Function

        ''' <summary>
        ''' Fetches bid information for the given auction and deserializes the reply into
        ''' ViewmodelAuctionBidFull.
        ''' </summary>
        Friend Function Auction_GetVehicleBidder_Legacy(parAuctionId As String) As ViewmodelAuctionBidFull
            WorkingBit = True
            XProcessCount += 1
            Dim INXTax As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                INXTax.Start()
            End If
            ' Starting with a new empty instance means that after any failure the caller gets an
            ' object with default member values rather than Nothing.
            Dim TRet As New ViewmodelAuctionBidFull()
            Dim HasError As Boolean = False
            Try
                Dim restSuffix As String = "/api/auction/GetVehicleBidderLegacy"
                Using _wc As New System.Net.WebClient
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                        'No proxy
                    Else
                        Dim Parts() As String
                        Dim cc As Char = ":"c
                        Parts = gvProxyAddress.Split(cc)
                        If Parts.Count > 1 Then
                            Dim port As UShort = 0
                            If UShort.TryParse(Parts.ElementAt(1), port) Then
                                _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0), CInt(Parts.ElementAt(1)))
                                _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                            End If
                        ElseIf Parts.Count > 0 Then
                            _wc.Proxy = New System.Net.WebProxy(Parts.ElementAt(0))
                            _wc.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
                        End If
                    End If
                    _wc.BaseAddress = New System.Uri(restUriProtocol & restUriAddress & restSuffix).ToString
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    _wc.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")
                    ' Here the auction id is sent under the key "Id", not "AuctionId" as in the
                    ' add and remove requests.
                    Dim postData() As kvpStringString = {New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                                                         New kvpStringString With {.Key = "BusinessId", .Value = gvTABusinessId},
                                                         New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                                                         New kvpStringString With {.Key = "Code1", .Value = C1},
                                                         New kvpStringString With {.Key = "Code2", .Value = C2},
                                                         New kvpStringString With {.Key = "Code3", .Value = C3},
                                                         New kvpStringString With {.Key = "Code4", .Value = C4},
                                                         New kvpStringString With {.Key = "Code5", .Value = C5},
                                                         New kvpStringString With {.Key = "Id", .Value = parAuctionId}}
                    Dim jss As New System.Web.Script.Serialization.JavaScriptSerializer
                    Dim qquery As String = jss.Serialize(postData)
                    ' The same serializer instance is used both to build the request body and,
                    ' below, to read the reply.
                    Dim _layoutData As Byte() = _wc.UploadData(New System.Uri(restUriProtocol & restUriAddress & restSuffix), "POST", System.Text.Encoding.UTF8.GetBytes(qquery))
                    ' The raw text is deserialized without RemoveQuotes, because the quotes around
                    ' JSON names and strings have to stay for the parse to succeed.
                    Dim A As String = BytesToString(_layoutData)
                    ' JSON property names are matched to the view model's members. Members the
                    ' reply leaves out keep their defaults, while malformed JSON or a value that
                    ' cannot be converted throws and goes to the Catch.
                    TRet = jss.Deserialize(Of ViewmodelAuctionBidFull)(A)
                    ' HasError is True here only when the reply both arrived and deserialized.
                    HasError = True
                End Using
            Catch ex As Exception
                HasError = False
                AppendSB("AzureServices-Auction_GetVehicleBidder Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                ' The log text is written before the cleanup below, so the entry exists even
                ' though the caller only sees the empty view model.
                LogGSB()
            End Try
            If Not HasError Then
            Else

            End If
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                INXTax = Nothing
                GC.Collect()
            End If
            ' The result is either the deserialized reply or the empty instance created at the
            ' start of the method.
            Return TRet
        End Function

#End Region

    End Class

End Module
