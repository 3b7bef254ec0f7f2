Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uploads the current impound's vehicle to the cloud auction listing and records the returned
    ''' auction ID. XProcessCount counts nested calls. Only the first entry (count 1) resets the
    ''' splash progress and starts pX. The Finally block clears WorkingBit and drops pX only when
    ''' the count falls back to zero, so a nested call leaves the outer call's progress running.
    ''' </summary>
    Private Sub UploadToWeb()
        WorkingBit = True
        XProcessCount += 1

        ' A fresh pX is built on every call, but only the outermost call starts it; inner calls
        ' let their copy go out of scope unused.
        Dim pX As New ClassXProcessing(10)
        Try

        ' A count of 1 or less after the increment means no other upload is running. A negative
        ' leftover is raised to 1 so that the Finally decrement returns it to 0.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1

            pX.Start()
        End If

        ' bCloudActionSuccess only chooses between the upload branch and the final "unable to
        ' upload" message.
        Dim bCloudActionSuccess As Boolean = False

        Dim cloudService As New TowAdminGlobal_NoObfuscate.AzureServices
        Dim sPortal As String = cloudService.GetPortal()

        ' An empty portal string is the only check made before uploading; any non-empty value
        ' sends the code down the upload branch.
        If sPortal = "" Then
            bCloudActionSuccess = False
        Else
            'The StorageAccount is correctly setup in the application config
            bCloudActionSuccess = True
        End If

        If bCloudActionSuccess Then
            ' bValidationSuccess starts true and each failed check below turns it false; sb
            ' collects the reasons shown when it ends false.
            Dim bValidationSuccess As Boolean = True
            Dim sVIN As String = ""
            Dim sVINLast5 As String = ""
            Dim sMake As String = ""
            Dim sModel As String = ""
            Dim sYear As String = ""

            'We have to perform some validation before trying to upload
            If DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.ToString = "." Then
                ' A "." VIN leaves sVINLast5 empty and is sent as "UNKNOWN" further down.
                sVIN = "."
            Else
                sVIN = DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.ToString
                ' Only the last five characters are kept: a 13-character VIN has its first 8
                ' removed by Remove(0, 8). A VIN of five characters or fewer is used whole.
                If DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.Length > 5 Then
                    sVINLast5 = DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.Remove(0, DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.Length - 5).ToString
                Else
                    sVINLast5 = sVIN
                End If
            End If

            ' "." in make, model or year marks a missing value. Make and model keep the "." so the
            ' checks below can report them.
            If DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_MAKE.ToString = "." Then
                sMake = "."
            Else
                sMake = DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_MAKE.ToString
            End If

            If DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_MODEL.ToString = "." Then
                sModel = "."
            Else
                sModel = DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_MODEL.ToString
            End If

            ' A "." year fails validation at once and leaves sYear empty, so the length check
            ' below adds no reason text for it.
            If DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_YEAR.ToString = "." Then
                bValidationSuccess = False
            Else
                sYear = DS_IMP_Information1.tbl_IMPOUNDS.Item(0).VEHICLE_YEAR.ToString
            End If

            Dim sb As New StringBuilder
            ' The header is inserted first and each failing check appends its reason. For example,
            ' missing make and model give "Validation failed, reason(s): Vehicle Make is required;
            ' Vehicle Model is required;".
            sb.Insert(0, "Validation failed, reason(s):")

            ' An unknown VIN is allowed and is sent as "UNKNOWN"; only a real VIN longer than 17
            ' characters fails.
            If sVIN = "." Then
                sVIN = "UNKNOWN"
            ElseIf sVIN.Length > 17 Then
                bValidationSuccess = False
                sb.Append(" VIN is too long;")
            End If
            If sMake = "." Then
                bValidationSuccess = False
                sb.Append(" Vehicle Make is required;")
            End If
            If sModel = "." Then
                bValidationSuccess = False
                sb.Append(" Vehicle Model is required;")
            End If
            ' Only the length is checked: "2019" and "19" pass, "20190" fails, and any text of
            ' four characters or fewer also passes.
            If sYear.Length > 4 Then
                bValidationSuccess = False
                sb.Append(" Year is invalid (use four or two digit year);")
            End If

            If bValidationSuccess Then
                ' The license number comes from DS_tbl_IMPOUNDS1, a separate dataset from
                ' DS_IMP_Information1, which supplies the other vehicle fields; both are read at
                ' row 0.
                Dim licenseNumber As String = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_LICENSE_NUMBER
                ' LIEN_DateSelected is the auction date sent to the service. It is split below
                ' into year, month, day, hour and minute strings without zero padding, so month 3
                ' is sent as "3".
                Dim auctionDate As DateTime = LIEN_DateSelected
                ' The upload happens only when a tbl_WS_TOWWEB row exists and its auction flag is
                ' set; otherwise the method ends after validation without any message.
                If Me.BindingContext.Item(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                    If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Item(0).WS_TOWWEB_AUCTION_ACTIVE Then
                        ' The history lookup by invoice number supplies any auction ID already
                        ' stored for this impound, and that ID is passed to the service.
                        Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" + IMPSQLCriteria + "'")
                        Dim sAuctionID As String
                        ' With no history row the service receives an empty auction ID.
                        If Me.BindingContext.Item(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                            sAuctionID = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
                        Else
                            sAuctionID = ""
                        End If
                        ' The service answers either with the auction ID or with a code from 0 to
                        ' -4, and sAuctionID receives either kind. Each failure code is logged and
                        ' shown in a message box with ProcessingPause set while the box is open.
                        sAuctionID = cloudService.Auction_AddVehicle_Legacy(sMake, sModel, licenseNumber, "", sVIN, sYear, auctionDate.Year.ToString, auctionDate.Month.ToString, auctionDate.Day.ToString, auctionDate.Hour.ToString, auctionDate.Minute.ToString, sAuctionID)
                        Select Case sAuctionID
                            ' Each case lists both the string and the numeric form of its code.
                            Case "0", 0
                                AppendSB(Me.Name.ToString + ": SelectCalendarDate (0)")
                                LogGSB()
                                ProcessingPause = True
                                MsgBox("The cloud integration web service was unable to execute. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                ProcessingPause = False
                            ' -1 points the user to the VIN, make, model and year rather than to
                            ' support, matching the fields validated above.
                            Case "-1", -1
                                AppendSB(Me.Name.ToString + ": SelectCalendarDate (-1)")
                                LogGSB()
                                ProcessingPause = True
                                MsgBox("The cloud integration web service was unable to validate the information submitted. Please verify the vehicle VIN, Make, Model and Year.", , "Post Auction to the Cloud")
                                ProcessingPause = False
                            Case "-2", -2
                                AppendSB(Me.Name.ToString + ": SelectCalendarDate (-2)")
                                LogGSB()
                                ProcessingPause = True
                                MsgBox("The cloud integration web service was unable to validate your credentials. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                ProcessingPause = False
                            Case "-3", -3
                                AppendSB(Me.Name.ToString + ": SelectCalendarDate (-3)")
                                LogGSB()
                                ProcessingPause = True
                                MsgBox("The cloud integration web service was unable to update the database. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                ProcessingPause = False
                            Case "-4", -4
                                AppendSB(Me.Name.ToString + ": SelectCalendarDate (-4)")
                                LogGSB()
                                ProcessingPause = True
                                MsgBox("The cloud integration web service executed, but was unable to verify the update. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                ProcessingPause = False
                            ' Any other answer is taken as the new auction ID and recorded.
                            Case Else
                                Try
                                    'Record the action in the tbl_WS_AUCTION_HISTORY table for this impound
                                    If Me.BindingContext.Item(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count <= 0 Then
                                        ' With no history row yet, a new row is built from the
                                        ' impound's auction date and invoice number, the vehicle
                                        ' fields and today's date, with "." in the last column.
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Addtbl_WS_AUCTION_HISTORYRow(DS_IMP_Information1.tbl_IMPOUNDS.Item(0).AUCTION_DATE.ToString, sAuctionID, sVIN, DS_IMP_Information1.tbl_IMPOUNDS.Item(0).INVOICE_NUMBER.ToString, sMake, sModel, 1, Now.Date, sVINLast5, sYear, ".")
                                    Else
                                        ' When history exists, only the auction ID of row 0 is
                                        ' replaced.
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_AUCTION_ID = sAuctionID
                                    End If
                                    Save_tbl_WS_AUCTION_HISTORY()
                                Catch ex As Exception
                                    ' A failure while recording is reported as a successful upload
                                    ' whose history may be missing, because the service call has
                                    ' already returned an ID.
                                    AppendSB(Me.Name.ToString + ": SelectCalandarDate (2)")
                                    AppendSB("Message: " + ex.Message)
                                    AppendSB("Stack: " + ex.StackTrace)
                                    LogGSB()
                                    ProcessingPause = True
                                    ' SplashPause is set alongside ProcessingPause while the error
                                    ' box is open.
                                    SplashPause = True
                                    MsgBox("Upload was successful, but an error has been detected and the upload history may not have been recorded: " + ControlChars.NewLine + ControlChars.NewLine + ex.Message + ControlChars.NewLine + ex.StackTrace, , Me.Text.ToString + " Error")
                                    SplashPause = False
                                    ProcessingPause = False
                                End Try
                        End Select
                    End If
                End If
            Else
                'Validation failed
                ProcessingPause = True
                ' sb holds the header plus the reasons collected above.
                MsgBox(sb.ToString)
                ProcessingPause = False
            End If
        Else
            'There is little information to provide the user. We must let them know
            ProcessingPause = True
            ' Reached only when GetPortal returned an empty string.
            MsgBox("The Tow Administrator was unable to upload this auction to the cloud. Please go to the Resources tab try again later.", , "Post Auction to the Cloud")
            bCloudActionSuccess = False
            ProcessingPause = False
        End If

        Finally
        ' Runs on every exit, including exceptions, so the nesting count comes back down;
        ' WorkingBit is cleared and pX released only when the outermost call ends.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            pX = Nothing
            ' GC.Collect forces a collection right after pX is dropped on the outermost exit.
            GC.Collect()
        End If
        End Try

    End Sub


    ''' <summary>
    ''' Each Save button records its own name in LIEN_CalendarCaller and brings the shared
    ''' LIENcalDateChooser to the front; no date is written here. The matching Clear button passes
    ''' the same caller name to SelectCalendarDate.
    ''' </summary>
    Private Sub CAbtnSave1126Print_Click(sender As Object, e As EventArgs) Handles CAbtnSave1126Print.Click
        LIEN_CalendarCaller = "CAbtnSave1126Print_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSave1126Return_Click(sender As Object, e As EventArgs) Handles CAbtnSave1126Return.Click
        LIEN_CalendarCaller = "CAbtnSave1126Return_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveStopCleared_Click(sender As Object, e As EventArgs) Handles CAbtnSaveStopCleared.Click
        LIEN_CalendarCaller = "CAbtnSaveStopCleared_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same pattern for the auction date; its Clear counterpart also clears the advertise date.
    ''' </summary>
    Private Sub CAbtnSaveAuctionDate_Click(sender As Object, e As EventArgs) Handles CAbtnSaveAuctionDate.Click
        LIEN_CalendarCaller = "CAbtnSaveAuctionDate_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveREG684Print_Click(sender As Object, e As EventArgs) Handles CAbtnSaveREG684Print.Click
        LIEN_CalendarCaller = "CAbtnSaveREG684Print_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveLienSaleApproved_Click(sender As Object, e As EventArgs) Handles CAbtnSaveLienSaleApproved.Click
        LIEN_CalendarCaller = "CAbtnSaveLienSaleApproved_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveAdvertiseDate_Click(sender As Object, e As EventArgs) Handles CAbtnSaveAdvertiseDate.Click
        LIEN_CalendarCaller = "CAbtnSaveAdvertiseDate_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveOppositionDate_Click(sender As Object, e As EventArgs) Handles CAbtnSaveOppositionDate.Click
        LIEN_CalendarCaller = "CAbtnSaveOppositionDate_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveCourtAction_Click(sender As Object, e As EventArgs) Handles CAbtnSaveCourtAction.Click
        LIEN_CalendarCaller = "CAbtnSaveCourtAction_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveOppositionCleared_Click(sender As Object, e As EventArgs) Handles CAbtnSaveOppositionCleared.Click
        LIEN_CalendarCaller = "CAbtnSaveOppositionCleared_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub CAbtnSaveRequestLS_Click(sender As Object, e As EventArgs) Handles CAbtnSaveRequestLS.Click
        LIEN_CalendarCaller = "CAbtnSaveRequestLS_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each Clear button sets the same caller name as its Save counterpart and sends the fixed date
    ''' #1/1/1901# straight to SelectCalendarDate, without showing the chooser.
    ''' </summary>
    Private Sub CAbtnClear1126Print_Click(sender As Object, e As EventArgs) Handles CAbtnClear1126Print.Click
        LIEN_CalendarCaller = "CAbtnClear1126Print_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClear1126Return_Click(sender As Object, e As EventArgs) Handles CAbtnClear1126Return.Click
        LIEN_CalendarCaller = "CAbtnClear1126Return_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearStopCleared_Click(sender As Object, e As EventArgs) Handles CAbtnClearStopCleared.Click
        LIEN_CalendarCaller = "CAbtnClearStopCleared_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Runs SelectCalendarDate twice, first for the auction date and then under the advertise-date
    ''' caller name, so one click gives both fields #1/1/1901#.
    ''' </summary>
    Private Sub CAbtnClearAuctionDate_Click(sender As Object, e As EventArgs) Handles CAbtnClearAuctionDate.Click
        LIEN_CalendarCaller = "CAbtnClearAuctionDate_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        LIEN_CalendarCaller = "CAbtnClearAdvertiseDate_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearREG684Print_Click(sender As Object, e As EventArgs) Handles CAbtnClearREG684Print.Click
        LIEN_CalendarCaller = "CAbtnClearREG684Print_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearLienSaleApproved_Click(sender As Object, e As EventArgs) Handles CAbtnClearLienSaleApproved.Click
        LIEN_CalendarCaller = "CAbtnClearLienSaleApproved_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearAdvertiseDate_Click(sender As Object, e As EventArgs) Handles CAbtnClearAdvertiseDate.Click
        LIEN_CalendarCaller = "CAbtnClearAdvertiseDate_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearOppositionDate_Click(sender As Object, e As EventArgs) Handles CAbtnClearOppositionDate.Click
        LIEN_CalendarCaller = "CAbtnClearOppositionDate_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearCourtAction_Click(sender As Object, e As EventArgs) Handles CAbtnClearCourtAction.Click
        LIEN_CalendarCaller = "CAbtnClearCourtAction_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearOppositionCleared_Click(sender As Object, e As EventArgs) Handles CAbtnClearOppositionCleared.Click
        LIEN_CalendarCaller = "CAbtnClearOppositionCleared_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub CAbtnClearRequestLS_Click(sender As Object, e As EventArgs) Handles CAbtnClearRequestLS.Click
        LIEN_CalendarCaller = "CAbtnClearRequestLS_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The INbtn Save buttons use caller names without the "_Save" suffix, such as
    ''' "INbtnBMVInfo_Click"; their Clear buttons pass these same names to SelectCalendarDate.
    ''' </summary>
    Private Sub INbtnBMVInfo_Save_Click(sender As Object, e As EventArgs) Handles INbtnBMVInfo_Save.Click
        LIEN_CalendarCaller = "INbtnBMVInfo_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnBMVInfoReturn_Save_Click(sender As Object, e As EventArgs) Handles INbtnBMVInfoReturn_Save.Click
        LIEN_CalendarCaller = "INbtnBMVInfoReturn_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnImpoundNotice_Save_Click(sender As Object, e As EventArgs) Handles INbtnImpoundNotice_Save.Click
        LIEN_CalendarCaller = "INbtnImpoundNotice_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnAuctionNotice_Save_Click(sender As Object, e As EventArgs) Handles INbtnAuctionNotice_Save.Click
        LIEN_CalendarCaller = "INbtnAuctionNotice_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnAuctionDate_Save_Click(sender As Object, e As EventArgs) Handles INbtnAuctionDate_Save.Click
        LIEN_CalendarCaller = "INbtnAuctionDate_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnAuctionAd_Save_Click(sender As Object, e As EventArgs) Handles INbtnAuctionAd_Save.Click
        LIEN_CalendarCaller = "INbtnAuctionAd_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnExternalSearch_Save_Click(sender As Object, e As EventArgs) Handles INbtnExternalSearch_Save.Click
        LIEN_CalendarCaller = "INbtnExternalSearch_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnPoliceCheck_Save_Click(sender As Object, e As EventArgs) Handles INbtnPoliceCheck_Save.Click
        LIEN_CalendarCaller = "INbtnPoliceCheck_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnPublishersAffidavit_Save_Click(sender As Object, e As EventArgs) Handles INbtnPublishersAffidavit_Save.Click
        LIEN_CalendarCaller = "INbtnPublishersAffidavit_Click"
        LIENcalDateChooser.BringToFront()
        LIENcalDateChooser.Visible = True
        Exit Sub
    End Sub

    Private Sub INbtnBMVInfo_Clear_Click(sender As Object, e As EventArgs) Handles INbtnBMVInfo_Clear.Click
        LIEN_CalendarCaller = "INbtnBMVInfo_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnBMVInfoReturn_Clear_Click(sender As Object, e As EventArgs) Handles INbtnBMVInfoReturn_Clear.Click
        LIEN_CalendarCaller = "INbtnBMVInfoReturn_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnImpoundNotice_Clear_Click(sender As Object, e As EventArgs) Handles INbtnImpoundNotice_Clear.Click
        LIEN_CalendarCaller = "INbtnImpoundNotice_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnAuctionNotice_Clear_Click(sender As Object, e As EventArgs) Handles INbtnAuctionNotice_Clear.Click
        LIEN_CalendarCaller = "INbtnAuctionNotice_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnAuctionDate_Clear_Click(sender As Object, e As EventArgs) Handles INbtnAuctionDate_Clear.Click
        ' Clearing the auction date also clears the auction notice and the auction ad, in that
        ' order, each with its own SelectCalendarDate call; the auction date itself is done last.
        LIEN_CalendarCaller = "INbtnAuctionNotice_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        LIEN_CalendarCaller = "INbtnAuctionAd_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        LIEN_CalendarCaller = "INbtnAuctionDate_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnAuctionAd_Clear_Click(sender As Object, e As EventArgs) Handles INbtnAuctionAd_Clear.Click
        LIEN_CalendarCaller = "INbtnAuctionAd_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnExternalSearch_Clear_Click(sender As Object, e As EventArgs) Handles INbtnExternalSearch_Clear.Click
        LIEN_CalendarCaller = "INbtnExternalSearch_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnPoliceCheck_Clear_Click(sender As Object, e As EventArgs) Handles INbtnPoliceCheck_Clear.Click
        LIEN_CalendarCaller = "INbtnPoliceCheck_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    Private Sub INbtnPublishersAffidavit_Clear_Click(sender As Object, e As EventArgs) Handles INbtnPublishersAffidavit_Clear.Click
        LIEN_CalendarCaller = "INbtnPublishersAffidavit_Click"
        LIEN_DateSelected = #1/1/1901#
        SelectCalendarDate()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Apply only closes the form; this handler saves nothing itself.
    ''' </summary>
    Private Sub LIENbtnApply_Click(sender As Object, e As EventArgs) Handles LIENbtnApply.Click
        Me.Close()
        Exit Sub

    End Sub

End Class
