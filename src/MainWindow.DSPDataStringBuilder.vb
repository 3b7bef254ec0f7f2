' Builds a readable sentence view of one dispatch and reloads the data behind the MainWindow
' dispatch screen. RefreshDSPDetailsDS refills DS_DSP_Details1 and, when rows arrive, calls
' DSPDataStringBuilder, which turns the *Data label texts into sentences on the display labels.
' LoadDSP refills DS_tbl_DISPATCH1 and the RC data and returns the dispatch row count. The
' defaults-summary link handler shows the DB_Parameters dialog, reloads parameters and settings,
' then rebuilds the queue views and menu state. All three loaders share one retry loop over
' form-level flags (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause): errors
' for which DBException returns True are retried, the user is asked whether to keep waiting after
' five retries, and oConnTowAdmin is closed after every attempt.
Imports System.Data.OleDb
Imports System.Security.AccessControl
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Text
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail
Imports TowAdmin.TowAdminGlobal
Imports System.Threading
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "ScreenDisplay_DSP"
    ''' <summary>
    ''' Turns the *Data label texts of the current dispatch into full sentences on the display
    ''' labels, one section at a time. It reuses a single StringBuilder that is emptied before each
    ''' section. Nothing is built unless the tbl_DISPATCH binding of DS_DSP_Details1 has at least
    ''' one row, but the begin and end markers and LogGSB run either way. It reads whatever the
    ''' *Data labels hold at the moment it is called.
    ''' </summary>
    Private Sub DSPDataStringBuilder()
        AppendSB("Begin Populating Dispatch Details - ISB")
        ' With zero rows, every display label keeps whatever text it had before this call.
        If Me.BindingContext(DS_DSP_Details1, "tbl_DISPATCH").Count > 0 Then
            Dim sbRecordData As New System.Text.StringBuilder
            ' The notes come from ParseNotes, keyed by the call number and the "DSP" screen tag,
            ' rather than from a label.
            DSPlblNotes.Text = ParseNotes(DSPlblCallNumberData.Text, "DSP")
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData.Insert(0, "Call #" & DSPlblCallNumberData.Text)
            DSPlblCallNumber.Text = sbRecordData.ToString
            '===================================================================================================
            'Pickup Location
            '===================================================================================================
            If DSPlblPickupLocationData.Text = "." And DSPlblPickupAddressData.Text = "." Then
                DSPlblPickupInfo.Text = "No Pickup Information on Record"
            Else
                sbRecordData.Remove(0, sbRecordData.Length)
                sbRecordData.Insert(0, "Pickup Information: ")
                sbRecordData.Append(DSPlblPickupLocationData.Text)
                sbRecordData.Append(", ")
                sbRecordData.Append(DSPlblPickupAddressData.Text)
                sbRecordData.Append(", ")
                sbRecordData.Append(DSPlblPickupCityData.Text)
                sbRecordData.Append(", ")
                sbRecordData.Append(DSPlblPickupStateData.Text)
                sbRecordData.Append(" ")
                sbRecordData.Append(DSPlblPickupZipData.Text)
                DSPlblPickupInfo.Text = sbRecordData.ToString
            End If
            '===================================================================================================
            'Drop Location
            '===================================================================================================
            If DSPlblDropLocationData.Text = "." And DSPlblDropAddressData.Text = "." Then
                DSPlblDropInfo.Text = "No Drop Information on Record"
            Else
                sbRecordData.Remove(0, sbRecordData.Length)
                sbRecordData.Insert(0, "Drop Information: ")
                sbRecordData.Append(DSPlblDropLocationData.Text)
                sbRecordData.Append(", ")
                sbRecordData.Append(DSPlblDropAddressData.Text)
                sbRecordData.Append(", ")
                sbRecordData.Append(DSPlblDropCityData.Text)
                sbRecordData.Append(", ")
                sbRecordData.Append(DSPlblDropStateData.Text)
                sbRecordData.Append(" ")
                sbRecordData.Append(DSPlblDropZipData.Text)
                DSPlblDropInfo.Text = sbRecordData.ToString
            End If
            '===================================================================================================
            'Contact Information
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            ' Name and phone are judged separately, and the ", " separator is always appended
            ' between them, so with both missing the label reads "No Contact Name is on Record, No
            ' Contact Phone Number on Record".
            If DSPlblContactNameData.Text = "." Then
                sbRecordData.Insert(0, "No Contact Name is on Record")
            Else
                sbRecordData.Insert(0, "Contact Information: ")
                sbRecordData.Append(DSPlblContactNameData.Text)
            End If
            sbRecordData.Append(", ")
            If DSPlblContactPhoneData.Text = "." Then
                sbRecordData.Append("No Contact Phone Number on Record")
            Else
                sbRecordData.Append(DSPlblContactPhoneData.Text)
            End If
            DSPlblContactInfo.Text = sbRecordData.ToString
            '===================================================================================================
            'Vehicle Information
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            ' The vehicle fields are joined verbatim with no placeholder check, so any placeholder
            ' text in these labels is printed as it stands.
            sbRecordData.Insert(0, "VIN: ")
            sbRecordData.Append(DSPlblVehicleVINData.Text)
            sbRecordData.Append("  License: ")
            sbRecordData.Append(DSPlblVehicleLicNumData.Text)
            sbRecordData.Append("  Year: ")
            sbRecordData.Append(DSPlblVehicleYearData.Text)
            sbRecordData.Append("  Make: ")
            sbRecordData.Append(DSPlblVehicleMakeData.Text)
            sbRecordData.Append("  Model: ")
            sbRecordData.Append(DSPlblVehicleModelData.Text)
            DSPlblVehicleInfo.Text = sbRecordData.ToString
            '===================================================================================================
            'Truck and Driver
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            ' Only the exact text "Unassigned" selects the fallback wording. Truck and driver are
            ' tested independently, so an unassigned truck with a known driver gives "No Truck has
            ' been assigned to this Dispatch,  Driver: " followed by the name.
            If DSPlblTruckNumberData.Text = "Unassigned" Then
                sbRecordData.Insert(0, "No Truck has been assigned to this Dispatch")
            Else
                sbRecordData.Insert(0, "Truck # ")
                sbRecordData.Append(DSPlblTruckNumberData.Text)
            End If
            If DSPlblDriverData.Text = "Unassigned" Then
                sbRecordData.Append(",  No Driver has been assigned to this Dispatch")
            Else
                sbRecordData.Append(",  Driver: ")
                sbRecordData.Append(DSPlblDriverData.Text)
            End If
            DSPlblTruckDriver.Text = sbRecordData.ToString
            '==============================================================================================
            ' Requested Pickup Time: Manage this as a String (not date) so "ASAP" can be displayed
            '==============================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData.Insert(0, "Requested Pickup Time:  ")
            ' This value is read from the first row of DS_DSP_Details1.tbl_DISPATCH, not from a
            ' label, so it reflects the dataset even if the label differs.
            sbRecordData.Append(DS_DSP_Details1.tbl_DISPATCH(0).PICKUP_TIME_REQUESTED.ToString)
            DSPlblTimePickupReq.Text = sbRecordData.ToString
            '===================================================================================================
            'Time Dispatched
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData.Insert(0, "Time Dispatched:  ")
            ' Like with "*1901*" matches that digit run anywhere in the text, so any value
            ' containing it is shown as NONE. The same test is repeated below for the actual
            ' pickup and actual drop times.
            If DSPlblPickupEstData.Text Like "*1901*" Then
                sbRecordData.Append("NONE")
            Else
                sbRecordData.Append(DSPlblPickupEstData.Text)
            End If
            DSPlblTimeDispatched.Text = sbRecordData.ToString
            '===================================================================================================
            'Specific Actual Pickup Time
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData.Insert(0, "Actual Pickup Time:  ")
            If DSPlblPickupActData.Text Like "*1901*" Then
                sbRecordData.Append("NONE")
            Else
                sbRecordData.Append(DSPlblPickupActData.Text)
            End If
            DSPlblTimePickupAct.Text = sbRecordData.ToString
            '===================================================================================================
            'Specific Actual Drop Off Time
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData.Insert(0, "Actual Drop Time:  ")
            If DSPlblDropActData.Text Like "*1901*" Then
                sbRecordData.Append("NONE")
            Else
                sbRecordData.Append(DSPlblDropActData.Text)
            End If
            DSPlblTimeDropAct.Text = sbRecordData.ToString
            sbRecordData.Remove(0, sbRecordData.Length)
            '===================================================================================================
            'Billing Information and PO Number
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            ' Both an empty string and "." count as no billing customer. The PO number is only
            ' reported when a customer exists, and it uses the same two placeholders.
            If DSPlblBillingNameData.Text = "" Or DSPlblBillingNameData.Text = "." Then
                DSPlblBillingInfo.Text = "There is no Billing Customer associated with this invoice"
            Else
                sbRecordData.Insert(0, "The Billing Customer is " & DSPlblBillingNameData.Text)
                If DSPlblPONumberData.Text = "" Or DSPlblPONumberData.Text = "." Then
                    sbRecordData.Append(" and there is no PO Number on record")
                    DSPlblBillingInfo.Text = sbRecordData.ToString()
                Else
                    sbRecordData.Append(" and the PO Number is " & DSPlblPONumberData.Text)
                    DSPlblBillingInfo.Text = sbRecordData.ToString()
                End If
            End If
            '===================================================================================================
            'Warranty Rates
            '===================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            ' Distances are copied as text with " miles" appended; no numeric parsing happens
            ' here.
            sbRecordData.Insert(0, "Total Distance Travelled: ")
            sbRecordData.Append(DSPlblDistTravelledData.Text)
            sbRecordData.Append(" miles;  Total Distance Charged: ")
            sbRecordData.Append(DSPlblDistChargedData.Text)
            sbRecordData.Append(" miles")
            DSPlblDistanceInfo.Text = sbRecordData.ToString
            ' Empty rate text is replaced by "0" and written back into the rate label itself, so
            ' FormatCurrency receives a number. An empty rate therefore shows as zero in the
            ' current culture's currency format. Any other rate text must be convertible to a
            ' number for FormatCurrency to succeed.
            If DSPlblBaseRateData.Text = "" Then DSPlblBaseRateData.Text = 0
            If DSPlblMileageRateData.Text = "" Then DSPlblMileageRateData.Text = 0
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData.Insert(0, "Base Rate is ")
            sbRecordData.Append(FormatCurrency(DSPlblBaseRateData.Text))
            sbRecordData.Append("   Mileage Rate is ")
            sbRecordData.Append(FormatCurrency(DSPlblMileageRateData.Text))
            DSPlblBaseMileage.Text = sbRecordData.ToString

            '=====================================================================================================
            'Current Status
            '=====================================================================================================
            sbRecordData.Remove(0, sbRecordData.Length)
            ' Three spaces follow the status text, so the label text always ends in trailing
            ' blanks.
            sbRecordData.Insert(0, "Current Status: ")
            sbRecordData.Append(DSPlblCurrentStatusData.Text)
            sbRecordData.Append("   ")
            DSPlblCurrentStatus.Text = sbRecordData.ToString
            sbRecordData.Remove(0, sbRecordData.Length)
            sbRecordData = Nothing
        End If
        AppendSB("End ISB")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Refills DS_tbl_DISPATCH1 and the RC data inside the shared lock-retry loop, then returns the
    ''' row count of the tbl_DISPATCH binding. When Loading is set, UpdateDSPView runs first. The
    ''' count is read after the Try, so it is also returned after a failure and error box; the
    ''' caller then gets whatever rows the dataset holds at that point.
    ''' </summary>
    Private Function LoadDSP() As Integer              'Used in InvoiceFileIO, FormScreenDisplay, PopulateTPQueueDS
        'This function Fills the Dispatch Tables on this form based on Invoice Status.
        'Dispatches are controlled on this screen and seperated by status
        If Loading Then
            UpdateDSPView()
        End If
        Try
            ' The dataset is emptied once, before the loop. The flags are reset here so that a
            ' previous call's retry count or failure state does not carry into this one.
            DS_tbl_DISPATCH1.Clear()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass opens the connection if it is closed, fills the data and clears DBLocked
            ' on success. A No answer to the wait prompt or a non-lock error also clears DBLocked,
            ' which ends the loop.
            While DBLocked
                Try
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    ' KeepDBConnectionOpen is True only for the duration of the fill and the RC
                    ' load. The Finally below clears it and closes the connection after every
                    ' attempt, whether it succeeded or not.
                    KeepDBConnectionOpen = True
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                    ' Load_tbl_RC_DATA runs in the same attempt, so a lock error raised there
                    ' repeats the dispatch fill as well.
                    Load_tbl_RC_DATA("")
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether the error is handled as a
                    ' lock. Trace: each locked failure logs "Retry n of 5" and raises
                    ' DBLockedRetry from 0 up to 5; the sixth consecutive locked failure finds it
                    ' at 5 and asks the user. Yes resets the count to 0, so five more silent
                    ' retries follow. No clears DBLocked and DBLockedProceed and sets
                    ' DBLockedFail, which ends the loop without another attempt.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then    'If the above has been exceeded give the option to try more
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            Dim Response As New MsgBoxResult
                            Response = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            Select Case Response
                                Case MsgBoxResult.No      'Stop the process after Return to Guard Screen
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case MsgBoxResult.Yes     'Reset the count and try again in one more moment
                                    AppendSB("Yes")
                                    '-- nothing else to do
                            End Select
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        ' The wait spins until DBLockedPause turns False and then re-arms it to
                        ' True, so each retry needs its own release of that flag before the next
                        ' attempt.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            'Wait until the module level boolean goes back to false 
                            While DBLockedPause
                            End While
                            'once the boolean goes back to false, the loop will process again
                            DBLockedPause = True
                        End If
                    Else
                        ' An error that DBException does not accept is logged with its stack and
                        ' marks the loop as failed. It is then rethrown to the outer Catch, which
                        ' logs it a second time and shows it in an error box.
                        AppendSB(Me.Name.ToString & ": DSPFillQueueListView (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    KeepDBConnectionOpen = False
                    oConnTowAdmin.Close()
                End Try
            End While
            ' After the loop, DBLocked and DBLockedPause return to True and the retry count to 0,
            ' ready for the next loader. DBLockedProceed and DBLockedFail keep this call's
            ' outcome.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' ProcessingPause and SplashPause are held True only while the error box is open and
            ' are lowered as soon as it is dismissed.
            AppendSB(Me.Name.ToString & ": DSPFillQueueListView (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        'This must find the number of Pending Dispatches
        'Return Number of Pending found
        Return Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count
    End Function
    ''' <summary>
    ''' Refills DS_DSP_Details1 with the same lock-retry loop as LoadDSP. If the fill went ahead and
    ''' the tbl_DISPATCH binding has rows, it rebuilds the sentence labels through
    ''' DSPDataStringBuilder. DispatchQueueRefresh is saved, held False for the whole method, and
    ''' restored at the end, including after a caught failure.
    ''' </summary>
    Private Sub RefreshDSPDetailsDS()                     'Used in DSPDataGridIsCurrentChanged and InvoiceFileIO
        'Turn produce grid events off while refreshing the datagrid
        Dim DGVEBypass As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False
        '---------------------------------------------------------------------------------------
        Try
            DS_DSP_Details1.Clear()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    ' Unlike LoadDSP, this attempt sets no KeepDBConnectionOpen flag and loads no
                    ' RC data.
                    DA_DSP_Details.Fill(DS_DSP_Details1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then    'If the above has been exceeded give the option to try more
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            Dim Response As New MsgBoxResult
                            Response = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            Select Case Response
                                Case MsgBoxResult.No      'Stop the process after Return to Guard Screen
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case MsgBoxResult.Yes     'Reset the count and try again in one more moment
                                    AppendSB("Yes")
                                    '-- nothing else to do
                            End Select
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            'Wait until the module level boolean goes back to false 
                            While DBLockedPause
                            End While
                            'once the boolean goes back to false, the loop will process again
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error here is logged and ends the loop but is not rethrown,
                        ' so no error box appears. DBLockedProceed is False afterwards, which
                        ' skips the label rebuild below.
                        AppendSB(Me.Name.ToString & ": RefreshDSPDetailsDS (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": RefreshDSPDetailsDS (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' After a No answer to the wait prompt or a non-lock error, DBLockedProceed is False and
        ' the display labels are not rebuilt.
        If DBLockedProceed Then
            If Me.BindingContext(DS_DSP_Details1, "tbl_DISPATCH").Count > 0 Then
                'Use the string builder ISB to accumulate display text
                DSPDataStringBuilder()
            End If
        End If
        DispatchQueueRefresh = DGVEBypass
        '---------------------------------------------------------------------------------------
    End Sub
#End Region
#Region "DB_Parameters"
    ''' <summary>
    ''' Shows the DB_Parameters dialog modally, then reloads database parameters and default
    ''' settings with the shared lock-retry loop. On success it rebuilds the dispatch views, checks
    ''' database integrity and re-enables the main menus. A busy state is tracked through
    ''' XProcessCount and WorkingBit, and DispatchQueueRefresh is held False while the handler runs.
    ''' </summary>
    Private Sub DSPlnkDefaultsSummary_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DSPlnkDefaultsSummary.LinkClicked
        Dim DGVEBypass As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False
        '-----------------------------------------
        'A lot will go on here so bypass the timer
        TPSubIndex = 1
        ' TimerBypass and TPSubIndex = 1 hold only while ShowDialog blocks; both return to their
        ' idle values as soon as the dialog closes.
        TimerBypass = True
        Dim ShowDBParameters As New DB_Parameters
        ShowDBParameters.ShowDialog(Me)
        TimerBypass = False
        TPSubIndex = 0
        WorkingBit = True
        ' XProcessCount counts overlapping busy operations, and a count at 1 or below after the
        ' increment is forced to exactly 1. Only that first call resets the splash progress to 1
        ' and starts its ClassXProcessing instance. A nested call creates an instance but does not
        ' start it, and adds to the existing progress. From idle, progress goes 1, then 41, 81 and
        ' 91 through the steps below.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If
        Try
            DS_tbl_DB_PARAMETERS1.Clear()
            DS_tbl_DEFAULT_SETTINGS1.Clear()
            SplashProgress += 40
            'This sub procedure opens the Database Parameters form.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Default settings are loaded through Load_tbl_DEFAULT_SETTINGS before the
                    ' connection is opened. Both loads share one attempt, so a lock in either one
                    ' repeats both.
                    Load_tbl_DEFAULT_SETTINGS()
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same retry rule as LoadDSP: five silent retries, then a Yes/No prompt.
                        ' Here only ProcessingPause is raised around the prompt, not SplashPause.
                        If DBLockedRetry >= 5 Then    'If the above has been exceeded give the option to try more
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Response As New MsgBoxResult
                            Response = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            Select Case Response
                                Case MsgBoxResult.No      'Stop the process after Return to Guard Screen
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case MsgBoxResult.Yes     'Reset the count and try again in one more moment
                                    AppendSB("Yes")
                                    '-- nothing else to do
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            'Wait until the module level boolean goes back to false 
                            While DBLockedPause
                            End While
                            'once the boolean goes back to false, the loop will process again
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged, mark the loop as failed and are rethrown to
                        ' the outer Catch, which logs them again and shows the error box.
                        ' DBLockedProceed stays False, so the KillAccess branch below runs.
                        AppendSB(Me.Name.ToString & ": mnuDBParameters (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDBParameters (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            ProcessingPause = False
        Finally
        End Try
        SplashProgress += 40            '= 80
        ' On success, the queue tree and list are refilled and DBIntegrity is run. A failed
        ' integrity check calls KillAccess and leaves the handler at once. A failed load,
        ' including a No answer to the wait prompt, also ends in KillAccess.
        If DBLockedProceed Then
            'Reset Dispatch Label Background colors
            UpdateDSPView()
            DSPFillQueueTreeView()
            DSPFillQueueListView()
            'Test DB Integrity
            DBIntegrity()
            If DBIntegrityOK = False Then
                KillAccess()
                Exit Sub
            End If
            ' The main menus are enabled only after the parameters loaded and the integrity check
            ' passed.
            mnuFile.Enabled = True
            mnuPrint.Enabled = True
            mnuBilling.Enabled = True   'Disabled previously
            mnuFinancial.Enabled = True
            mnuTools.Enabled = True
            ' When Security_Activate is set, the security controls are disabled right after the
            ' menus are enabled, and SecCredVerified is reset to False. The same two disable calls
            ' run once more below, whether or not the load succeeded.
            If Security_Activate Then                    'First time activated?
                SecurityDisable()                        'Disables other existing security controls
                AdvSecurityDisable()                     'Disables advanced security options
                AppendSB("Security Activated")           'Final status line
                AppendSecurity("Security Activated")     'Log
                SecCredVerified = False
            End If
        Else
            KillAccess()
        End If
        SplashProgress += 10
        If Security_Activate Then
            SecurityDisable()
            AdvSecurityDisable()
        End If
        ' The saved DispatchQueueRefresh value is restored before the busy counter is released.
        DispatchQueueRefresh = DGVEBypass
        '-----------------------------------------
        XProcessCount -= 1
        ' Only when the last overlapping operation finishes is WorkingBit cleared and a garbage
        ' collection forced. The counter is clamped at 0, so it does not stay negative.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
    End Sub
#End Region
End Class
