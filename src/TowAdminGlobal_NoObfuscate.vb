Imports System.Runtime.InteropServices
Imports System.Web

Partial Module TowAdminGlobal_NoObfuscate

#Region "Screen Resolution"

    ''' <summary>
    ''' Declares the shcore.dll export that sets the process's DPI awareness. The call reports its
    ''' outcome only through the returned HRESULT, so whatever calls this must check that value
    ''' itself.
    ''' </summary>
    <DllImport("shcore.dll")>
    Function SetProcessDpiAwareness(ByVal value As _Process_DPI_Awareness) As Integer
    End Function

#End Region

    ''' <summary>
    ''' This scheme is joined with restUriAddress and a path to build every request URI in the
    ''' methods below. Changing it here changes the scheme for all four calls at once.
    ''' </summary>
    Friend restUriProtocol As String = "http://"
    ''' <summary>
    ''' This is read from application settings when the module initialises. It should hold only the
    ''' host part, because the methods prepend restUriProtocol and append a path that starts with
    ''' "/". A scheme or a trailing slash in the setting would therefore appear twice in the URI.
    ''' </summary>
    Friend restUriAddress As String = My.Settings.restUriAddress

    Partial Public Class AzureServices

        ''' <summary>
        ''' All four methods turn the server reply into text through this function. Encoding.UTF8
        ''' swaps invalid byte sequences for replacement characters instead of throwing, but a
        ''' Nothing array raises ArgumentNullException.
        ''' </summary>
        Friend Function BytesToString(ByVal returnBytes As Byte()) As String
            Return System.Text.Encoding.UTF8.GetString(returnBytes)
        End Function

#Region "Legacy Functions"

        ''' <summary>
        ''' Sends a GET to a fixed legacy endpoint and returns the reply body as text. On any
        ''' failure the error is only logged and "" is returned, so callers cannot tell an empty
        ''' reply from a failed call.
        ''' </summary>
        Friend Function GetPortal() As String

            ' WorkingBit and XProcessCount are shared by every method here. The count tracks calls
            ' that overlap or nest. Only the call that raises it to 1 resets the splash progress
            ' and starts xBit; a nested call raises it to 2, builds its own ClassXProcessing and
            ' never starts it.
            WorkingBit = True
            XProcessCount += 1
            Dim xBit = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1

                xBit.Start()
            End If

            Dim isOK As Boolean
            Dim retString As String = ""
            isOK = False

            Try
                Using webClient As New System.Net.WebClient

                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                    Else

                        Dim splitter As Char = ":"
                        Dim ar1 As String() = gvProxyAddress.Split(splitter)
                        If ar1.Count > 1 Then
                            Dim tShort As UShort
                            If UShort.TryParse(ar1.ElementAt(1), tShort) Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0), CInt(ar1.ElementAt(1)))
                                ' The proxy is authenticated with the credentials of the Windows
                                ' user running the process.
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        Else
                            ' String.Split always returns at least one element, so this branch
                            ' always runs when the setting has no colon. The whole string is then
                            ' passed to WebProxy as the address.
                            If ar1.Count > 0 Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        End If
                    End If

                    ' DownloadData below is given an absolute URI, and an absolute URI overrides
                    ' BaseAddress. BaseAddress only matters if a relative address is used on this
                    ' client.
                    webClient.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/26917d1b-4790-4bb1-8c86-ede141e50dc0").ToString
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")
                    Dim returnBytes As Byte()
                    ' This call blocks until the whole body has been read. A non-success HTTP
                    ' status, a DNS failure or a timeout raises WebException, which the Catch
                    ' below handles.
                    returnBytes = webClient.DownloadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/26917d1b-4790-4bb1-8c86-ede141e50dc0"))

                    retString = BytesToString(returnBytes)

                    isOK = True

                End Using
            Catch ex As Exception
                isOK = False
                ' Unlike DecodeVin and SendLegacySMTP, this method logs failures but shows no
                ' message box, and retString stays "".
                AppendSB("AzureServices-GetPortal Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

            End Try
            ' Every entry incremented the count, so every exit must decrement it, or WorkingBit
            ' would never be cleared.
            XProcessCount -= 1

            ' Only the last call still running clears WorkingBit and drops xBit. If the count ever
            ' drops below zero, it is clamped back to 0 here, so later calls again start from 1.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xBit = Nothing
                GC.Collect()
            End If
            If isOK Then
            Else
            End If
            Return retString
        End Function

        ''' <summary>
        ''' Results come back through the ByRef arguments. Only the fields that appear in the reply
        ''' are assigned; any others keep whatever value the caller passed in. parVINValid is set to
        ''' the strings "TRUE" or "FALSE", and it is left untouched if an exception occurs before
        ''' the reply is read.
        ''' </summary>
        Friend Sub DecodeVin(ByVal parVin As String, ByRef parVINMake As String, ByRef parVINModel As String, ByRef parVINYear As String, ByRef parVINBody As String, ByRef parVINValid As String)
            WorkingBit = True
            XProcessCount += 1
            Dim xBit = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1

                xBit.Start()
            End If

            Dim isOK As Boolean
            Dim retString As String = ""
            isOK = False

            Try
                Using webClient As New System.Net.WebClient


                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                    Else

                        Dim splitter As Char = ":"
                        Dim ar1 As String() = gvProxyAddress.Split(splitter)
                        If ar1.Count > 1 Then
                            Dim tShort As UShort
                            If UShort.TryParse(ar1.ElementAt(1), tShort) Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0), CInt(ar1.ElementAt(1)))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        Else
                            If ar1.Count > 0 Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        End If
                    End If

                    webClient.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/3f855bbf-282e-4920-a371-0d4e80ae014f").ToString
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")

                    ' JavaScriptSerializer turns each element into a JSON object built from its
                    ' Key and Value members. The body is therefore a JSON array of pairs, not a
                    ' single object keyed by name.
                    Dim parms = {
                        New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                        New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                        New kvpStringString With {.Key = "Code1", .Value = C1},
                        New kvpStringString With {.Key = "Code2", .Value = C2},
                        New kvpStringString With {.Key = "Code3", .Value = C3},
                        New kvpStringString With {.Key = "Code4", .Value = C4},
                        New kvpStringString With {.Key = "Code5", .Value = C5},
                        New kvpStringString With {.Key = "REGTA_COCITY", .Value = RegCoCity},
                        New kvpStringString With {.Key = "VIN", .Value = parVin}
                    }
                    Dim serializer = New Web.Script.Serialization.JavaScriptSerializer()
                    Dim serializedString = serializer.Serialize(parms)
                    Dim returnBytes As Byte()

                    ' UploadData sends the UTF-8 bytes as a POST body and blocks until the reply
                    ' arrives. Transport errors and HTTP errors throw into the Catch below.
                    returnBytes = webClient.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/3f855bbf-282e-4920-a371-0d4e80ae014f"), "POST", System.Text.Encoding.UTF8.GetBytes(serializedString))
                    ' Removing every quote and brace turns a flat reply such as
                    ' {"Make":"M1","Model":"X","Year":"2015","VehicleStyle":"V"} into
                    ' Make:M1,Model:X,Year:2015,VehicleStyle:V. The loop below parses that form.
                    retString = BytesToString(returnBytes).Replace("""", "").Replace("{", "").Replace("}", "")
                    ' A reply that starts with "No matching" marks the VIN as unknown. In that
                    ' case parVINValid becomes "FALSE" and make, model, year and body keep the
                    ' caller's values.
                    If retString.StartsWith("No matching") Then
                        isOK = False
                        parVINValid = "FALSE"
                        AppendSB("AzureServices-DecodeVin Error:")
                        AppendSB("Message: " & retString)
                        LogGSB()
                        ' Both pause flags are raised before the modal box opens and lowered only
                        ' after the user closes it. That order keeps the pause in effect for the
                        ' whole time the dialog is on screen.
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox("No matching VIN found: " + parVin, MsgBoxStyle.OkOnly, "Decode VIN")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        isOK = True
                        parVINValid = "TRUE"
                        ' The reply is split on commas and then each entry on colons, so any value
                        ' containing a comma or colon gets cut. For "Model:A,B" the model becomes
                        ' "A", and "B" is skipped as an unknown entry. An entry that is exactly
                        ' "Make" with no colon makes strs(1) throw, and the exception goes to the
                        ' Catch.
                        Dim splits() As String = retString.Split(",")
                        Dim strs() As String = Nothing
                        For Each s In splits
                            strs = s.Split(":")
                            Select Case strs(0)
                                Case "Make"
                                    parVINMake = strs(1)

                                Case "Model"
                                    parVINModel = strs(1)

                                Case "Year"
                                    parVINYear = strs(1)

                                Case "VehicleStyle"
                                    parVINBody = strs(1)

                                ' Keys other than the four handled above are ignored.
                                Case Else

                            End Select
                        Next

                    End If
                    isOK = True

                End Using
            Catch ex As Exception
                ' An exception part-way through the loop leaves any fields already assigned in
                ' place. The user sees the message and the stack trace in a modal box while the
                ' pause flags are raised.
                isOK = False
                AppendSB("AzureServices-DecodeVin Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                SplashPause = True
                ProcessingPause = True
                MsgBox("An error has been detected:" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "Decode VIN")
                ProcessingPause = False
                SplashPause = False

            End Try
            ' The count is released exactly as in GetPortal, and only the outermost call resets
            ' WorkingBit.
            XProcessCount -= 1

            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xBit = Nothing
                GC.Collect()
            End If
            If isOK Then
            Else
            End If
        End Sub

        ''' <summary>
        ''' Posts the registration details and reads the reply as a date. If that date is later than
        ''' AppBuildDate, the user is told an update exists. Returns True only when the request
        ''' succeeds and the reply parses as a date.
        ''' </summary>
        Friend Function PostRegisterTA() As Boolean
            WorkingBit = True
            XProcessCount += 1
            Dim xBit = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1

                xBit.Start()
            End If

            Dim retString As String
            Dim isok As Boolean = False
            Try
                Using webClient As New System.Net.WebClient


                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                    Else

                        Dim splitter As Char = ":"
                        Dim ar1 As String() = gvProxyAddress.Split(splitter)
                        If ar1.Count > 1 Then
                            Dim tShort As Short
                            ' The port is parsed as Short here, so it must be 32767 or lower. A
                            ' larger port fails to parse and the client keeps its default proxy.
                            If Short.TryParse(ar1.ElementAt(1), tShort) Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0), CInt(ar1.ElementAt(1)))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        Else
                            If ar1.Count > 0 Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        End If
                    End If

                    webClient.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/78105fb9-14e4-4148-98ed-ec6bc516b110").ToString
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")

                    ' This payload starts with the same keys DecodeVin sends and adds the
                    ' registration fields. REGTA_VERSION joins three numbers and the state with
                    ' dots; for example, V1=3, V2=1, V3=7 and RegCoState="TX" give "3.1.7.TX".
                    Dim parms = {
                        New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                        New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                        New kvpStringString With {.Key = "Code1", .Value = C1},
                        New kvpStringString With {.Key = "Code2", .Value = C2},
                        New kvpStringString With {.Key = "Code3", .Value = C3},
                        New kvpStringString With {.Key = "Code4", .Value = C4},
                        New kvpStringString With {.Key = "Code5", .Value = C5},
                        New kvpStringString With {.Key = "REGTA_COCITY", .Value = RegCoCity},
                        New kvpStringString With {.Key = "REGTA_CONAME", .Value = C0},
                        New kvpStringString With {.Key = "REGTA_COPHONE", .Value = RegCoPhone},
                        New kvpStringString With {.Key = "REGTA_COSTATE", .Value = RegCoState},
                        New kvpStringString With {.Key = "REGTA_ID", .Value = AutoNumberGenUtc(True)},
                        New kvpStringString With {.Key = "REGTA_VERSION", .Value = V1 & "." & V2 & "." & V3 & "." & RegCoState}
                    }
                    Dim serializer = New Web.Script.Serialization.JavaScriptSerializer()
                    Dim serializedString = serializer.Serialize(parms)
                    Dim returnBytes As Byte()

                    ' This body is encoded with Encoding.Default, which is the system ANSI code
                    ' page on .NET Framework. The other methods use UTF-8, so non-ASCII characters
                    ' in names can reach the server as different bytes here.
                    returnBytes = webClient.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/78105fb9-14e4-4148-98ed-ec6bc516b110"), "POST", System.Text.Encoding.Default.GetBytes(serializedString))
                    ' Date.Parse uses the current culture. A reply it cannot read throws, and the
                    ' Catch then returns False without showing any message to the user.
                    retString = RemoveQuotes(BytesToString(returnBytes))

                    ' The comparison is strict, so a server date equal to AppBuildDate produces no
                    ' prompt.
                    If Date.Parse(retString) > AppBuildDate Then
                        SplashPause = True
                        ProcessingPause = True
                        Dim s As New System.Text.StringBuilder
                        s.AppendLine("There is an update available!")
                        s.AppendLine("")
                        s.AppendLine("Dowload it from downloads.example, or")
                        s.AppendLine("contact Support for assistance.")
                        MsgBox(s.ToString, MsgBoxStyle.OkOnly, "Tow Administrator Update")
                        ProcessingPause = False
                        SplashPause = False
                    End If

                    ' This point is reached only after the date has parsed and any prompt has been
                    ' closed.
                    isok = True
                End Using

            Catch ex As Exception
                isok = False
                AppendSB("AzureServices-PostRegisterTA Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

            End Try
            XProcessCount -= 1

            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xBit = Nothing
                GC.Collect()
            End If
            If isok Then
            Else
            End If


            ' False means the request failed or the reply was not a date. It does not mean that no
            ' update exists.
            Return isok
        End Function

        ''' <summary>
        ''' Sends a message through the server, passing the destination, subject and body along with
        ''' the registration fields. Returns 1 when the server accepts it and -1 when the server
        ''' rejects it or the request fails.
        ''' </summary>
        Friend Function SendLegacySMTP(ByVal parDestination As String, ByVal parSubject As String, ByVal parBody As String) As Integer
            WorkingBit = True
            XProcessCount += 1
            Dim xBit = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1

                xBit.Start()
            End If

            Dim isOK As Boolean
            isOK = False
            Dim retString As String
            Try
                Using webClient As New System.Net.WebClient
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                    Else

                        Dim splitter As Char = ":"
                        Dim ar1 As String() = gvProxyAddress.Split(splitter)
                        If ar1.Count > 1 Then
                            Dim tShort As UShort
                            If UShort.TryParse(ar1.ElementAt(1), tShort) Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0), CInt(ar1.ElementAt(1)))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        Else
                            If ar1.Count > 0 Then
                                Dim proxyObject As New Net.WebProxy(ar1.ElementAt(0))
                                proxyObject.Credentials = System.Net.CredentialCache.DefaultCredentials
                                webClient.Proxy = proxyObject
                            End If
                        End If
                    End If

                    webClient.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/43368a0e-6254-4e25-8d90-bf791de20d32").ToString
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "application/json")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "text/plain")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.Accept, "*/*")
                    webClient.Headers.Add(System.Net.HttpRequestHeader.ContentType, "application/json")
                    ' This payload is the PostRegisterTA payload with three more keys:
                    ' Destination, Subject and Body, taken from the parameters.
                    Dim parms = {
                        New kvpStringString With {.Key = "Source", .Value = "LegacyTowAdmin"},
                        New kvpStringString With {.Key = "BusinessName", .Value = PrimaryName},
                        New kvpStringString With {.Key = "Code1", .Value = C1},
                        New kvpStringString With {.Key = "Code2", .Value = C2},
                        New kvpStringString With {.Key = "Code3", .Value = C3},
                        New kvpStringString With {.Key = "Code4", .Value = C4},
                        New kvpStringString With {.Key = "Code5", .Value = C5},
                        New kvpStringString With {.Key = "REGTA_COCITY", .Value = RegCoCity},
                        New kvpStringString With {.Key = "REGTA_CONAME", .Value = C0},
                        New kvpStringString With {.Key = "REGTA_COPHONE", .Value = RegCoPhone},
                        New kvpStringString With {.Key = "REGTA_COSTATE", .Value = RegCoState},
                        New kvpStringString With {.Key = "REGTA_ID", .Value = AutoNumberGenUtc(True)},
                        New kvpStringString With {.Key = "REGTA_VERSION", .Value = V1 & "." & V2 & "." & V3 & "." & RegCoState},
                        New kvpStringString With {.Key = "Destination", .Value = parDestination},
                        New kvpStringString With {.Key = "Subject", .Value = parSubject},
                        New kvpStringString With {.Key = "Body", .Value = parBody}
                    }
                    Dim serializer = New Web.Script.Serialization.JavaScriptSerializer()
                    Dim serializedString = serializer.Serialize(parms)
                    Dim returnBytes As Byte()

                    returnBytes = webClient.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/43368a0e-6254-4e25-8d90-bf791de20d32"), "POST", System.Text.Encoding.UTF8.GetBytes(serializedString))
                    retString = RemoveQuotes(BytesToString(returnBytes))
                    ' A reply that starts with "Invalid" counts as a rejection. Only the text
                    ' before the first "(" is logged and shown; for "Invalid destination (code
                    ' 12)" that is "Invalid destination ". Any other reply, including an empty
                    ' one, counts as success.
                    If retString.StartsWith("Invalid") Then
                        Dim strs = retString.Split("(")
                        isOK = False
                        AppendSB("AzureServices-SendLegacySMTP Error:")
                        AppendSB("Message: " & strs(0))
                        LogGSB()
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox("Message Rejected by Server: " + strs(0), MsgBoxStyle.OkOnly, "Send Text Messaging")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        isOK = True
                    End If
                End Using
            Catch ex As Exception
                isOK = False
                AppendSB("AzureServices-SendLegacySMTP Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                SplashPause = True
                ProcessingPause = True
                ' Transport and HTTP failures show the full exception text in a modal box, with
                ' both pause flags held until the user closes it.
                MsgBox("An error has been detected:" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "Send Message")
                ProcessingPause = False
                SplashPause = False
            End Try
            ' The count is released here, after any message box has been closed, so WorkingBit
            ' stays set while the user is reading an error.
            XProcessCount -= 1

            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xBit = Nothing
                GC.Collect()
            End If
            ' isOK is collapsed to 1 or -1 here. Callers therefore cannot tell a server rejection
            ' from a failed request by the return value alone.
            If isOK Then
                Return 1
            Else
                Return -1
            End If
        End Function


#End Region

    End Class

End Module
