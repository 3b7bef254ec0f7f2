' Calls a REST service through WebClient for two operations. One removes an inventory record by
' id. The other fetches a list of fillable forms, downloads any form file not already under
' TAFiles, and records which file name serves each known form in shared variables. Both service
' methods follow the same sequence: raise XProcessCount and WorkingBit, start the ClassXProcessing
' indicator only for the outermost call, set an optional proxy from gvProxyAddress, POST a JSON
' array of key/value pairs identifying the business, then lower the count and clear WorkingBit
' once it returns to zero. Both methods write progress and errors to a shared buffer through
' AppendSB and flush it with LogGSB. GeneratePDFStream opens a form from TAFiles chosen by
' GetReportName, fills its AcroForm fields from print data and returns the exported PDF in memory.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Net
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.Model.InteractiveForms
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.Export
Imports System.Web
Imports System.Text

Partial Module TowAdminGlobal_NoObfuscate


    Partial Public Class AzureServices
        ''' <summary>
        ''' Returns True unless the request throws or the reply, with double quotes removed, begins
        ''' with "No matching". In either failure case a modal message box is shown while
        ''' SplashPause and ProcessingPause are held True.
        ''' </summary>
        Friend Function LegacyVehicleInventoryRemove(ByRef parRecordId As String) As Boolean
            Dim Retval As Boolean
            WorkingBit = True
            XProcessCount += 1
            Dim xp As ClassXProcessing = New ClassXProcessing(10)
            ' XProcessCount tracks nested busy sections. Only the call that brings it to 1 resets
            ' splash progress to 1 of 100 and starts the ClassXProcessing, so inner calls run
            ' under the indicator that is already running.
            If XProcessCount <= 1 Then
                ' A count that was below zero before the increment is clamped back to 1 here, so
                ' the matching decrement at the end brings it to exactly 0.
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xp.Start()
            End If

            Dim retStr As String = ""
            Dim success As Boolean = False
            Dim retBytes As Byte()
            Dim baseurl As String

            Try
                Using client As WebClient = New WebClient()
                    ' With "." or an empty value, no proxy is assigned to the client.
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                    Else
                        Dim proxyAuth() As String = gvProxyAddress.Split(":"c)
                        ' "host:port" needs a port that parses as a UShort, otherwise no proxy
                        ' is set. A value without a colon always reaches the ElseIf, because
                        ' Split returns at least one element.
                        If proxyAuth.Count > 1 Then
                            Dim proxyPort As UShort
                            If UShort.TryParse(proxyAuth.ElementAt(1), proxyPort) Then
                                ' DefaultCredentials hands the current security context's
                                ' credentials to the proxy.
                                Dim wp As WebProxy = New WebProxy(proxyAuth.ElementAt(0), CInt(proxyAuth.ElementAt(1)))
                                wp.Credentials = CredentialCache.DefaultCredentials
                                client.Proxy = wp
                            End If
                        ElseIf proxyAuth.Count > 0 Then
                            Dim wp As WebProxy = New WebProxy(proxyAuth.ElementAt(0))
                            wp.Credentials = CredentialCache.DefaultCredentials
                            client.Proxy = wp
                        End If
                    End If


                    ' The same address is passed to UploadData as an absolute Uri, so that
                    ' absolute address is the one the request goes to.
                    baseurl = New Uri(restUriProtocol & restUriAddress & "/api/legacy/174924a2-e439-4caf-8a77-de1c6e3e30a0").ToString()
                    client.BaseAddress = baseurl
                    ' Adding a header name that already exists appends to its value, so Accept
                    ' ends up carrying all three media types.
                    client.Headers.Add(HttpRequestHeader.Accept, "application/json")
                    client.Headers.Add(HttpRequestHeader.Accept, "text/plain")
                    client.Headers.Add(HttpRequestHeader.Accept, "*/*")
                    client.Headers.Add(HttpRequestHeader.ContentType, "application/json")

                    ' The serializer turns this into a JSON array of objects, for example
                    ' [{"Key":"Source","Value":"LegacyTowAdmin"},...], not a single object.
                    ' PrimaryName and C1 to C5 are shared values sent with every call.
                    Dim lst As kvpStringString() = {New kvpStringString() With {.Key = "Source", .Value = "LegacyTowAdmin"},
                                                    New kvpStringString() With {.Key = "BusinessName", .Value = PrimaryName},
                                                    New kvpStringString() With {.Key = "Code1", .Value = C1},
                                                    New kvpStringString() With {.Key = "Code2", .Value = C2},
                                                    New kvpStringString() With {.Key = "Code3", .Value = C3},
                                                    New kvpStringString() With {.Key = "Code4", .Value = C4},
                                                    New kvpStringString() With {.Key = "Code5", .Value = C5},
                                                    New kvpStringString() With {.Key = "RecordId", .Value = parRecordId}}
                    Dim jsErr As New Script.Serialization.JavaScriptSerializer
                    Dim jsRslt As String = jsErr.Serialize(lst)

                    ' The body is encoded as UTF-8, so non-ASCII values do not depend on the
                    ' machine's code page.
                    retBytes = client.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/174924a2-e439-4caf-8a77-de1c6e3e30a0"), "POST", Encoding.UTF8.GetBytes(jsRslt))

                    ' Removing every double quote turns a JSON string reply into plain text, so
                    ' the "No matching" prefix test sees the first real character.
                    retStr = BytesToString(retBytes).Replace("""", "")
                    If retStr.StartsWith("No matching") Then
                        success = False
                        ' Both pause flags are raised just before the modal box and lowered as
                        ' soon as the user closes it.
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox(retStr, MsgBoxStyle.OkOnly, "Remove from Inventory")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        success = True
                    End If
                End Using

            Catch ex As Exception
                success = False
                AppendSB("AzureServices-LegacyVehicleInventoryRemove Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                SplashPause = True
                ProcessingPause = True
                MsgBox("An error has been detected:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, "GetCompanyFromXCode")
                ProcessingPause = False
                SplashPause = False
            End Try

            '-----------------Update App Work Bit-----------------
            XProcessCount -= 1
            ' Only the outermost caller, when the count returns to 0, clears WorkingBit. It also
            ' drops its ClassXProcessing reference and forces a full garbage collection; inner
            ' calls leave these steps to it.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xp = Nothing
                GC.Collect()
            End If

            Retval = success
            Return Retval
        End Function

        ''' <summary>
        ''' Fetches the form list, downloads any listed file missing from TAFiles and assigns
        ''' matching names to the shared form variables. Progress lines go to the AppendSB buffer,
        ''' and the buffer is flushed once after processing. A thrown exception stops the remaining
        ''' items, and it is logged with no message box.
        ''' </summary>
        Friend Sub GetFormList()
            '-----------------Update App Work Bit-----------------
            WorkingBit = True
            XProcessCount += 1
            Dim xp As ClassXProcessing = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xp.Start()
            End If

            Dim retStr As String = ""
            Dim success As Boolean = False
            Dim retBytes As Byte()
            Dim baseurl As String

            Try
                Using client As WebClient = New WebClient()
                    If gvProxyAddress = "." Or gvProxyAddress = "" Then
                    Else
                        Dim proxyAuth() As String = gvProxyAddress.Split(":"c)
                        If proxyAuth.Count > 1 Then
                            Dim proxyPort As UShort
                            If UShort.TryParse(proxyAuth.ElementAt(1), proxyPort) Then
                                Dim wp As WebProxy = New WebProxy(proxyAuth.ElementAt(0), CInt(proxyAuth.ElementAt(1)))
                                wp.Credentials = CredentialCache.DefaultCredentials
                                client.Proxy = wp
                            End If
                        ElseIf proxyAuth.Count > 0 Then
                            Dim wp As WebProxy = New WebProxy(proxyAuth.ElementAt(0))
                            wp.Credentials = CredentialCache.DefaultCredentials
                            client.Proxy = wp
                        End If
                    End If

                    baseurl = New Uri(restUriProtocol & restUriAddress & "/api/legacy/98453077-25b0-4730-8350-82df63d45fcc").ToString()
                    client.BaseAddress = baseurl
                    client.Headers.Add(HttpRequestHeader.Accept, "application/json")
                    client.Headers.Add(HttpRequestHeader.Accept, "text/plain")
                    client.Headers.Add(HttpRequestHeader.Accept, "*/*")
                    client.Headers.Add(HttpRequestHeader.ContentType, "application/json")

                    ' Carries the same identifying pairs as the inventory call, plus
                    ' Classification and SubClassification entries.
                    Dim lst As kvpStringString() = {New kvpStringString() With {.Key = "Source", .Value = "LegacyTowAdmin"},
                                                    New kvpStringString() With {.Key = "BusinessName", .Value = PrimaryName},
                                                    New kvpStringString() With {.Key = "Code1", .Value = C1},
                                                    New kvpStringString() With {.Key = "Code2", .Value = C2},
                                                    New kvpStringString() With {.Key = "Code3", .Value = C3},
                                                    New kvpStringString() With {.Key = "Code4", .Value = C4},
                                                    New kvpStringString() With {.Key = "Code5", .Value = C5},
                                                    New kvpStringString() With {.Key = "Classification", .Value = "WA"},
                                                    New kvpStringString() With {.Key = "SubClassification", .Value = ""}}
                    Dim jsErr As New Script.Serialization.JavaScriptSerializer
                    Dim jsRslt As String = jsErr.Serialize(lst)

                    AppendSB("Checking for updated forms...")
                    retBytes = client.UploadData(New Uri(restUriProtocol & restUriAddress & "/api/legacy/98453077-25b0-4730-8350-82df63d45fcc"), "POST", Encoding.UTF8.GetBytes(jsRslt))

                    ' Quotes and braces are removed, so each item becomes plain "Key:Value" text
                    ' separated by commas. Square brackets are not removed.
                    retStr = BytesToString(retBytes).Replace("""", "").Replace("{", "").Replace("}", "")
                    AppendSB("Processing response...")
                    If retStr.StartsWith("No matching") Then
                        success = False

                        SplashPause = True
                        ProcessingPause = True
                        MsgBox(retStr, MsgBoxStyle.OkOnly, "Get Form List")
                        ProcessingPause = False
                        SplashPause = False
                    Else
                        success = True
                        retStr = retStr.Replace("https://", "")
                        retStr = retStr.Replace("http://", "")
                        ' Items are separated by "|" and fields by ",". For example,
                        ' "FileName:A.pdf,Location:h/f/A.pdf" yields filename A.pdf and address
                        ' h/f/A.pdf.
                        Dim flist() As String = retStr.Split("|"c)
                        Dim fCount As Integer = flist.Count
                        Dim fCounter As Integer = 1
                        For Each fitem As String In flist
                            AppendSB(fCounter.ToString & " of " & fCount.ToString)
                            Dim rslist As String() = fitem.Split(","c)
                            Dim filename As String = ""
                            Dim fileaddress As String = ""
                            For Each ritem As String In rslist
                                Dim itmlist() As String = ritem.Split(":"c)
                                Select Case itmlist(0)
                                    Case "FileName"
                                        ' Only the text between the first and second colon is
                                        ' taken. A FileName entry without a colon throws and ends
                                        ' the loop through the outer Catch.
                                        filename = itmlist(1)
                                    Case "Location"
                                        ' Everything after the first colon is kept, so an address
                                        ' such as h:8080/f.pdf keeps its port.
                                        fileaddress = ritem.Substring(ritem.IndexOf(":"c) + 1)
                                    Case Else
                                End Select
                            Next
                            ' Items with no FileName, or whose name resolves outside TAFiles (for
                            ' example ../x.pdf), get neither a download nor a version assignment.
                            If filename = "" OrElse Not IsPathInFolder("TAFiles", "TAFiles/" & filename) Then
                            Else
                                Dim filepath As String = "TAFiles/" & filename
                                ' The relative path resolves against the process's current
                                ' directory. An existing file is never fetched again, so a changed
                                ' form is only downloaded when it arrives under a new file name.
                                Dim fileexists As Boolean = File.Exists(filepath)
                                If fileexists Then
                                Else
                                    AppendSB("Downloading new form..." & filename)
                                    Using destFile As WebClient = New WebClient()
                                        ' DownloadData holds the whole file in memory before
                                        ' writing it. FileMode.Create creates the file or
                                        ' truncates an existing one.
                                        Using content As MemoryStream = New MemoryStream(destFile.DownloadData(restUriProtocol & fileaddress))
                                            Dim records As FileStream = New FileStream(filepath, FileMode.Create, FileAccess.Write)
                                            content.WriteTo(records)
                                            records.Close()
                                        End Using
                                    End Using

                                    AppendSB("Downloading complete")
                                End If
                                '-----Versions------
                                If filename.Contains("WA_DLR420550") And filename.Contains("_v2") Then
                                    WA_DLR420550_v2 = filename
                                ElseIf filename.Contains("WA_DLR420550") Then
                                    WA_DLR420550 = filename
                                End If
                                If filename.Contains("WA_DLR430503") Then WA_DLR430503 = filename
                                If filename.Contains("WA_DLR430504") Then WA_DLR430504 = filename
                                If filename.Contains("WA_DLR430506") Then WA_DLR430506 = filename
                                If filename.Contains("WA_DLR430508") And filename.Contains("_v2") Then
                                    WA_DLR430508_v2 = filename
                                ElseIf filename.Contains("WA_DLR430508") Then
                                    WA_DLR430508 = filename
                                End If
                                If filename.Contains("WA_DLR430509") Then WA_DLR430509 = filename
                                If filename.Contains("WA_DLR430510") Then WA_DLR430510 = filename
                                If filename.Contains("WA_DLR430531") Then WA_DLR430531 = filename
                                If filename.Contains("WA_DLR430505") Then WA_DLR430505 = filename
                                If filename.Contains("WA_DLR430539") Then WA_DLR430539 = filename
                                If filename.Contains("WA_TD420040") Then WA_TD420040 = filename
                                If filename.Contains("WA_CO_KING_IVHR") Then WA_CO_KING_IVHR = filename
                            End If
                            fCounter += 1
                        Next
                    End If
                    ' Reached only when no exception was thrown; the Catch writes and flushes its
                    ' own entries.
                    AppendSB("Processing complete")
                    LogGSB()
                End Using

            Catch ex As Exception
                success = False
                AppendSB("AzureServices-GetFormList Error:")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try

            AppendSB("End Get Form List")

            '-----------------Update App Work Bit-----------------
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xp = Nothing
                GC.Collect()
            End If

            If success Then
            Else
            End If

        End Sub

        ''' <summary>
        ''' Resolves both paths against the current directory and compares them as a
        ''' case-insensitive prefix. The separator appended to the base stops a sibling such as
        ''' TAFilesOld from matching. For example, with a current directory of C:\app, the base
        ''' becomes C:\app\TAFiles\ and "TAFiles/../x.pdf" becomes C:\app\x.pdf, which is rejected.
        ''' </summary>
        Private Shared Function IsPathInFolder(ByVal parBase As String, ByVal parPath As String) As Boolean
            Try
                Dim baseFull As String = Path.GetFullPath(parBase).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
                Dim full As String = Path.GetFullPath(parPath)
                Return full.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
            Catch ex As Exception
                ' Any exception from GetFullPath, for example invalid path characters, is treated
                ' as being outside the folder.
                Return False
            End Try
        End Function

        ''' <summary>
        ''' The serializer writes public fields, so each instance becomes {"Key":...,"Value":...} in
        ''' the request body.
        ''' </summary>
        Public Class kvpStringString
            Public Key As String
            Public Value As String
        End Class

        Public Class ViewEdmundsVehicleConfiguration
            Public Year As Integer
            Public Make As String
            Public VinModelGroup As String
            Public Model As String
            Public VehicleStyle As String
            Public DrivenWheels As String
            Public FuelType As String
            Public CompressorType As String
            Public Trim As String
            Public Cylinders As Integer
        End Class

        Public Class ViewmodelAuctionBidFull
            Public Id As Guid
            Public BusinessId As Guid
            Public AuctionId As Guid
            Public VehicleId As Guid
            Public BidderId As Guid
            Public BidAmount As Decimal
            Public BidderName As String
            Public BidderLine1 As String
            Public BidderLine2 As String
            Public BidderCity As String
            Public BidderState As String
            Public BidderPostalCode As String
            Public BidderDLNumber As String
            Public BidderDLState As String
        End Class

        Public Class Viewmodeltbl_XCODE
            Public XCODE_ID As Integer
            Public XCODE_COMPANY_ID As Integer
            Public XCODE_1 As String
            Public XCODE_2 As String
            Public XCODE_3 As String
            Public XCODE_4 As String
            Public XCODE_5 As String
            Public XCODE_EXP_DATE As DateTime
        End Class


    End Class


    Partial Public Class PDFDocumentProcessing


        ''' <summary>
        ''' Returns an empty stream when GetReportName yields an empty name. Otherwise it imports
        ''' TAFiles\name, fills fields only when core initialization succeeded, and exports the
        ''' result into the returned stream.
        ''' </summary>
        Public Function GeneratePDFStream(ByVal parReportType As String, ByVal parData As DS_IMP_Print_Data) As System.IO.MemoryStream
            Try
                Dim retVal As New System.IO.MemoryStream
                Dim reportName As String = GetReportName(parReportType)

                Dim pcc As New pcalc_Core

                If reportName = "" Then
                    Return retVal
                End If

                Dim rowPosition As Integer = 0
                ' pcc is filled here, and coreInitialized decides below whether any fields are written.
                Dim coreInitialized As Boolean = TowAdminWA.pcal_CoreInitialization(pcc, parData, rowPosition)

                '1. CREATING THE INITIAL DOCUMENT OBJECT AND PROVIDER
                Using strm As System.IO.Stream = System.IO.File.OpenRead("TAFiles\" & reportName)

                    Dim importProvider As New PdfFormatProvider()

                    Dim document = importProvider.Import(strm)


                    ' When initialization fails, the form is still exported, but with its fields
                    ' unchanged.
                    If coreInitialized Then
                        ' Each handler receives the report type, so the same field can be filled
                        ' differently per form. ListBox fields get no value, and field types not
                        ' listed here fall through with no action.
                        For Each ff As FormField In document.AcroForm.FormFields
                            Select Case ff.FieldType
                                Case FormFieldType.TextBox
                                    ProcessTextBox(parReportType, ff, pcc)
                                Case FormFieldType.ListBox
                                Case FormFieldType.RadioButton
                                    ProcessRadioButton(parReportType, ff, pcc)
                                Case FormFieldType.CheckBox
                                    ProcessCheckBox(parReportType, ff, pcc)
                                Case FormFieldType.ComboBox
                                    ProcessComboBox(parReportType, ff, pcc)
                            End Select
                        Next
                    End If


                    ' A separate provider is used for export so that high image quality applies
                    ' only to the output.
                    Dim pdfProvider = New PdfFormatProvider()
                    pdfProvider.ExportSettings.ImageQuality = ImageQuality.High

                    pdfProvider.Export(document, retVal)

                End Using

                Return retVal
            Catch ex As Exception
                AppendSB("PDFDocumentProcessing.GeneratePDFForm(): " & parReportType)
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' Details are logged before rethrowing. Throw ex resets the stack trace to this
                ' method, but the original trace is already in the log.
                Throw ex
            End Try
        End Function

    End Class

End Module
