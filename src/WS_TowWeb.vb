' Handles one cloud auction request, chosen by the shared TowWebType value: posting an impound as
' a new auction, changing an existing auction, removing one, or a sync request that only shows a
' notice. The Load handler reads the integration settings row first. Only when that row has
' auction integration switched on does it load the impound or auction history rows the chosen
' action needs, then call UploadToWeb, UpdateExisting or the remote removal. The Load_ and Save_
' routines share OleDbConnection1 and the shared DBLocked* flags, retrying while the database
' reports a lock and asking the user after five tries. Load, UploadToWeb and UpdateExisting each
' bump the shared XProcessCount, and only the outermost one starts the wait window. Inputs arrive
' through shared globals such as SQLTowWebInvoice, SQLTowWebAuctionID, TowWebField and
' TowWebNewValue, which the caller sets before showing the form.
Imports TowAdmin.TowAdminGlobal

Public Partial Class WS_TowWeb
    ''' <summary>
    ''' Runs the whole request during load. CauseClose decides the ending: one-shot actions close
    ''' the form themselves, and the form stays open showing the auction ID only for EDIT with a
    ''' history row found, an unmatched TowWebType, or a settings row whose auction flag is off.
    ''' </summary>
    Private Sub WS_TowWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim CauseClose As Boolean
        ' Raised so cboField_TextChanged ignores control changes while the form is being set up;
        ' it is lowered again just before the close-or-stay decision.
        SubFormLoading = True
        WorkingBit = True
        ' Nesting counter shared with UploadToWeb and UpdateExisting. The first entrant sees 1 and
        ' starts the wait window with progress 1 of 100. A nested call sees 2, builds its own
        ' ClassXProcessing but never starts it.
        XProcessCount += 1
        Dim MyWaitWindow As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Clamps the counter in case an earlier unbalanced decrement left it below zero, so
            ' this entrant still counts as the outermost.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyWaitWindow.Start()
        End If

        CauseClose = False

        ' Must run before any Load_ or Save_ call, because every one of them opens
        ' OleDbConnection1 with this string.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        ' An empty clause reads every settings row; only row 0 is consulted below and again in
        ' UploadToWeb.
        Load_tbl_WS_TOWWEB("")
        ' No settings row at all means integration was never configured, so the user is told and
        ' the form closes. A row that exists with the active flag off skips every action without a
        ' message.
        If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
            If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE Then
                ' TowWebType is compared case-sensitively; a value other than these five performs
                ' nothing and leaves the form open.
                Select Case TowWebType
                    Case "NEW"
                        AppendSB("Upload New Auction")
                        CauseClose = True
                        ' Doubling apostrophes keeps the invoice number inside one SQL string
                        ' literal; for example 12'A becomes '12''A'. The leading space is needed
                        ' because the Load_ routines append the clause straight after the table
                        ' name.
                        Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(SQLTowWebInvoice, "'", "''") & "'")
                        If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
                            ' UploadToWeb reads row 0 of DS_tbl_IMPOUNDS1 without checking, so
                            ' this count test is its precondition.
                            UploadToWeb()
                        Else
                            ' ProcessingPause is raised for the duration of every modal message in
                            ' this form and lowered right after; keep that pairing when adding
                            ' dialogs.
                            ProcessingPause = True
                            MsgBox("The Tow Administrator could not find invoice # " & SQLTowWebInvoice, , "Upload to the cloud")
                            ProcessingPause = False
                        End If
                    ' No remote call is made for EDIT here; the form is simply kept open when the
                    ' history row exists and closed when it does not.
                    Case "EDIT"
                        AppendSB("Modify Existing Auction")
                        Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_AUCTION_ID = '" & Replace(SQLTowWebAuctionID, "'", "''") & "'")
                        If Not Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                            CauseClose = True
                        End If
                    Case "UPDATE"
                        AppendSB("Edit Existing Auction")
                        CauseClose = True
                        ' UpdateExisting indexes row 0 of the history table, which is why it is
                        ' only called after this load finds at least one row.
                        Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_AUCTION_ID = '" & Replace(SQLTowWebAuctionID, "'", "''") & "'")
                        If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                            ' TowWebNewValue must parse as a date for anything to be sent,
                            ' whatever field TowWebField names.
                            UpdateExisting(SQLTowWebAuctionID, TowWebField, TowWebNewValue)
                        End If
                    Case "SYNC"
                        AppendSB("Sync with the cloud")
                        CauseClose = True
                        ' Sync currently only shows a notice, so nothing is loaded or saved for
                        ' it.
                        SyncWithTowWeb()
                    Case "REMOVE"
                        AppendSB("Remove Existing Auction")
                        CauseClose = True
                        Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_AUCTION_ID = '" & Replace(SQLTowWebAuctionID, "'", "''") & "'")
                        If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                            ' Sets the shared field and value to the status column and 0, so code
                            ' reading these globals after the form closes sees the change that was
                            ' requested.
                            TowWebField = "TW_AUCTION_STATUS"
                            TowWebNewValue = "0"
                            Dim TowWebs As New TowAdminGlobal_NoObfuscate.AzureServices
                            ' The local status is changed to 0 only when the remote removal
                            ' returns True; on False the history row is left as it was, with no
                            ' message.
                            If TowWebs.Auction_RemoveVehicle_Legacy(SQLTowWebAuctionID) Then
                                ' CInt("0") gives 0, the value stored in the status column.
                                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_STATUS = CInt(TowWebNewValue)
                                Save_tbl_WS_AUCTION_HISTORY()
                            End If
                        End If
                End Select
            End If
        Else
            CauseClose = True
            ProcessingPause = True
            MsgBox("Cloud Auction Integration is not enabled. You can enable Cloud Auction Integration from the Configuration Manager.", vbOKOnly, "Cloud Auction Integration Not Enabled")
            ProcessingPause = False
        End If
        If Security_Activate Then
        End If
        LogGSB()
        ' Mirrors the increment at the top; only the outermost caller, bringing the count to 0,
        ' clears WorkingBit and drops the wait window reference before forcing a collection.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyWaitWindow = Nothing
            GC.Collect()
        End If
        ' Lowered before Close so a close triggered here is not treated as still loading.
        SubFormLoading = False
        If CauseClose Then
            Me.Close()
        Else
            ' Shows the auction ID only when the form stays open, which for the matched actions
            ' means EDIT with a history row found.
            lblAuctionID.Text = SQLTowWebAuctionID
        End If
    End Sub
    ''' <summary>
    ''' Posts the impound in row 0 of DS_tbl_IMPOUNDS1 as an auction. It checks connectivity,
    ''' validates the vehicle fields and looks up any existing auction ID for the invoice. It then
    ''' sends the data and, on a positive reply, records a local history row. Errors are reported to
    ''' the user here and never propagate to Load.
    ''' </summary>
    Private Sub UploadToWeb()
        Dim ConnectionBit As Boolean
        WorkingBit = True
        XProcessCount += 1
        ' Same nesting counter as Load; when called from Load the count becomes 2, so this wait
        ' window is created but not started.
        Dim MyWaitWindow As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyWaitWindow.Start()
        End If
        Dim TowWebs As New TowAdminGlobal_NoObfuscate.AzureServices
        Dim UserNewID As String
        ' Stays False unless the portal probe returns a non-empty string; an exception during the
        ' probe also leaves it False.
        ConnectionBit = False
        Try
            AppendSB("Verifying Internet Connection...")
            ' Progress moves from 1 to 21 when this is the outermost call.
            SplashProgress += 20
            ' Any non-empty reply counts as a working connection; the content itself is not
            ' inspected.
            Dim TestAuction As String = TowWebs.GetPortal
            If TestAuction = "" Then
                ConnectionBit = False
            Else
                ConnectionBit = True
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SelectCalendarDate (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ConnectionBit = False
        End Try
        Try
            If ConnectionBit Then
                AppendSB("Internet Connection Verified")
                ' ValidBit collects every failed check so the user sees all missing fields in one
                ' message rather than one at a time.
                Dim ValidBit As Boolean = True
                Dim WorkVIN As String = ""
                Dim WorkVIN5 As String = ""
                Dim WorkMake As String = ""
                Dim WorkModel As String = ""
                Dim WorkYear As String = ""
                ' An auction date earlier than the current time fails validation and shows its own
                ' dialog immediately; this reason is not added to the CheckData summary shown
                ' later.
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE < Now Then
                    ValidBit = False
                    ProcessingPause = True
                    MsgBox("The auction date for invoice " & SQLTowWebInvoice & " is either not set or has already passed. Please set the auction date and try uploading again.", , "Invalid Auction Date")
                    ProcessingPause = False
                End If
                ' A value of "." is treated throughout as a field that was never filled in.
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString = "." Then
                    ValidBit = False
                Else
                    WorkVIN = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString
                    ' Keeps the last five characters: Remove deletes everything before them. For
                    ' the 17-character VIN ABCDEFGHJK1234567, Remove(0, 12) leaves 34567. A VIN of
                    ' five characters or fewer is used whole.
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.Length > 5 Then
                        WorkVIN5 = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.Remove(0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.Length - 5).ToString
                    Else
                        WorkVIN5 = WorkVIN
                    End If
                End If
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString = "." Then
                    ValidBit = False
                Else
                    WorkMake = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString
                End If
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString = "." Then
                    ValidBit = False
                Else
                    WorkModel = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString
                End If
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString = "." Then
                    ValidBit = False
                Else
                    WorkYear = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString
                End If
                ' The heading is always present, but the text is shown only when ValidBit ends up
                ' False.
                Dim CheckData As New System.Text.StringBuilder
                CheckData.Insert(0, "Validation failed, reason(s):")
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString = "." Then
                    ' UNKNOWN is substituted, but ValidBit is already False from the earlier VIN
                    ' check, so this value is never sent.
                    WorkVIN = "UNKNOWN"
                    CheckData.Append(" VIN is required;")
                Else
                    ' VINs longer than 17 characters fail; shorter ones are accepted unchanged.
                    If WorkVIN.Length > 17 Then
                        ValidBit = False
                        CheckData.Append(" VIN is too long;")
                    End If
                End If
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString = "." Then
                    ValidBit = False
                    CheckData.Append(" Vehicle Make is required;")
                End If
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString = "." Then
                    ValidBit = False
                    CheckData.Append(" Vehicle Model is required;")
                End If
                ' Only length is checked: 2019 and 19 pass, 20190 fails, and non-digit text of
                ' four characters or fewer passes.
                If WorkYear.Length > 4 Then
                    ValidBit = False
                    CheckData.Append(" Year is invalid (use four or two digit year);")
                End If
                If ValidBit Then
                    AppendSB("Transmit Auction Data...")
                    ' The license number is sent as the tag argument.
                    Dim TestTag As String = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER
                    Dim TestDate As Date = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE
                    ' The settings row is checked again; if it is missing or inactive nothing is
                    ' sent and no message is shown.
                    If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                        If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE Then
                            ' The history lookup uses the shared IMPSQLCriteria as the invoice
                            ' number rather than SQLTowWebInvoice, so both must refer to the same
                            ' invoice.
                            Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
                            If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                ' An existing auction ID is passed as the last argument; it is an
                                ' empty string when the invoice has no history row.
                                UserNewID = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
                            Else
                                UserNewID = ""
                            End If

                            ' The auction date is split into separate strings from
                            ' Integer.ToString, so there are no leading zeros: month 3 and minute
                            ' 7 are sent as 3 and 7. The reply replaces UserNewID.
                            UserNewID = TowWebs.Auction_AddVehicle_Legacy(WorkMake, WorkModel, TestTag, "", WorkVIN, WorkYear, TestDate.Year.ToString, TestDate.Month.ToString, TestDate.Day.ToString, TestDate.Hour.ToString, TestDate.Minute.ToString, UserNewID)

                            ' Each Case lists a string and a number, so a reply such as 00 also
                            ' matches 0 through numeric comparison. A non-numeric reply raises a
                            ' conversion error when compared with the number 0, and the outer
                            ' Catch reports it.
                            Select Case UserNewID
                                Case "0", 0
                                    AppendSB(Me.Name.ToString & ": UploadToWeb (0)")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("The cloud integration web service was unable to execute. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                    ProcessingPause = False
                                Case "-1", -1
                                    AppendSB(Me.Name.ToString & ": UploadToWeb (-1)")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("The cloud integration web service was unable to validate the information submitted. Please verify the Auction Date, Vehicle VIN, Make, Model and Year.", , "Post Auction to the Cloud")
                                    ProcessingPause = False
                                Case "-2", -2
                                    AppendSB(Me.Name.ToString & ": UploadToWeb (-2)")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("The cloud integration web service was unable to validate your credentials. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                    ProcessingPause = False
                                Case "-3", -3
                                    AppendSB(Me.Name.ToString & ": UploadToWeb (-3)")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("The cloud integration web service was unable to update the database. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                    ProcessingPause = False
                                Case "-4", -4
                                    AppendSB(Me.Name.ToString & ": UploadToWeb (-4)")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("The cloud integration web service executed, but was unable to verify the update. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                    ProcessingPause = False
                                ' A positive numeric reply is the new auction ID. Codes 0 to -4
                                ' each get their own message, and other values such as -9 fall to
                                ' Case Else.
                                Case Is > 0
                                    Try
                                        AppendSB("Upload Successful, Updating Local Database...")
                                        ' A history row is added only when none existed for the
                                        ' invoice; an existing row keeps its old auction date and
                                        ' vehicle fields locally.
                                        If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count <= 0 Then
                                            ' Arguments follow the typed table's column order:
                                            ' auction date, auction ID, VIN, invoice, make, model,
                                            ' status 1, upload time, last five VIN characters,
                                            ' year and ".".
                                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Addtbl_WS_AUCTION_HISTORYRow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE, UserNewID, WorkVIN, SQLTowWebInvoice, WorkMake, WorkModel, 1, Now, WorkVIN5, WorkYear, ".")
                                            Save_tbl_WS_AUCTION_HISTORY()
                                        End If
                                        ' Publishes the new ID to the shared global so code
                                        ' running after this routine can use it.
                                        SQLTowWebAuctionID = UserNewID
                                    Catch ex As Exception
                                        AppendSB(Me.Name.ToString & ": UploadToWeb (2)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        ProcessingPause = True
                                        SplashPause = True
                                        ' The remote post has already succeeded at this point, so
                                        ' the message tells the user only the local record may be
                                        ' missing.
                                        MsgBox("Upload was successful, but an error has been detected and the upload history may not have been recorded: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                                        SplashPause = False
                                        ProcessingPause = False
                                    End Try
                                Case Else
                                    AppendSB(Me.Name.ToString & ": UploadToWeb (3)")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("An unexpected error occured while processing your request. Please contact TALVETIA if this problem persists.", , "Post Auction to the Cloud")
                                    ProcessingPause = False
                            End Select
                        End If
                    End If
                Else
                    ProcessingPause = True
                    MsgBox(CheckData.ToString)
                    ProcessingPause = False
                End If
            Else
                ProcessingPause = True
                MsgBox("The Tow Administrator was unable to connect to the server and upload this auction the cloud. Please go to the Resources tab try again later.", , "Post Auction to the Cloud")
                ' Connection failure ends the attempt without retrying; the user must start the
                ' upload again.
                ConnectionBit = False
                ProcessingPause = False
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UploadToWeb (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Written whatever the outcome, including validation failures and caught errors.
        AppendSB("Upload New Auction Transaction Complete")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyWaitWindow = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Changes an existing auction. MyNewValue must parse as a DateTime, or nothing is sent. The
    ''' remote call carries only the auction ID and the date parts, while MyAuctionField chooses
    ''' which column of history row 0 is updated locally on success. The caller must have loaded
    ''' that row first.
    ''' </summary>
    Private Sub UpdateExisting(ByVal MyAuctionID As String, ByVal MyAuctionField As String, ByVal MyNewValue As String)
        Dim ConnectionBit As Boolean
        WorkingBit = True
        XProcessCount += 1
        ' Same nesting scheme as Load; called from Load the counter reaches 2 and this wait window
        ' is not started.
        Dim MyWaitWindow As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyWaitWindow.Start()
        End If
        Dim TowWebs As New TowAdminGlobal_NoObfuscate.AzureServices
        ' Stays False unless the portal probe returns a non-empty string; an exception also leaves
        ' it False.
        ConnectionBit = False
        Try
            AppendSB("Verifying Internet Connection...")
            SplashProgress += 20
            Dim TestAuction As String = TowWebs.GetPortal
            If TestAuction = "" Then
                ConnectionBit = False
            Else
                ConnectionBit = True
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateExisting (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ConnectionBit = False
        End Try
        Try
            If ConnectionBit Then
                AppendSB("Internet Connection Verified")
                AppendSB("Submitting Request to the Cloud...")

                ' Assigning Nothing to a DateTime gives its minimum value; TryParse overwrites it
                ' on success.
                Dim tmpNewDate As DateTime = Nothing

                ' Parsing follows the current culture, so the same text can give a different date,
                ' or fail, on another machine.
                If DateTime.TryParse(MyNewValue, tmpNewDate) Then
                    ' The reply overwrites MyAuctionID, so the original ID is not available after
                    ' this call.
                    MyAuctionID = TowWebs.Auction_UpdateAuctionId_Legacy(MyAuctionID, tmpNewDate.Year.ToString, tmpNewDate.Month.ToString, tmpNewDate.Day.ToString, tmpNewDate.Hour.ToString, tmpNewDate.Minute.ToString)

                    ' Codes 0 to -7 each map to a message. Any other numeric reply, including
                    ' positive IDs and unlisted negatives, counts as success. A non-numeric reply
                    ' raises a conversion error when compared with 0, and the outer Catch reports
                    ' it.
                    Select Case MyAuctionID
                        Case "0", 0
                            AppendSB(Me.Name.ToString & ": UpdateExisting (0)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service was unable to execute. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case "-1", -1
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-1)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service was unable to validate the information submitted. Please verify the vehicle VIN, Make, Model and Year.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case "-2", -2
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-2)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service was unable to validate your credentials. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case "-3", -3
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-3)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service was unable to update the database. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case "-4", -4
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-4)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service executed, but was unable to verify the update. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case "-5", -5
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-5)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service was unable to update the database. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case "-6", -6
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-6)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service could not find the auction you are trying to update. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False

                        Case "-7", -7
                            AppendSB(Me.Name.ToString & ": UpdateExisting (-7)")
                            LogGSB()
                            ProcessingPause = True
                            MsgBox("The cloud integration web service could not identify the information you were trying to update. Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                            ProcessingPause = False
                        Case Else
                            Try
                                AppendSB("Auction in the Cloud Updated, Updating Local Database...")
                                ' The value written is read from the shared TowWebNewValue, not
                                ' from MyNewValue; Load passes that same global as MyNewValue, so
                                ' for UPDATE the two are equal. For example, TW_AUCTION_STATUS
                                ' with 1 stores CInt("1") = 1.
                                Select Case MyAuctionField
                                    Case "TW_AUCTION_AUCTION_DATE"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_DATE = CDate(TowWebNewValue)
                                    Case "TW_AUCTION_STATUS"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_STATUS = CInt(TowWebNewValue)
                                    Case "TW_AUCTION_FULL_VIN"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_FULL_VIN = TowWebNewValue
                                    Case "TW_AUCTION_VIN_5"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_VIN5 = TowWebNewValue
                                    Case "TW_AUCTION_MAKE"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_MAKE = TowWebNewValue
                                    Case "TW_AUCTION_MODEL"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_MODEL = TowWebNewValue
                                    Case "TW_AUCTION_YEAR"
                                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_YEAR = TowWebNewValue
                                    Case Else
                                        ' ConnectionBit is reused as a flag: an unknown field name
                                        ' skips the save and tells the user to synchronise
                                        ' instead.
                                        ConnectionBit = False
                                End Select
                                If ConnectionBit Then
                                    ' Only this branch persists the local change; the success
                                    ' message follows the save.
                                    Save_tbl_WS_AUCTION_HISTORY()
                                    ProcessingPause = True
                                    MsgBox("The cloud update was successful!", , "Update Cloud Auction")
                                    ProcessingPause = False
                                Else
                                    ProcessingPause = True
                                    MsgBox("The update was successful in the cloud, but there was a problem updating the local history records. It is recommended that you perform a synchronization with the cloud.", , "Update Cloud Auction")
                                    ProcessingPause = False
                                End If
                            Catch ex As Exception
                                AppendSB(Me.Name.ToString & ": UpdateExisting (2)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ProcessingPause = True
                                SplashPause = True
                                ' Reached when the local assignment or its conversion throws, for
                                ' example CDate or CInt on text that does not fit the column.
                                MsgBox("The update was successful in the cloud, but there was a problem updating the local history records. It is recommended that you perform a synchronization with the cloud.", , "Update Cloud Auction")
                                SplashPause = False
                                ProcessingPause = False
                            End Try
                    End Select
                Else
                    ' A value that does not parse as a date stops the request before any remote
                    ' call; the attempted text is logged and shown.
                    AppendSB(Me.Name.ToString & ": UpdateExisting (NoDate)")
                    AppendSB("Value Attempted: " & MyNewValue)
                    LogGSB()
                    ProcessingPause = True
                    MsgBox("The date could not be determined:" & MyNewValue & ". Please contact TALVETIA if this problem persists.", , "Update Cloud Auction")
                    ProcessingPause = False
                End If

            Else
                ProcessingPause = True
                ' Connection failure ends the attempt without retrying.
                MsgBox("The Tow Administrator was unable to communicate with the cloud.", , "Update Cloud Auction")
                ConnectionBit = False
                ProcessingPause = False
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateExisting (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Written whatever the outcome, including parse failures and caught errors.
        AppendSB("Update Cloud Transaction Complete")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyWaitWindow = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Sync is reduced to a notice; it reads no data, changes nothing, and does not touch the
    ''' nesting counter.
    ''' </summary>
    Private Sub SyncWithTowWeb()
        ProcessingPause = True
        MsgBox("This feature has been temporarily disabled, please contact TALVETIA for details.", vbOKOnly, "Sync with the cloud")
        ProcessingPause = False
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Used when the form stays open, for EDIT or when no action ran.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS1 using the lock-retry pattern shared by every Load_ and Save_ routine
    ''' here. An attempt that fails with a lock reported by DBException waits and is repeated. Other
    ''' errors end the loop and are shown by the outer Catch. A caller whose fill failed sees an
    ''' empty dataset, because it is cleared before each attempt.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(ByVal WhereClause As String)
        Try
            ' Resets the shared flags. DBLocked keeps the loop running, DBLockedProceed goes False
            ' when the user gives up or a non-lock error occurs, and DBLockedFail records that the
            ' load failed.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The clause is appended directly, so it must be empty or begin with a space,
                    ' as in " WHERE ...".
                    OleDbSelectCommand3.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & WhereClause
                    ' Clearing first keeps rows from an earlier call, or from a failed attempt,
                    ' out of the result.
                    DS_tbl_IMPOUNDS1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five lock retries the user is asked. Yes resets the count for five
                        ' more tries, and No stops the loop with DBLockedFail set and the dataset
                        ' empty.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            ' The count is shown before it is incremented, so the first failure
                            ' reads Retry 1 of 5.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The wait ends only once DBLockedPause turns False; it is then set
                            ' back to True so the next retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock errors are rethrown to the outer Catch, which logs and shows
                        ' them, so this routine never throws to its caller.
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every attempt, successful or not, so the next
                    ' attempt or routine reopens it.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Returns the shared flags to their starting values for the next routine that uses
            ' them.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills the integration settings dataset with the same lock-retry pattern; Load reads its row
    ''' 0 to decide whether any action runs. After a failed or abandoned fill the dataset is empty,
    ''' which Load treats as integration not configured.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The clause is appended directly; Load passes an empty string so every
                    ' settings row is read.
                    OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_WS_TOWWEB() & " FROM tbl_WS_TOWWEB" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_WS_TOWWEB1.Clear()
                    DA_tbl_WS_TOWWEB.Fill(DS_tbl_WS_TOWWEB1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Only lock errors are retried; anything else is rethrown below and reported
                    ' by the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Skipped once the user answers No, so the loop ends on the next check of
                        ' DBLocked.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags for the next routine.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_WS_AUCTION_HISTORY1 with an explicit column list, using the same lock-retry
    ''' pattern. It also normalises a null inventory ID on the first row, saving it immediately.
    ''' </summary>
    Private Sub Load_tbl_WS_AUCTION_HISTORY(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The clause is appended after the table name, so callers begin it with a
                    ' space.
                    OleDbSelectCommand2.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID FROM tbl_WS_AUCTION_HISTORY" & WhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_WS_AUCTION_HISTORY1.Clear()
                    DA_tbl_WS_AUCTION_HISTORY.Fill(DS_tbl_WS_AUCTION_HISTORY1)

                    If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                        ' Reading a null column through a typed-row property throws, so a null
                        ' inventory ID on the first row is replaced with an empty string and saved
                        ' at once. Only row 0 is normalised.
                        If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).IsNull("WS_AUCTION_HISTORY_INVENTORY_ID") Then
                            DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID = ""
                            ' Save_tbl_WS_AUCTION_HISTORY runs its own retry loop on the same
                            ' shared flags and resets them on exit; the next statements set
                            ' DBLocked False, so this loop still ends.
                            Save_tbl_WS_AUCTION_HISTORY()
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Skipped once the user answers No, so the loop ends on the next check of
                        ' DBLocked.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Load AuctionHistory (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags for the next routine.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load AuctionHistory (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_DB_PARAMETERS1 with the same lock-retry pattern. WhereClause is not applied;
    ''' the adapter's configured select command runs as it is.
    ''' </summary>
    Private Sub Load_tbl_DB_PARAMETERS(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_DB_PARAMETERS1.Clear()
                    DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Only lock errors are retried; others are rethrown and reported by the outer
                    ' Catch.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags for the next routine.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes pending impound changes back with the same lock-retry pattern. Only changed rows are
    ''' sent; when there are none, the database is not touched.
    ''' </summary>
    Private Sub Save_tbl_IMPOUNDS()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Pushes any edit still held by bound controls into the dataset, so GetChanges
                    ' below includes it.
                    Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim MyTable As New DS_tbl_IMPOUNDS
                    ' GetChanges returns Nothing when no row was added, changed or deleted, which
                    ' skips the write entirely.
                    MyTable = CType(DS_tbl_IMPOUNDS1.GetChanges, DS_tbl_IMPOUNDS)
                    If MyTable IsNot Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Update writes the changed rows; Merge then brings values set during
                            ' the update back into the bound dataset, and AcceptChanges marks
                            ' every row unchanged so it is not sent again.
                            DA_tbl_IMPOUNDS.Update(MyTable)
                            DS_tbl_IMPOUNDS1.Merge(MyTable)
                            DS_tbl_IMPOUNDS1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Impound (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrown so the outer handler can decide between a lock retry and a
                            ' reported failure.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors from the write are retried like a fill; after five the user
                    ' chooses whether to keep waiting.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save Impound (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags for the next routine.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Impound (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Writes pending auction history changes with the same lock-retry pattern. It is called after
    ''' the removal status change, after a new history row, after a local field update, and while
    ''' normalising a null inventory ID. No EndCurrentEdit is needed because these changes are made
    ''' directly on typed rows, not through bound controls.
    ''' </summary>
    Private Sub Save_tbl_WS_AUCTION_HISTORY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    Dim MyTable As New DS_tbl_WS_AUCTION_HISTORY
                    ' GetChanges returns Nothing when nothing changed, which skips the database
                    ' write.
                    MyTable = CType(DS_tbl_WS_AUCTION_HISTORY1.GetChanges, DS_tbl_WS_AUCTION_HISTORY)
                    If MyTable IsNot Nothing Then
                        Try
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' Update writes the changed rows; Merge returns values set during the
                            ' update to the bound dataset, and AcceptChanges marks every row
                            ' unchanged so it is not written twice.
                            DA_tbl_WS_AUCTION_HISTORY.Update(MyTable)
                            DS_tbl_WS_AUCTION_HISTORY1.Merge(MyTable)
                            DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save AuctionHistory (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrown so the outer handler can decide between a lock retry and a
                            ' reported failure.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors from the write are retried; after five the user chooses whether
                    ' to keep waiting.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save AuctionHistory (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags; a Load_ routine that called this save sets DBLocked False
            ' again afterwards.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save AuctionHistory (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Shows the editor that matches the chosen field. DATE shows the date picker, STATUS the
    ''' status list, and VIN, MAKE, MODEL or YEAR the text box. Any other text leaves all of them
    ''' hidden. Changes are ignored while SubFormLoading is set.
    ''' </summary>
    Private Sub cboField_TextChanged(sender As Object, e As EventArgs) Handles cboField.TextChanged
        If SubFormLoading = False Then
            ' Everything is hidden first, so switching fields never leaves two editors visible at
            ' once.
            lblValue.Visible = False
            dtpValue.Visible = False
            cboStatus.Visible = False
            txtValue.Visible = False
            Select Case cboField.Text
                Case "DATE"
                    lblValue.Visible = True
                    dtpValue.Visible = True
                Case "STATUS"
                    lblValue.Visible = True
                    cboStatus.Visible = True
                Case "VIN"
                    lblValue.Visible = True
                    txtValue.Visible = True
                Case "MAKE"
                    lblValue.Visible = True
                    txtValue.Visible = True
                Case "MODEL"
                    lblValue.Visible = True
                    txtValue.Visible = True
                Case "YEAR"
                    lblValue.Visible = True
                    txtValue.Visible = True
            End Select
        End If
    End Sub
End Class
