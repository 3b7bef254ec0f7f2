' Calls three POST endpoints of a REST service through WebClient. One returns the service's text
' for five codes. One fetches newer codes and writes them back to the caller when the date derived
' from them is later than the current expiry. One uploads a vehicle impound record and returns the
' Guid the service sends back. Each method follows the same path: raise the shared XProcessCount,
' configure an optional proxy from gvProxyAddress, serialize Key/Value pairs to JSON, post them,
' then strip the reply and check it for a "No matching" prefix. Exceptions are logged through
' AppendSB and LogGSB, SplashPause and ProcessingPause are raised around every message box, and on
' exit the counter drops and WorkingBit is cleared once it reaches zero.
Imports System.Text
Imports System.Net

Partial Module TowAdminGlobal_NoObfuscate


    Partial Public Class AzureServices


        ''' <summary>
        ''' Returns the service's reply for the five codes with quotes removed, or "" when the reply
        ''' starts with "No matching" or any exception occurs; the ByRef codes are only read here,
        ''' never assigned.
        ''' </summary>
        Friend Function GetCompanyFromXCode(ByRef parCode1 As String, ByRef parCode2 As String,
                                            ByRef parCode3 As String, ByRef parCode4 As String, ByRef parCode5 As String) As String
            ' WorkingBit and XProcessCount are shared with the other calls here; the counter lets
            ' calls nest, so only a call that enters at count 1 starts the progress form and
            ' resets splash progress to 1 of 100, and only the call that brings it back to zero
            ' clears WorkingBit.
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim procCount As Integer = 10
            Dim formXP As New ClassXProcessing(procCount)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                formXP.Start()
            End If

            ' Holds the stripped reply, which is returned only when returnBit ends True.
            Dim vehicleID As String = ""
            Dim returnBit As Boolean = False
            Try
                Using client As New WebClient
                    ' A proxy address of "." or empty means no proxy is set. Otherwise "host:port"
                    ' is split on the colon, so "host:8080" gives a proxy on port 8080 using the
                    ' current Windows credentials; a port that does not parse as a Short leaves
                    ' the client's proxy unchanged, and text with no colon is passed whole to
                    ' WebProxy.
                    If (gvProxyAddress = "." Or gvProxyAddress = "") Then

                    Else
                        Dim ProxySplit As Char = ":"
                        Dim ProxyString As String() = gvProxyAddress.Split(ProxySplit)
                        If (ProxyString.Count > 1) Then
                            Dim ParseResult As Short
                            If Short.TryParse(ProxyString.ElementAt(1), ParseResult) Then
                                Dim Proxy As New WebProxy(ProxyString.ElementAt(0), CInt(ProxyString.ElementAt(1)))
                                Proxy.Credentials = CredentialCache.DefaultCredentials
                                client.Proxy = Proxy
                            End If
                        ElseIf ProxyString.Count > 0 Then
                            Dim Proxy As New WebProxy(ProxyString.ElementAt(0))
                            Proxy.Credentials = CredentialCache.DefaultCredentials
                            client.Proxy = Proxy
                        End If
                    End If
                    ' BaseAddress and UploadData are given the same full endpoint URI, so the
                    ' request goes to that URI either way.
                    client.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/4638f845-415a-4e98-b9af-2efefc8d3ec6").ToString
                    client.Headers.Add(HttpRequestHeader.Accept, "application/json")
                    client.Headers.Add(HttpRequestHeader.Accept, "text/plain")
                    client.Headers.Add(HttpRequestHeader.Accept, "*/*")
                    client.Headers.Add(HttpRequestHeader.ContentType, "application/json")

                    ' The body is the JavaScriptSerializer form of this array, a JSON list of
                    ' Key/Value objects; Source is fixed and BusinessName is sent empty for this
                    ' lookup.
                    Dim arrayOfKvp As kvpStringString() = {
                        New kvpStringString() With {.Key = "Source", .Value = "LegacyTowAdmin"},
                        New kvpStringString() With {.Key = "BusinessName", .Value = ""},
                        New kvpStringString() With {.Key = "Code1", .Value = parCode1},
                        New kvpStringString() With {.Key = "Code2", .Value = parCode2},
                        New kvpStringString() With {.Key = "Code3", .Value = parCode3},
                        New kvpStringString() With {.Key = "Code4", .Value = parCode4},
                        New kvpStringString() With {.Key = "Code5", .Value = parCode5}}
                    Dim jsonSerializer As System.Web.Script.Serialization.JavaScriptSerializer = New System.Web.Script.Serialization.JavaScriptSerializer()
                    Dim jsonPostdata As String = jsonSerializer.Serialize(arrayOfKvp)
                    ' The body is encoded with Encoding.Default, the system's ANSI code page;
                    ' UploadData throws WebException on an HTTP error status, which lands in the
                    ' Catch below.
                    Dim resData() As Byte = client.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/4638f845-415a-4e98-b9af-2efefc8d3ec6"), "POST", Encoding.Default.GetBytes(jsonPostdata))

                    ' Quote characters are removed, so a JSON string reply arrives as bare text; a
                    ' reply beginning "No matching" is shown to the user as is and makes the
                    ' method return "".
                    vehicleID = BytesToString(resData).Replace("""", "")
                    If (vehicleID.StartsWith("No matching")) Then
                        returnBit = False
                        ' Both pause flags stay True only while the modal box is open and are
                        ' lowered again in reverse order once the user closes it.
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox(vehicleID, , "Get Company Name")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        returnBit = True
                    End If
                End Using

            Catch ex As Exception
                ' Any exception, whether from proxy setup, the request or the reply, is logged
                ' with its stack and shown to the user; the counter cleanup below still runs and
                ' "" is returned.
                returnBit = False
                AppendSB("AzureServices-GetCompanyFromXCode Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                SplashPause = True
                ProcessingPause = True
                MsgBox("An error has been detected:" + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, , "GetCompanyFromXCode")
                ProcessingPause = False
                SplashPause = False
            End Try
            'finished - stop timer preven next processing
            XProcessCount = XProcessCount - 1
            ' The decrement above always runs because the Catch swallows errors; at zero or below
            ' the counter is clamped to 0, WorkingBit is cleared and the progress form reference
            ' is dropped before a collection is forced.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                formXP = Nothing
                GC.Collect()
            End If

            If returnBit = True Then
                Return vehicleID
            Else
                Return ""
            End If
        End Function

        ''' <summary>
        ''' Asks the service for the current five codes and, when the date derived from parCoCode
        ''' and the new codes is later than parCurrentExp, writes them back through the ByRef code
        ''' parameters; otherwise the parameters keep their values.
        ''' </summary>
        Friend Sub GetCurrentXCode(ByRef parCode1 As String, ByRef parCode2 As String,
                                      ByRef parCode3 As String, ByRef parCode4 As String, ByRef parCode5 As String,
                                      ByVal parCoCode As String, ByVal parCurrentExp As Date)
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim procCount As Integer = 10
            Dim formXP As New ClassXProcessing(procCount)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                formXP.Start()
            End If

            Dim result As String = ""
            Dim returnBit As Boolean = False
            Try
                Using client As New WebClient
                    ' Same proxy rules as in GetCompanyFromXCode.
                    If (gvProxyAddress = "." Or gvProxyAddress = "") Then

                    Else
                        Dim ProxySplit As Char = ":"
                        Dim ProxyString As String() = gvProxyAddress.Split(ProxySplit)
                        If (ProxyString.Count > 1) Then
                            Dim ParseResult As Short
                            If Short.TryParse(ProxyString.ElementAt(1), ParseResult) Then
                                Dim Proxy As New WebProxy(ProxyString.ElementAt(0), CInt(ProxyString.ElementAt(1)))
                                Proxy.Credentials = CredentialCache.DefaultCredentials
                                client.Proxy = Proxy
                            End If
                        ElseIf ProxyString.Count > 0 Then
                            Dim Proxy As New WebProxy(ProxyString.ElementAt(0))
                            Proxy.Credentials = CredentialCache.DefaultCredentials
                            client.Proxy = Proxy
                        End If
                    End If
                    ' Same JSON shape and headers as GetCompanyFromXCode, posted to a different
                    ' endpoint.
                    client.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/06fa7683-26d7-47b2-b222-92f825d98317").ToString
                    client.Headers.Add(HttpRequestHeader.Accept, "application/json")
                    client.Headers.Add(HttpRequestHeader.Accept, "text/plain")
                    client.Headers.Add(HttpRequestHeader.Accept, "*/*")
                    client.Headers.Add(HttpRequestHeader.ContentType, "application/json")

                    Dim arrayOfKvp As kvpStringString() = {
                        New kvpStringString() With {.Key = "Source", .Value = "LegacyTowAdmin"},
                        New kvpStringString() With {.Key = "BusinessName", .Value = ""},
                        New kvpStringString() With {.Key = "Code1", .Value = parCode1},
                        New kvpStringString() With {.Key = "Code2", .Value = parCode2},
                        New kvpStringString() With {.Key = "Code3", .Value = parCode3},
                        New kvpStringString() With {.Key = "Code4", .Value = parCode4},
                        New kvpStringString() With {.Key = "Code5", .Value = parCode5}}
                    Dim jsonSerializer As System.Web.Script.Serialization.JavaScriptSerializer = New System.Web.Script.Serialization.JavaScriptSerializer()
                    Dim jsonPostdata As String = jsonSerializer.Serialize(arrayOfKvp)
                    Dim resData() As Byte = client.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/06fa7683-26d7-47b2-b222-92f825d98317"), "POST", Encoding.Default.GetBytes(jsonPostdata))

                    ' Quotes and braces are stripped, so a flat JSON object such as
                    ' {"XCODE_1":"ab","XCODE_2":"cd"} becomes XCODE_1:ab,XCODE_2:cd; that text is
                    ' split on commas into fields, and each field on colons into a name and a
                    ' value.
                    result = BytesToString(resData).Replace("""", "").Replace("{", "").Replace("}", "")
                    If (result.StartsWith("No matching")) Then
                        returnBit = False
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox(result, , "Get New XCode")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        returnBit = True
                        Dim locXCode1 As String = ""
                        Dim locXCode2 As String = ""
                        Dim locXCode3 As String = ""
                        Dim locXCode4 As String = ""
                        Dim locXCode5 As String = ""
                        Dim locResultArray As String()
                        Dim locEachItemArray As String()
                        locResultArray = result.Split(","c)
                        For Each element As String In locResultArray
                            locEachItemArray = element.Split(":"c)
                            ' A value that itself holds colons, such as a time, splits into more
                            ' than two parts, and parts from index 2 on are glued back onto part
                            ' 1. For example, "XCODE_1:10:30:00" ends with part 1 = "10:30:00";
                            ' the later parts stay in the array but are not read.
                            If locEachItemArray.Count > 2 Then
                                Dim locPRS As Integer = 0
                                For Each part As String In locEachItemArray
                                    If locPRS > 1 Then
                                        locEachItemArray(1) = locEachItemArray(1) & ":" & part
                                    End If
                                    locPRS = locPRS + 1
                                Next
                            End If
                            ' Field names not listed here are ignored, and if a name repeats, its
                            ' last value wins.
                            Select Case locEachItemArray(0)
                                Case "XCODE_COMPANY_ID"
                                    ' The text is compared with the number 0, so a company ID of
                                    ' "0" means no code; returnBit is cleared and the message
                                    ' shown, but the loop, the date check and any write-back still
                                    ' go on.
                                    If locEachItemArray(1) = 0 Then
                                        returnBit = False
                                        SplashPause = True
                                        ProcessingPause = True
                                        MsgBox("No code found", , "Get New Database Key Code")
                                        ProcessingPause = False
                                        SplashPause = False
                                    End If
                                Case "XCODE_1"
                                    ' A JSON null arrives as the text null once quotes are gone;
                                    ' such a field keeps its local value of "".
                                    If locEachItemArray(1) = "null" Then
                                    Else
                                        locXCode1 = locEachItemArray(1)
                                    End If
                                Case "XCODE_2"
                                    If locEachItemArray(1) = "null" Then
                                    Else
                                        locXCode2 = locEachItemArray(1)
                                    End If
                                Case "XCODE_3"
                                    If locEachItemArray(1) = "null" Then
                                    Else
                                        locXCode3 = locEachItemArray(1)
                                    End If
                                Case "XCODE_4"
                                    If locEachItemArray(1) = "null" Then
                                    Else
                                        locXCode4 = locEachItemArray(1)
                                    End If
                                Case "XCODE_5"
                                    If locEachItemArray(1) = "null" Then
                                    Else
                                        locXCode5 = locEachItemArray(1)
                                    End If
                            End Select
                        Next
                        ' The date parts are remainders of parCoCode's value, and each Mod chain
                        ' runs left to right. For example, if StringToValue yields 1000 for
                        ' parCoCode and 7 for XCODE_2, then 1000 Mod 7 = 6 and 6 Mod 13 = 6; a
                        ' divisor of zero ends in an exception, which the Catch logs before any
                        ' code is written back.
                        Dim tmpMo As Integer = CInt(StringToValue(parCoCode) Mod StringToValue(locXCode2) Mod 13)
                        Dim tmpDa As Integer = CInt(StringToValue(parCoCode) Mod StringToValue(locXCode3) Mod 101)
                        Dim tmpYe As Integer = CInt(StringToValue(parCoCode) Mod StringToValue(locXCode5) Mod 33)
                        ' DateSerial receives tmpDa, tmpMo and tmpYe in its year, month and day
                        ' positions in that order. For non-negative inputs these range 0 to 100, 0
                        ' to 12 and 0 to 32, and DateSerial rolls a month or day of 0 or beyond
                        ' the month's end into the neighbouring month or year.
                        Dim locExp As Date = DateSerial(tmpDa, tmpMo, tmpYe)
                        ' The new codes replace the caller's only when the derived date is
                        ' strictly later than parCurrentExp; an equal or earlier date keeps the
                        ' old codes.
                        If parCurrentExp < locExp Then
                            parCode1 = locXCode1
                            parCode2 = locXCode2
                            parCode3 = locXCode3
                            parCode4 = locXCode4
                            parCode5 = locXCode5
                        End If
                    End If

                End Using

            Catch ex As Exception
                ' An exception here is only logged, with no message box; write-back is the last
                ' step in the Try, so an exception before it leaves the caller's codes unchanged.
                returnBit = False
                AppendSB("AzureServices-GetCurrentXCode Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            'finished - stop timer preven next processing
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                formXP = Nothing
                GC.Collect()
            End If

            If returnBit = True Then
            Else
            End If
        End Sub

        ''' <summary>
        ''' Uploads one impound record with the business name and vehicle details, sending C1 to C5
        ''' as the codes rather than caller-supplied ones, and returns the Guid from the reply. It
        ''' returns Guid.Empty when the reply starts with "No matching", when an exception occurs,
        ''' or when the reply does not parse as a Guid.
        ''' </summary>
        Friend Function LegacyVehicleInventoryAdd(ByRef parBusinessName As String, ByRef parImpoundCharges As String,
                                        ByRef parImpoundDateTime As String, ByRef parImpoundLocationCity As String,
                                        ByRef parImpoundLocationLine1 As String, ByRef parImpoundLocationPostalCode As String,
                                        ByRef parImpoundLocationState As String, ByRef parImpoundStorageRate As String,
                                        ByRef parVehicleLicenseNumber As String, ByRef parVehicleLicenseState As String,
                                        ByRef parVehicleMake As String, ByRef parVehicleModel As String,
                                        ByRef parVehicleVin As String, ByRef parVehicleYear As String) As Guid
            'module returns "No matching upload found" if unable to add vehicle inventory.
            WorkingBit = True
            ' Same nesting counter and progress start as in the two methods above.
            XProcessCount = XProcessCount + 1
            Dim procCount As Integer = 10
            Dim formXP As New ClassXProcessing(procCount)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                formXP.Start()
            End If

            Dim VehicleInventoryAddGuid As String = ""
            Dim VehicleInventoryGuid As Guid
            Dim returnBit As Boolean = False
            Try
                Using client As New WebClient
                    If (gvProxyAddress = "." Or gvProxyAddress = "") Then

                    Else
                        Dim ProxySplit As Char = ":"
                        Dim ProxyString As String() = gvProxyAddress.Split(ProxySplit)
                        ' The port here is checked as a UShort, so values up to 65535 pass, while
                        ' the two methods above accept only values that fit a Short, up to 32767.
                        If (ProxyString.Count > 1) Then
                            Dim ParseResult As UShort
                            If UShort.TryParse(ProxyString.ElementAt(1), ParseResult) Then
                                Dim Proxy As New WebProxy(ProxyString.ElementAt(0), CInt(ProxyString.ElementAt(1)))
                                Proxy.Credentials = CredentialCache.DefaultCredentials
                                client.Proxy = Proxy
                            End If
                        ElseIf ProxyString.Count > 0 Then
                            Dim Proxy As New WebProxy(ProxyString.ElementAt(0))
                            Proxy.Credentials = CredentialCache.DefaultCredentials
                            client.Proxy = Proxy
                        End If
                    End If
                    client.BaseAddress = New Uri(restUriProtocol & restUriAddress & "/api/legacy/8b88c328-e234-42e0-be33-673fa8665fb6").ToString
                    client.Headers.Add(HttpRequestHeader.Accept, "application/json")
                    client.Headers.Add(HttpRequestHeader.Accept, "text/plain")
                    client.Headers.Add(HttpRequestHeader.Accept, "*/*")
                    client.Headers.Add(HttpRequestHeader.ContentType, "application/json")

                    ' Apart from Source, every value comes from the ByRef parameters or C1 to C5
                    ' and is sent as text exactly as given, so the field formats are whatever the
                    ' caller supplies.
                    Dim arrayOfKvp As kvpStringString() = {
                        New kvpStringString() With {.Key = "Source", .Value = "LegacyTowAdmin"},
                        New kvpStringString() With {.Key = "BusinessName", .Value = parBusinessName},
                        New kvpStringString() With {.Key = "Code1", .Value = C1},
                        New kvpStringString() With {.Key = "Code2", .Value = C2},
                        New kvpStringString() With {.Key = "Code3", .Value = C3},
                        New kvpStringString() With {.Key = "Code4", .Value = C4},
                        New kvpStringString() With {.Key = "Code5", .Value = C5},
                        New kvpStringString() With {.Key = "ImpoundCharges", .Value = parImpoundCharges},
                        New kvpStringString() With {.Key = "ImpoundDateTime", .Value = parImpoundDateTime},
                        New kvpStringString() With {.Key = "ImpoundLocationCity", .Value = parImpoundLocationCity},
                        New kvpStringString() With {.Key = "ImpoundLocationLine1", .Value = parImpoundLocationLine1},
                        New kvpStringString() With {.Key = "ImpoundLocationPostalCode", .Value = parImpoundLocationPostalCode},
                        New kvpStringString() With {.Key = "ImpoundLocationState", .Value = parImpoundLocationState},
                        New kvpStringString() With {.Key = "ImpoundStorageRate", .Value = parImpoundStorageRate},
                        New kvpStringString() With {.Key = "VehicleLicenseNumber", .Value = parVehicleLicenseNumber},
                        New kvpStringString() With {.Key = "VehicleLicenseState", .Value = parVehicleLicenseState},
                        New kvpStringString() With {.Key = "VehicleMake", .Value = parVehicleMake},
                        New kvpStringString() With {.Key = "VehicleModel", .Value = parVehicleModel},
                        New kvpStringString() With {.Key = "VehicleVin", .Value = parVehicleVin},
                        New kvpStringString() With {.Key = "VehicleYear", .Value = parVehicleYear}}
                    Dim jsonSerializer As System.Web.Script.Serialization.JavaScriptSerializer = New System.Web.Script.Serialization.JavaScriptSerializer()
                    Dim jsonPostdata As String = jsonSerializer.Serialize(arrayOfKvp)
                    ' This body is encoded as UTF-8, while the two requests above use
                    ' Encoding.Default.
                    Dim resData() As Byte = client.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/8b88c328-e234-42e0-be33-673fa8665fb6"), "POST", Encoding.UTF8.GetBytes(jsonPostdata))

                    ' Quotes are removed, so a reply that is a quoted Guid string becomes bare
                    ' Guid text for the parse below.
                    VehicleInventoryAddGuid = BytesToString(resData).Replace("""", "")
                    If (VehicleInventoryAddGuid.StartsWith("No matching")) Then
                        returnBit = False
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox(VehicleInventoryAddGuid, , "Upload Vehicle Inventory")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        returnBit = True
                    End If

                End Using

            Catch ex As Exception
                ' The error is logged and shown as in GetCompanyFromXCode, and the method then
                ' returns Guid.Empty after the counter cleanup.
                returnBit = False
                AppendSB("AzureServices-LegacyVehicleInventoryAdd Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                SplashPause = True
                ProcessingPause = True
                MsgBox("An error has been detected:" + vbNewLine + vbNewLine + ex.Message + vbNewLine + ex.StackTrace, , "Upload Vehicle Inventory")
                ProcessingPause = False
                SplashPause = False
            End Try
            'finished - stop timer preven next processing
            XProcessCount = XProcessCount - 1
            ' Same cleanup as above: WorkingBit is cleared and the form reference dropped only
            ' when the last nested call leaves.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                formXP = Nothing
                GC.Collect()
            End If

            ' New Guid is Guid.Empty, and Guid.TryParse also sets Guid.Empty when the text is not
            ' a valid Guid; its Boolean result is not checked, so a success reply that is not a
            ' Guid also yields Guid.Empty.
            If returnBit = True Then
                VehicleInventoryGuid = New Guid
                Guid.TryParse(VehicleInventoryAddGuid, VehicleInventoryGuid)
                Return VehicleInventoryGuid
            Else
                Return Guid.Empty
            End If
        End Function

    End Class
End Module
