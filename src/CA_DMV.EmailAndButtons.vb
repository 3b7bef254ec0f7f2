Partial Public Class CA_DMV
    Inherits Form

#Region "New Screen Controls"

    ''' <summary>
    ''' Emails the checked impound rows as a text list and, once the send succeeds or the user
    ''' chooses to only clear, saves them to tbl_DLSDATA and updates their lien fee. When nothing is
    ''' checked, it only sets the progress to 75 and returns without prompting.
    ''' </summary>
    Private Sub EmailInvoices()
        AppendSB("Email and/or Clear Checked Vehicles...")
        Dim bolProcessing As Boolean = True

        If bolProcessing Then
            ' The checked count sets the progress range. With 3 checked rows the maximum is 5,
            ' progress starts at 1 and reaches 4 after the loop, which leaves room for the steps
            ' after sending.
            Dim iCount As Integer = NEWlvwImpoundList.CheckedItems().Count
            If iCount > 0 Then
                bolProcessing = True
                SplashProgressMax = iCount + 2
                SplashProgress = 1
            Else
                bolProcessing = False
                SplashProgress = 75
            End If
        End If

        If bolProcessing Then
            Dim sbList As New System.Text.StringBuilder()
            ' The header names 17 fields, and each row below appends exactly 17 values: the
            ' company name and then sub-items 1 through 16, in the same order. Adding or moving a
            ' column means changing both places.
            sbList.Insert(0, "COMPANY NAME, IMPOUND DATE, INVOICE NUMBER, LICENSE NUMBER, MAKE, MODEL, VIN, VEHICLE YEAR, LICENSE STATE, LICENSE YEAR, BODY, EIN, STORAGE RATE, TOW CHARGE, PRIVATE, AGENCY NAME, VEHICLE VALUE;  ")
            sbList.Append(vbCrLf)
            sbList.Append(vbCrLf)

            ' Clearing the dataset first means that, when SaveDLSDataDS runs, its table holds only
            ' the rows added in this pass.
            DS_DLSData1.Clear()

            Dim iCount As Integer = 0
            Dim iMax As Integer = NEWlvwImpoundList.CheckedItems().Count
            Do While iCount < iMax
                ' Each checked row becomes a new tbl_DLSDATA row filled from sub-items 2 to 7. The
                ' remaining arguments are fixed literals, not data from the list row.
                DS_DLSData1.tbl_DLSDATA.Addtbl_DLSDATARow("\",
                                                              NEWlvwImpoundList.CheckedItems(iCount).SubItems(2).Text,
                                                              NEWlvwImpoundList.CheckedItems(iCount).SubItems(3).Text,
                                                              NEWlvwImpoundList.CheckedItems(iCount).SubItems(4).Text,
                                                              NEWlvwImpoundList.CheckedItems(iCount).SubItems(5).Text,
                                                              0,
                                                              99,
                                                              NEWlvwImpoundList.CheckedItems(iCount).SubItems(6).Text,
                                                              NEWlvwImpoundList.CheckedItems(iCount).SubItems(7).Text,
                                                              #1/1/1901#,
                                                              #1/1/1901#,
                                                              #1/1/1901#,
                                                              ".",
                                                              ".")
                ' Fields are separated by a comma and two spaces, and each record ends with a
                ' semicolon and a blank line, matching the header line.
                sbList.Append(CompanyName1)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(1).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(2).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(3).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(4).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(5).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(6).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(7).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(8).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(9).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(10).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(11).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(12).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(13).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(14).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(15).Text)
                sbList.Append(",  ")
                sbList.Append(NEWlvwImpoundList.CheckedItems(iCount).SubItems(16).Text)
                sbList.Append(";  ")
                sbList.Append(vbCrLf)
                sbList.Append(vbCrLf)

                ' The size check runs after the row has been appended, so the row that crosses
                ' 3500 characters is still included. Setting iMax to iCount + 1 ends the loop
                ' there. For example, if the seventh row (iCount 6) crosses the limit, iMax
                ' becomes 7 and rows 0 to 6 go out in this message.
                If sbList.Length > 3500 Then
                    iMax = iCount + 1
                    ' ProcessingPause is raised before each modal box in this file and lowered
                    ' after it.
                    ProcessingPause = True
                    MsgBox("Your email list is approaching the maximum size limit for submitting data through the email service. Processed messages will now be submitted, additional data may be sent in another transaction.", MsgBoxStyle.OkOnly, "Nearing Maximum Email Size")
                    ProcessingPause = False
                End If

                SplashProgress += 1
                iCount += 1
            Loop

            ' A True result comes back either from a confirmed send or from the user cancelling
            ' the address prompt. In both cases the rows are saved and fee updates run. ABORT or a
            ' failed send leaves the dataset unsaved.
            If SendMessage(sbList.ToString) Then
                SaveDLSDataDS()
                iCount = 0
                ' This loop reuses iMax, so after a size cut-off only the rows that were actually
                ' in the message have their lien fee updated.
                Do Until iCount = iMax
                    UpdateLienFee(NEWlvwImpoundList.CheckedItems(iCount).SubItems(2).Text, 70, 1, False)
                    iCount += 1
                Loop
                Load_UnSubmitted()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks the user for a recipient, checks connectivity, and sends parEmailBody. It returns True
    ''' for a reply code of 1 or for a cancelled prompt (treated as clear only), and False for ABORT
    ''' or any failure.
    ''' </summary>
    Private Function SendMessage(ByVal parEmailBody As String) As Boolean
        WorkingBit = True
        '---------------------
        XProcessCount += 1
        Dim xp As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xp.Start()
        End If
        '---------------------
        Dim bolResult As Boolean
        ProcessingPause = True
        Dim sbTo As String = InputBox("Please enter the email address you wish to send the list to, OR" & vbCrLf &
                                      "Click the Cancel button to simply clear out the invoices." & vbCrLf &
                                      vbCrLf &
                                      "(Type ABORT to stop this tranaction completely)",
                                "Send Email / Clear Invoices from List")
        ProcessingPause = False

        ' InputBox returns an empty string when Cancel is pressed. That is recorded as CLEAR,
        ' which skips the network steps here and is turned into a True result near the end.
        If sbTo = "" Then
            bolResult = False
            sbTo = "CLEAR"
        ElseIf sbTo = "ABORT" Then
            bolResult = False
        Else
            bolResult = True
        End If

        ' A failed first attempt is retried once with a new object. Only a second exception asks
        ' the user whether to continue anyway. An empty GetPortal result fails the check without
        ' any prompt.
        If bolResult Then
            AppendSB("Checking Internet Connection...")
            Try
                Dim AS1 As New TowAdminGlobal_NoObfuscate.AzureServices
                Dim sbTest As String = AS1.GetPortal
                If sbTest = "" Then
                    bolResult = False
                Else
                    bolResult = True
                End If
            Catch ex As Exception
                AppendSB("Primary verification check failed, attempting secondary verification...")
                Try
                    Dim AS1 As New TowAdminGlobal_NoObfuscate.AzureServices
                    Dim sbTest As String = AS1.GetPortal
                    If sbTest = "" Then
                        bolResult = False
                    Else
                        bolResult = True
                    End If
                Catch ex2 As Exception 'we most likely have no internet
                    AppendSB(Me.Name.ToString & ": Send (1)")
                    AppendSB("Message: " & ex2.Message)
                    AppendSB("Stack: " & ex2.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    If MsgBox("The Internet connection could not be verified, do you wish to proceed anyway?", MsgBoxStyle.YesNo, "Internet Connection not Detected") = MsgBoxResult.Yes Then
                        bolResult = True
                    Else
                        bolResult = False
                    End If
                    ProcessingPause = False
                End Try
            End Try
        End If

        ' This block runs only when an address was typed and the connectivity check passed or the
        ' user chose to proceed.
        If bolResult Then
            SplashProgress = 60
            AppendSB("Connecting to the Communication Server...")
            Dim utEncodings As New System.Text.UTF8Encoding
            Dim sbFrom As New System.Text.StringBuilder
            sbFrom.Insert(0, CompanyName1)
            sbFrom.Replace(".", "")
            sbFrom.Replace(" ", ".")

            Dim iReply As Integer
            Try
                Dim AS1 As New TowAdminGlobal_NoObfuscate.AzureServices
                ' Only a reply of 1 counts as success. An exception sets iReply to -1 so that it
                ' goes through the same False branch as any other reply code.
                iReply = AS1.SendLegacySMTP(sbTo, ("Lien List from " & CompanyName1), parEmailBody)
            Catch ex As Exception
                bolResult = False
                AppendSB(Me.Name.ToString & ": Send (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                iReply = -1
            End Try

            ProcessingPause = True
            If iReply = 1 Then 'success
                MsgBox("Message was successfully routed through the communication server!", MsgBoxStyle.OkOnly, "Text Messaging Success")
                bolResult = True
            Else
                bolResult = False
            End If
            ProcessingPause = False
        End If

        ' This overrides every earlier outcome whenever sbTo equals CLEAR, so a cancelled prompt
        ' always reports True to the caller.
        If sbTo = "CLEAR" Then
            bolResult = True
        End If

        SplashProgress = 99

        AppendSB("End Send Email Message")
        LogGSB()

        ' This mirrors the increment at entry. Only the call that brings the count back to 0
        ' clears WorkingBit and releases xp. The guard also resets a count that has gone negative
        ' back to 0.
        XProcessCount -= 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            xp = Nothing
            GC.Collect()
        End If

        Return bolResult
    End Function

    ''' <summary>
    ''' Loads the invoice typed in NEWtxtInvoiceNumber, retrying while DBException classifies the
    ''' error as a database lock and asking the user after every fifth consecutive lock.
    ''' </summary>
    Private Sub NEWbtnLoadInvoice_Click(sender As Object, e As EventArgs) Handles NEWbtnLoadInvoice.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        AppendSB("Load Invoice Information...")
        Try
            ' These shared flags control the retry loop below. They are reset after the loop, so
            ' the next caller starts with DBLocked and DBLockedPause True and the retry count at
            ' 0.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    LoadInvoiceDetails(NEWtxtInvoiceNumber.Text)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Trace: the first lock failure has DBLockedRetry 0, shows "Retry 1 of 5" and
                    ' sets the count to 1. After the fifth failure the count is 5, so the prompt
                    ' appears. Answering Yes resets it to 0 and the cycle restarts with "Retry 1
                    ' of 5". Answering No ends the loop with DBLockedFail set.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The loop waits here until DBLockedPause is cleared elsewhere, then
                            ' sets it back to True so the next retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' An error that is not a lock ends the loop immediately and is only
                        ' logged. No message box is shown on this path.
                        AppendSB(Me.Name.ToString & ": New LoadInvoice")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": New LoadInvoice")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf &
                   vbCrLf &
                   ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        AppendSB("Information Loaded...")
        LogGSB()
        XProcessCount -= 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Adds the vehicle typed into the single-entry fields to the upload queue. Nothing is added
    ''' unless CheckVehicleNulls returns True.
    ''' </summary>
    Private Sub NEWbtnAddToQueue_Click(sender As Object, e As EventArgs) Handles NEWbtnAddToQueue.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        AppendSB("Add Vehicle to Queue...")
        SplashProgress = 25

        If CheckVehicleNulls() Then
            SplashProgress = 50
            Dim bolResult As Boolean
            ' bolResult is read after this call, so the queue display is refreshed and the fields
            ' are cleared only when it comes back True.
            AddToUploadQueue(bolResult,
                                   NEWtxtInvoiceNumber.Text,
                                   NEWtxtLicense.Text,
                                   NEWtxtMake.Text,
                                   NEWtxtModel.Text,
                                   NEWtxtVIN.Text,
                                   NEWtxtYear.Text,
                                   NEWcboPriority.Text,
                                   NEWtxtType.Text)
            SplashProgress = 75
            If bolResult Then
                FillUploadQueue()
                SplashProgress = 95
                ' Only the vehicle fields are blanked. The invoice number and priority stay, so
                ' more vehicles can be queued under the same invoice.
                NEWtxtLicense.Text = ""
                NEWtxtMake.Text = ""
                NEWtxtModel.Text = ""
                NEWtxtType.Text = ""
                NEWtxtVIN.Text = ""
                NEWtxtYear.Text = ""
            End If
        End If
        AppendSB("Add Complete")
        LogGSB()
        XProcessCount -= 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub NEWbtnSubmit_Click(sender As Object, e As EventArgs) Handles NEWbtnSubmit.Click

    End Sub

    ''' <summary>
    ''' Removes exactly one queued entry. The selected item's text is parsed as its row id, and a
    ''' non-numeric text leaves iRowID at 0.
    ''' </summary>
    Private Sub NEWbtnRemove_Click(sender As Object, e As EventArgs) Handles NEWbtnRemove.Click
        If NEWlvwQueueList.SelectedItems.Count = 1 Then
            Dim iRowID As Integer
            Integer.TryParse(NEWlvwQueueList.SelectedItems(0).Text, iRowID)
            ' The select command is narrowed to that single row so that LoadDLSDataDS brings in
            ' only the row that DeleteDLSDataDS then removes.
            DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA WHERE DLSDATA_ROWID = " & iRowID
            LoadDLSDataDS(1)
            DeleteDLSDataDS()

            FillUploadQueue()
        Else
            ProcessingPause = True
            MsgBox("Please select one item to remove.", MsgBoxStyle.OkOnly, "Remove from Upload Queue")
            ProcessingPause = False
        End If
    End Sub

    ''' <summary>
    ''' Adds every checked impound row to the upload queue with the priority chosen in
    ''' NEWcboPriority2. Without a priority nothing is queued.
    ''' </summary>
    Private Sub NEWbtnAddToQueue2_Click(sender As Object, e As EventArgs) Handles NEWbtnAddToQueue2.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        AppendSB("Add Checked Vehicles to Queue...")
        Dim bolProcessing As Boolean

        ' An empty priority stops the run before the checked count is examined, so the progress
        ' stays at the value set at entry.
        If NEWcboPriority2.Text = "" Then
            bolProcessing = False
            ProcessingPause = True
            MsgBox("Please select a Priority.", MsgBoxStyle.OkOnly, "Missing Information")
            ProcessingPause = False
        Else
            bolProcessing = True
        End If

        If bolProcessing Then
            Dim iMax As Integer = NEWlvwImpoundList.CheckedItems().Count
            If iMax > 0 Then
                bolProcessing = True
                SplashProgressMax = iMax + 2
                SplashProgress = 1
            Else
                bolProcessing = False
                SplashProgress = 75
            End If
        End If

        If bolProcessing Then
            Dim iCount As Integer
            Dim iMax As Integer = NEWlvwImpoundList.CheckedItems().Count

            ' iCount starts at its default of 0. bolProcessing is passed to each AddToUploadQueue
            ' call and is not checked inside the loop, so each checked row is attempted even if an
            ' earlier one did not succeed.
            Do Until iCount = iMax
                Dim sbVPTemp As String
                ' The type code is V when sub-item 6, which is passed as the VIN, is neither empty
                ' nor a dot. Otherwise it is A when sub-item 3, passed as the license, is usable,
                ' and empty when neither is. A row with VIN "." and license "7ABC123" gets A.
                If Not NEWlvwImpoundList.CheckedItems(iCount).SubItems(6).Text = "." And Not NEWlvwImpoundList.CheckedItems(iCount).SubItems(6).Text = "" Then
                    sbVPTemp = "V"
                ElseIf Not NEWlvwImpoundList.CheckedItems(iCount).SubItems(3).Text = "." And Not NEWlvwImpoundList.CheckedItems(iCount).SubItems(3).Text = "" Then
                    sbVPTemp = "A"
                Else
                    sbVPTemp = ""
                End If
                AddToUploadQueue(bolProcessing,
                                       NEWlvwImpoundList.CheckedItems(iCount).SubItems(2).Text,
                                       NEWlvwImpoundList.CheckedItems(iCount).SubItems(3).Text,
                                       NEWlvwImpoundList.CheckedItems(iCount).SubItems(4).Text,
                                       NEWlvwImpoundList.CheckedItems(iCount).SubItems(5).Text,
                                       NEWlvwImpoundList.CheckedItems(iCount).SubItems(6).Text,
                                       NEWlvwImpoundList.CheckedItems(iCount).SubItems(7).Text,
                                       NEWcboPriority2.Text,
                                       sbVPTemp)
                SplashProgress += 1
                iCount += 1
            Loop
            ' The queue list is refreshed once, after all rows have been attempted, rather than
            ' after each row.
            FillUploadQueue()
        End If
        AppendSB("Add Complete")
        LogGSB()
        XProcessCount -= 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' The first item's check state decides the direction for the whole list. For example, if item
    ''' 0 is checked and the others are not, every item is unchecked and the button reads "Check
    ''' All". The button text always names the next action.
    ''' </summary>
    Private Sub NEWbtnCheckToggle_Click(sender As Object, e As EventArgs) Handles NEWbtnCheckToggle.Click
        Dim iCount As Integer = 0
        Dim iMax As Integer = NEWlvwImpoundList.Items.Count
        If iMax > 0 Then
            Dim bolCheck As Boolean

            If NEWlvwImpoundList.Items(0).Checked Then
                bolCheck = False
                NEWbtnCheckToggle.Text = "Check All"
            Else
                bolCheck = True
                NEWbtnCheckToggle.Text = "Uncheck All"
            End If

            Do Until iCount = iMax
                If bolCheck = True Then
                    NEWlvwImpoundList.Items(iCount).Checked = True
                Else
                    NEWlvwImpoundList.Items(iCount).Checked = False
                End If
                iCount += 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Raises the nesting count before EmailInvoices runs, so the SendMessage call inside it sees a
    ''' count above 1 and does not restart the progress display.
    ''' </summary>
    Private Sub NEWbtnEmailClear_Click(sender As Object, e As EventArgs) Handles NEWbtnEmailClear.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        EmailInvoices()
        AppendSB("Processing Complete")
        LogGSB()
        XProcessCount -= 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
    End Sub

#End Region

#Region "Find Controls"

    ''' <summary>
    ''' Runs a search built from the chosen list entry and the criteria text, then reloads and shows
    ''' the search results.
    ''' </summary>
    Private Sub NEWbtnExecuteSearch_Click(sender As Object, e As EventArgs) Handles FNDbtnExecuteSearch.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If Not XProcessCount > 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        AppendSB("Executing Search...")
        Dim bolProcessing As Boolean

        ' Only an empty selection is rejected. The three named entries set the same value as Case
        ' Else, so any non-empty text runs a search.
        Select Case FNDcboSearchList.Text
            Case "ALL IN PROGRESS"
                bolProcessing = True
            Case "ALL COMPLETE"
                bolProcessing = True
            Case "LIEN SERVICE"
                bolProcessing = True
            Case ""
                bolProcessing = False
            Case Else
                bolProcessing = True
        End Select

        If bolProcessing Then
            ' The criteria string is appended directly after the table name, so it must be empty
            ' or begin with a space.
            Dim sbCriteria As String = SearchCriteria(FNDcboSearchList.Text, FNDtxtSearchCriteria.Text)
            DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA" & sbCriteria
            LoadDLSDataDS(1)
            FillSearchList()
        Else
            ' With no list entry selected, typing XMLOUT in the criteria box shows the
            ' mnuXMLOutput menu item instead of the missing-criteria message.
            If FNDtxtSearchCriteria.Text = "XMLOUT" Then
                mnuXMLOutput.Visible = True
            Else
                ProcessingPause = True
                MsgBox("Please enter the search criteria.", MsgBoxStyle.OkOnly, "Missing Search Criteria")
                ProcessingPause = False
            End If

        End If
        AppendSB("Search Complete")
        LogGSB()
        XProcessCount -= 1
        If Not XProcessCount > 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub NEWbtnViewDetails_Click(sender As Object, e As EventArgs) Handles FNDbtnViewDetails.Click

    End Sub

    ''' <summary>
    ''' Permanently deletes the selected search rows after a Yes answer. A No answer returns before
    ''' any state changes. It acts on selected items, not checked ones.
    ''' </summary>
    Private Sub FNDbtnUnClear_Click(sender As Object, e As EventArgs) Handles FNDbtnUnClear.Click
        If MsgBox("Are you sure you want to permanently remove this search from the database?", MsgBoxStyle.YesNo, "Clear DMV Search") = MsgBoxResult.Yes Then
            WorkingBit = True
            XProcessCount += 1
            Dim XProcessing As New ClassXProcessing(10)
            If Not XProcessCount > 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If
            AppendSB("Un-Clear Checked Vehicles...")
            Dim bolProcessing As Boolean = True

            If bolProcessing Then
                ' With nothing selected, no delete is issued and the progress is set to 75.
                Dim iCount As Integer = FNDlvwSearchResults.SelectedItems.Count
                If iCount > 0 Then
                    bolProcessing = True
                    SplashProgressMax = iCount + 2
                    SplashProgress = 1
                Else
                    bolProcessing = False
                    SplashProgress = 75
                End If
            End If

            If bolProcessing Then
                Dim sbList As New System.Text.StringBuilder

                Dim iCount As Integer = 0
                Dim iMax As Integer = FNDlvwSearchResults.SelectedItems.Count
                ' Builds a comma-separated row id list, for example 12,15,20, which becomes IN
                ' (12,15,20). CInt runs outside the Try below, so a non-numeric first column
                ' throws here.
                Do Until iCount = iMax
                    If iCount = 0 Then
                        sbList.Insert(0, CInt(FNDlvwSearchResults.SelectedItems(iCount).SubItems(0).Text))
                    Else
                        sbList.Append(",")
                        sbList.Append(CInt(FNDlvwSearchResults.SelectedItems(iCount).SubItems(0).Text))
                    End If
                    SplashProgress += 1
                    iCount += 1
                Loop

                DA_DLSData.DeleteCommand.CommandText = "DELETE FROM tbl_DLSDATA WHERE (DLSDATA_ROWID IN (" & sbList.ToString & "))"

                ' The connection is opened here and closed in the Finally block, so it is closed
                ' whether or not the delete succeeds.
                Try
                    OleDbConnection1.Open()
                    DA_DLSData.DeleteCommand.ExecuteNonQuery()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": btnUnClear")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    MsgBox("Unable to un-clear items", MsgBoxStyle.OkOnly, "Un-clear Selected")
                    ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' This reloads with whatever select command was last assigned, such as the
                ' previous search, so the results list reflects the deletion.
                LoadDLSDataDS(1)
                FillSearchList()
            End If
            AppendSB("Processing Complete")
            LogGSB()
            XProcessCount -= 1
            If Not XProcessCount > 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                GC.Collect()
            End If
        End If
    End Sub

#End Region

#Region "Pending Upload Controls"

    Private Sub PENbtnUpdate_Click(sender As Object, e As EventArgs) Handles PENbtnUpdate.Click

    End Sub

    Private Sub PENbtnCancel_Click(sender As Object, e As EventArgs) Handles PENbtnCancel.Click

    End Sub

    Private Sub PENbtnProcessResponse_Click(sender As Object, e As EventArgs) Handles PENbtnProcessResponse.Click

    End Sub

    Private Sub PENbtnProcessResponseAll_Click(sender As Object, e As EventArgs) Handles PENbtnProcessResponseAll.Click

    End Sub

#End Region

    ''' <summary>
    ''' Checks all six detail-option boxes. Nothing is unchecked here.
    ''' </summary>
    Private Sub DETbtnCheckAll_Click(sender As Object, e As EventArgs) Handles DETbtnCheckAll.Click
        DETchkIPInfo.Checked = True
        DETchkLOInfo.Checked = True
        DETchkROInfo.Checked = True
        DETchkSaveAddlVehicleInfo.Checked = True
        DETchkSaveSubReports.Checked = True
        DETchkVehicleInfo.Checked = True
    End Sub

End Class
