' Sends one impound's vehicle to a cloud auction listing, pulls the winning bid back, and filters
' the lien inventory grid. UploadToWeb loads the impound by invoice number and checks that the
' portal answers. It then validates VIN, make, model and year, sends the vehicle with the auction
' date, and keeps the returned auction ID in the auction history table. GetBidData reads that
' stored ID, copies the bidder onto the impound row and, by release level, also records payment or
' opens the invoice form. The two click handlers build extra WHERE text for Load_Inventory from
' the customer, auction date and vehicle value filters.
Imports CrystalDecisions.CrystalReports.Engine

Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Localization

Imports System.Text

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on row 0 of the impound and auction history tables loaded for parInvoiceNumber, so
    ''' those tables must hold the target impound once LoadIMPInvoice returns. Failures are reported
    ''' by message box and log text, not by a return value.
    ''' </summary>
    Private Sub UploadToWeb(ByVal parAuctionDate As Date, ByVal parInvoiceNumber As String)
        '================================================================================
        ' Purpose: upload impound data to the TowAdmin WebSite 
        '================================================================================
        If parAuctionDate >= #1/1/1901# Then
            WorkingBit = True
            ' XProcessCount counts nested processing calls that share the splash progress. It is
            ' raised before the Try so that the Finally decrement always pairs with it.
            XProcessCount = XProcessCount + 1
            Dim MyXProcess As New ClassXProcessing(10)
            ' Only the first caller resets the counter and progress and starts the
            ' ClassXProcessing object. Nested callers create one but never start it.
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1

                MyXProcess.Start()
            End If
            Try

            Dim vldLienReady As Boolean
            ' LoadIMPInvoice fills the impound dataset that every later tbl_IMPOUNDS(0) read
            ' depends on.
            LoadIMPInvoice(parInvoiceNumber, vldLienReady)

            AppendSB("Begin Upload to Cloud")
            Dim blnReturn As Boolean = False

            AppendSB("Verifying Internet Connection...")
            ' Each step adds to SplashProgress, which the started progress object shows against
            ' SplashProgressMax of 100.
            SplashProgress = SplashProgress + 20
            Dim strResult As String

            Dim MyAzureServices As New TowAdminGlobal_NoObfuscate.AzureServices
            Dim strADPortal As String = MyAzureServices.GetPortal()

            ' An empty portal string from GetPortal is taken as no connection, and the upload
            ' stops with the internet message further down.
            If strADPortal = "" Then
                blnReturn = False
            Else
                blnReturn = True
            End If

            If blnReturn = True Then
                ' Whatever LoadIMPInvoice left in vldLienReady is replaced here. From this point,
                ' only the checks below can turn it False.
                vldLienReady = True
                Dim strVIN As String = ""
                Dim strSeventhDigit As String = ""
                Dim strVehicleMake As String = ""
                Dim strVehicleModel As String = ""
                Dim strVehicleYear As String = ""

                'IMPOUND SQL INTEGRITY
                If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString = "." Then
                    ' A VIN of "." is sent as "UNKNOWN" below. A make, model or year of "."
                    ' blocks the upload.
                    strVIN = "."
                Else
                    strVIN = DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString
                    ' strSeventhDigit takes the last five characters of the VIN. For
                    ' "ABCDEFGHJK1234567" (17 characters), Remove(0, 12) leaves "34567". A VIN of
                    ' five characters or fewer is kept whole, and a "." VIN leaves it empty.
                    If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN.Length > 5 Then
                        strSeventhDigit = DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN.Remove(0, DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN.Length - 5).ToString
                    Else
                        strSeventhDigit = strVIN
                    End If
                End If

                If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString = "." Then
                    ' The first pass only clears the ready flag and keeps the real values. The
                    ' reason text is added by the second pass below.
                    vldLienReady = False
                Else
                    strVehicleMake = DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString
                End If
                If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString = "." Then
                    vldLienReady = False
                Else
                    strVehicleModel = DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString
                End If
                If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString = "." Then
                    vldLienReady = False
                Else
                    strVehicleYear = DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString
                End If

                ' Insert at position 0 of an empty builder just starts the message. Each failed
                ' rule then appends its own reason ending in a semicolon.
                Dim sbLRError As New StringBuilder
                sbLRError.Insert(0, "Validation failed, reason(s):")
                ' The "." placeholder is swapped only after the length check, so "UNKNOWN" is what
                ' gets sent and stored. A real VIN longer than 17 characters fails.
                If strVIN = "." Then
                    strVIN = "UNKNOWN"
                ElseIf strVIN.Length > 17 Then
                    vldLienReady = False
                    sbLRError.Append(" VIN is too long;")
                End If
                If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString = "." Then
                    vldLienReady = False
                    sbLRError.Append(" Vehicle Make is required;")
                End If

                If DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString = "." Then
                    vldLienReady = False
                    sbLRError.Append(" Vehicle Model is required;")
                End If
                ' Only length is checked. "2019" and "19" pass, but "20191" fails. A "." year was
                ' already blanked to "" above and so passes this test.
                If strVehicleYear.Length > 4 Then
                    vldLienReady = False
                    sbLRError.Append(" Year is invalid (use four or two digit year);")
                End If

                ' When any rule failed, nothing is sent and the collected reasons appear in one
                ' message box.
                If vldLienReady = True Then

                    Dim strLicenseNumber As String
                    strLicenseNumber = DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER

                    ' The upload runs only when the web settings table has a row and its first row
                    ' has auctions active. Otherwise it ends silently apart from the log lines.
                    If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                        If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then
                            ' Loads any history row for this invoice so an earlier auction ID can
                            ' be passed to the service, or "" when none exists.
                            Load_tbl_WS_AUCTION_HISTORY(DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                            If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                strResult = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
                            Else
                                strResult = ""
                            End If

                            ' The date goes as separate unpadded strings, so month 3 is sent as
                            ' "3" and minute 7 as "7". The fourth argument is always empty. The
                            ' service's reply replaces strResult.
                            strResult = MyAzureServices.Auction_AddVehicle_Legacy(strVehicleMake,
                                                                                    strVehicleModel,
                                                                                    strLicenseNumber,
                                                                                    "",
                                                                                    strVIN,
                                                                                    strVehicleYear,
                                                                                    parAuctionDate.Year.ToString,
                                                                                    parAuctionDate.Month.ToString,
                                                                                    parAuctionDate.Day.ToString,
                                                                                    parAuctionDate.Hour.ToString,
                                                                                    parAuctionDate.Minute.ToString,
                                                                                    strResult)

                            ' Empty text, zero, an all-zero GUID (bare or in quotes) and -1 to -4
                            ' are logged as failures and nothing is stored. Any other reply is
                            ' kept as the auction ID.
                            Select Case strResult
                                Case "", "0", 0, "00000000-0000-0000-0000-000000000000", """00000000-0000-0000-0000-000000000000"""
                                    AppendSB(Me.Name.ToString + ": SelectCalendarDate (0)")
                                    LogGSB()
                                Case "-1", -1
                                    AppendSB(Me.Name.ToString + ": SelectCalendarDate (-1)")
                                    LogGSB()
                                Case "-2", -2
                                    AppendSB(Me.Name.ToString + ": SelectCalendarDate (-2)")
                                    LogGSB()
                                Case "-3", -3
                                    AppendSB(Me.Name.ToString + ": SelectCalendarDate (-1)")
                                    LogGSB()
                                Case "-4", -4
                                    AppendSB(Me.Name.ToString + ": SelectCalendarDate (-3)")
                                    LogGSB()
                                Case Else

                                    Try
                                        ' With no history row yet, a new row is added with status
                                        ' 1, today's date as MM/dd/yyyy text, the last-five VIN
                                        ' characters and the year. With an existing row, only its
                                        ' auction ID is replaced.
                                        If Not Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Addtbl_WS_AUCTION_HISTORYRow(
                                            DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                            strResult,
                                            strVIN,
                                            DS_IMP_Information1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString,
                                            strVehicleMake,
                                            strVehicleModel,
                                            1,
                                            Format(Now, "MM/dd/yyyy"),
                                            strSeventhDigit,
                                            strVehicleYear,
                                            ".")
                                        Else
                                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = strResult
                                        End If
                                        ' Saving inside this inner Try means a failed add or save
                                        ' is logged with its message and stack, and the Finally
                                        ' below still runs.
                                        Save_tbl_WS_AUCTION_HISTORY()
                                    Catch ex As Exception
                                        AppendSB(Me.Name.ToString + ": SelectCalandarDate (2)")
                                        AppendSB("Message: " + ex.Message)
                                        AppendSB("Stack: " + ex.StackTrace)
                                        LogGSB()
                                    End Try
                            End Select
                        End If
                    End If
                Else 'error found in the validation, show the errors
                    ' ProcessingPause stays True only while the modal box is open, and is cleared
                    ' once the user dismisses it.
                    ProcessingPause = True
                    MsgBox(sbLRError.ToString)
                    ProcessingPause = False
                End If
            Else
                ProcessingPause = True
                MsgBox("The Tow Administrator was unable to upload this auction to the cloud. Please check your Internet connection and try again later.", vbOKOnly, "Post Auction to the Cloud")
                blnReturn = False
                ProcessingPause = False
            End If

            AppendSB("End Upload to TowWeb")
            LogGSB()

            Finally
            ' Only the outermost call, the one that brings the count back to zero, clears
            ' WorkingBit. Nested calls just decrement. Clamping at zero keeps an extra decrement
            ' from pushing the count negative. This step runs even if something above throws.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                ' Only the outermost call releases the progress object and asks for a garbage
                ' collection. Nested calls leave it in place.
                MyXProcess = Nothing
                GC.Collect()
            End If
            End Try
        Else
            ProcessingPause = True
            MsgBox("The Auction Date could not be determined. Please try again or contact TALVETIA if the problem persists.", vbOKOnly, "Auction Date Not Set")
            ProcessingPause = False
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when bidder data was saved to the impound (levels 1 and 2) or the invoice
    ''' dialog was shown (level 3). Any other release level does nothing and returns False.
    ''' </summary>
    Private Function GetBidData(ByVal parInvoiceNumber As String, ByVal parReleaseLevel As Integer) As Boolean
        '================================================================================
        ' Purpose: Get Bid Data
        'Initialize 
        Dim blnReturn As Boolean = False
        Dim LienReady_Bypass As Boolean
        '================================================================================
        'pull up the impound record from the invoice number.
        LoadIMPInvoice(parInvoiceNumber, LienReady_Bypass)
        ' LoadIMPInvoice's flag is used here as the found test; False gives the "not found"
        ' message.
        If LienReady_Bypass Then
            Select Case parReleaseLevel
                Case 1 'no Payment and Inventory Only
                    ' A False result from Load_tbl_WS_AUCTION_HISTORY means the invoice was never
                    ' listed, which is reported to the user.
                    If Load_tbl_WS_AUCTION_HISTORY(parInvoiceNumber) Then
                        Dim MyAzureServices As New TowAdminGlobal_NoObfuscate.AzureServices
                        ' A "." or empty auction ID means nothing was ever posted, so the method
                        ' returns False with no message.
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = "." Or
                             DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = "" Then
                            'no data to do anyway
                        Else
                            AppendSB("Begin Fetching Data from the Cloud")
                            Dim objAVBF As TowAdminGlobal_NoObfuscate.AzureServices.ViewmodelAuctionBidFull
                            objAVBF = MyAzureServices.Auction_GetVehicleBidder_Legacy(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID)
                            ' An empty Guid as Id is how the returned view model signals that no
                            ' bid exists for the listing.
                            If objAVBF.Id = Guid.Empty Then
                                AppendSB("No bid found for invoice number " + parInvoiceNumber)
                                ProcessingPause = True
                                MsgBox("No bid found for invoice number " + parInvoiceNumber, vbOKOnly, "Get Cloud Bid Data")
                                ProcessingPause = False
                            Else
                                'put the data in the form first
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME = objAVBF.BidderName
                                ' The bidder's name and address overwrite the impound's
                                ' AUCTION_NAME fields before the save, so Save_tbl_IMPOUNDS
                                ' persists them.
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_STREET = objAVBF.BidderLine1
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_CITY = objAVBF.BidderCity
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_STATE = objAVBF.BidderState
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_ZIP = objAVBF.BidderPostalCode

                                'now the data is loaded in the forms , let's save the invoice number
                                If Save_tbl_IMPOUNDS() Then
                                    blnReturn = True
                                Else
                                    AppendSB("Unable to save bid data for invoice number " + parInvoiceNumber)
                                    ProcessingPause = True
                                    MsgBox("Unable to save bid data for invoice number " + parInvoiceNumber, vbOKOnly, "Get Cloud Bid Data")
                                    ProcessingPause = False
                                End If

                            End If
                        End If
                    Else
                        AppendSB("No known cloud auction listing for invoice number " + parInvoiceNumber)
                        ProcessingPause = True
                        MsgBox("No known cloud auction listing for invoice number " + parInvoiceNumber, vbOKOnly, "Get Cloud Bid Data")
                        ProcessingPause = False
                    End If
                ' Same fetch and save as level 1. In addition, auction payment is recorded with
                ' the bidder name, company and bid amount.
                Case 2
                    If Load_tbl_WS_AUCTION_HISTORY(parInvoiceNumber) Then
                        Dim MyAzureServices As New TowAdminGlobal_NoObfuscate.AzureServices
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = "." Or
                             DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = "" Then
                            'no data to do anyway
                        Else
                            AppendSB("Begin Fetching Data from the Cloud")
                            Dim objAVBF As TowAdminGlobal_NoObfuscate.AzureServices.ViewmodelAuctionBidFull
                            objAVBF = MyAzureServices.Auction_GetVehicleBidder_Legacy(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID)
                            If objAVBF.Id = Guid.Empty Then
                                AppendSB("No bid found for invoice number " + parInvoiceNumber)
                                ProcessingPause = True
                                MsgBox("No bid found for invoice number " + parInvoiceNumber, vbOKOnly, "Get Cloud Bid Data")
                                ProcessingPause = False
                            Else
                                'put the data in the form first
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME = objAVBF.BidderName
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_STREET = objAVBF.BidderLine1
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_CITY = objAVBF.BidderCity
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_STATE = objAVBF.BidderState
                                DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_NAME_ZIP = objAVBF.BidderPostalCode

                                'now the data is loaded in the forms , let's save the invoice number
                                If Save_tbl_IMPOUNDS() Then
                                    blnReturn = True
                                    ' Payment runs only after the impound save succeeds, so a
                                    ' failed save never records payment against unsaved bidder
                                    ' data.
                                    ProcessAuctionPayment(objAVBF.BidderName,
                                                          parInvoiceNumber,
                                                         DS_IMP_Information1.tbl_IMPOUNDS(0).COMPANY_NAME,
                                                          objAVBF.BidAmount)
                                Else
                                    AppendSB("Unable to save bid data for invoice number " + parInvoiceNumber)
                                    ProcessingPause = True
                                    MsgBox("Unable to save bid data for invoice number " + parInvoiceNumber, vbOKOnly, "Get Cloud Bid Data")
                                    ProcessingPause = False
                                End If


                            End If
                        End If
                    Else
                        AppendSB("No known cloud auction listing for invoice number " + parInvoiceNumber)
                        ProcessingPause = True
                        MsgBox("No known cloud auction listing for invoice number " + parInvoiceNumber, vbOKOnly, "Get Cloud Bid Data")
                        ProcessingPause = False
                    End If
                Case 3 'FULL PAYMENT AND VEHICLE RELEASE
                    'no need to send this to the cloud until payment has been settled on site
                    IMPSQLCriteria = parInvoiceNumber
                    SubTPIndex = 3
                    SubFormLoading = True
                    NoEvents = True
                    GlobalStringParam = "AuctionVehicle"
                    ProcessingPause = True
                    TimerBypass = True
                    ' ShowDialog blocks until the invoice form closes, and Using disposes it
                    ' afterward. True is returned however the user closed it.
                    Using InvoiceForm = New IMPInformation
                        InvoiceForm.ShowDialog(Me)
                    End Using
                    blnReturn = True
                    ' TimerBypass, ProcessingPause and GlobalStringParam are put back after the
                    ' dialog. IMPSQLCriteria, SubTPIndex, SubFormLoading and NoEvents keep the
                    ' values set above.
                    TimerBypass = False
                    ProcessingPause = False
                    GlobalStringParam = ""
            End Select
        Else
            AppendSB("Invoice number " + parInvoiceNumber + " not found.")
            ProcessingPause = True
            MsgBox("Invoice number " + parInvoiceNumber + " not found.", vbOKOnly, "Get Cloud Bid Data")
            ProcessingPause = False
        End If

        ' This end line is logged on every path, including level 3 and the not-found path, where
        ' no matching begin line was written.
        AppendSB("End Fetching Data from the Cloud")
        LogGSB()
        Return blnReturn
    End Function

    Private Sub INVbtnLoad_Click(sender As Object, e As EventArgs) Handles INVbtnLoad.Click
        If INVchkCustomerFilter.Checked Then
            ' The customer name goes through SQLStringPrepSQL before it is placed inside single
            ' quotes in the extra WHERE text. The third argument is True on both paths.
            Load_Inventory(" AND (BILLING_NAME = '" & SQLStringPrepSQL(INVcboCustomerFilter.Text) & "')", "", True)
        Else
            Load_Inventory("", "", True)
        End If
    End Sub
    Private Sub INVbtnFilterExecute_Click(sender As Object, e As EventArgs) Handles INVbtnFilterExecute.Click
        Dim blnStatus As Boolean = True
        Dim strDay As String
        Dim strMonth As String
        Dim strYear As String

        Dim strFilterStatus As String
        ' blnStatus starts True and only the Auction Date branch can make it False. It goes to
        ' Load_Inventory as the third argument.
        Select Case INVcboFilterList.Text
            Case "Auction Date"
                SQLWhereClause = ""
                ' With "no auction" checked, a past date is used as chosen. A future date is
                ' replaced by 1/1/1901, the no-auction date UploadToWeb refuses.
                If INVchkNoAuction.Checked Then
                    blnStatus = True
                    If INVdtpFilterEquals.Value < Now Then
                        strDay = DatePart(DateInterval.Day, INVdtpFilterEquals.Value)
                        strMonth = DatePart(DateInterval.Month, INVdtpFilterEquals.Value)
                        strYear = DatePart(DateInterval.Year, INVdtpFilterEquals.Value)
                    Else
                        strDay = "1"
                        strMonth = "1"
                        strYear = "1901"
                    End If
                Else
                    strDay = DatePart(DateInterval.Day, INVdtpFilterEquals.Value)
                    strMonth = DatePart(DateInterval.Month, INVdtpFilterEquals.Value)
                    strYear = DatePart(DateInterval.Year, INVdtpFilterEquals.Value)
                    ' Without "no auction", a past date gives status False and a present or future
                    ' date gives True.
                    If INVdtpFilterEquals.Value < Now Then
                        blnStatus = False
                    Else
                        blnStatus = True
                    End If
                End If
                ' The comparison converts the text to a number, so day "5" becomes "05" and "12"
                ' stays as is. The year is never padded.
                If strDay < 10 Then strDay = "0" & strDay
                If strMonth < 10 Then strMonth = "0" & strMonth
                ' SQLWhereClause is cleared just before IMPAuctionDate and read just after.
                ' Whatever IMPAuctionDate leaves in it becomes the date condition wrapped in
                ' parentheses.
                SQLWhereClause = ""
                strFilterStatus = IMPAuctionDate(strDay, strMonth, strYear)
                If INVchkCustomerFilter.Checked Then
                    Load_Inventory(" AND (" & SQLWhereClause & ") AND (BILLING_NAME = '" & SQLStringPrepSQL(INVcboCustomerFilter.Text) & "')", "", blnStatus)
                Else
                    Load_Inventory(" AND (" & SQLWhereClause & ")", "", blnStatus)
                End If
            Case "Lien Processing Status"
                Dim strSalvageValue As String
                ' The bands cover every value with no overlap, since BETWEEN includes both ends.
                ' For example, 500 falls in the first band, 501 and 4000 in the second, and 4001
                ' in the third.
                Select Case INVcboFilterEquals.Text
                    Case "Vehicle Value <= $500"
                        strSalvageValue = "(SALVAGE_VALUE <= 500)"
                    Case "Vehicle Value $501-$4000"
                        strSalvageValue = "(SALVAGE_VALUE BETWEEN 501 AND 4000)"
                    Case "Vehicle Value > $4000"
                        strSalvageValue = "(SALVAGE_VALUE > 4000)"
                    Case Else
                        strSalvageValue = ""
                End Select
                ' An unmatched choice adds no value condition, but the chosen text is still passed
                ' on as Load_Inventory's second argument.
                If strSalvageValue <> "" Then
                    If INVchkCustomerFilter.Checked Then
                        Load_Inventory(" AND (BILLING_NAME = '" & SQLStringPrepSQL(INVcboCustomerFilter.Text) & "') AND " & strSalvageValue, INVcboFilterEquals.Text, blnStatus)
                    Else
                        Load_Inventory(" AND " & strSalvageValue, INVcboFilterEquals.Text, blnStatus)
                    End If
                Else
                    If INVchkCustomerFilter.Checked Then
                        Load_Inventory(" AND (BILLING_NAME = '" & SQLStringPrepSQL(INVcboCustomerFilter.Text) & "')", INVcboFilterEquals.Text, blnStatus)
                    Else
                        Load_Inventory("", INVcboFilterEquals.Text, blnStatus)
                    End If
                End If
            ' Any other filter choice applies only the optional customer condition, with status
            ' True.
            Case Else
                If INVchkCustomerFilter.Checked Then
                    Load_Inventory(" AND (BILLING_NAME = '" & SQLStringPrepSQL(INVcboCustomerFilter.Text) & "')", "", blnStatus)
                Else
                    Load_Inventory("", "", blnStatus)
                End If
        End Select
        ' The window is brought back from minimized so the reloaded inventory is visible.
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
    End Sub
End Class
