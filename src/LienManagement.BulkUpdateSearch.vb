Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on the update type chosen in INVcboBUList. The three update branches join the
    ''' checked rows' second-column text into the shared BUInvoiceList and set TemplateType,
    ''' BUAutoRun, BUAutoRunField and BUAutoRunValue. They then open BulkUpdates modally, so that
    ''' form can read those values. The export branch writes a CSV instead. Any other combo text
    ''' does nothing but the final LogGSB.
    ''' </summary>
    Private Sub INVbtnBUExecute_Click(sender As Object, e As EventArgs) Handles INVbtnBUExecute.Click
        Select Case INVcboBUList.Text
            Case "Auction Date"
                Dim AutoRun As Boolean
                ' The Tuesday rule applies only when the configured company name equals this one
                ' literal. Every other company goes straight to AutoRun = True with no date check.
                If TowAdminCo.CompanyName1 = "EXAMPLEVILLE MUNICIPAL IMPOUND" Then
                    ' DayOfWeek.ToString returns the enum member name, so this comparison does not
                    ' depend on the UI culture.
                    If INVdtpBUUpdate.Value.DayOfWeek.ToString = "Tuesday" Then
                        AutoRun = True
                    ElseIf MsgBox("The Auction Date is not a Tuesday. All EXV auctions are held on Tuesday, do you wish to continue?", vbYesNo, "Set Auction Date") = vbYes Then
                        AutoRun = True
                    Else
                        AutoRun = False
                    End If
                Else
                    AutoRun = True
                End If

                ' If the user answers No to the non-Tuesday prompt, nothing is updated and control
                ' falls through to the LogGSB at the end.
                If AutoRun = True Then
                    Dim ii As Integer
                    Dim iCount As Integer
                    AppendSB("LMC - Click Bulk Update")
                    ii = 0
                    iCount = INVlvwImpoundList.CheckedItems.Count
                    ' Reset before building so a previous run's list is not carried over. For
                    ' example, three checked rows with invoice text 1001, 1002 and 1003 give
                    ' "1001|1002|1003".
                    BUInvoiceList = ""
                    ' With no checked rows, no dialog opens, and the log has the start entry but
                    ' no "End Bulk Update".
                    If iCount > 0 Then
                        While ii < iCount
                            If BUInvoiceList = "" Then
                                BUInvoiceList = INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                            Else
                                BUInvoiceList = BUInvoiceList & "|" & INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                            End If

                            ' The web upload for each invoice happens here, inside the loop and
                            ' before BulkUpdates is shown. It therefore does not depend on
                            ' anything that dialog does.
                            If gvEnableAutoAuctionAdmin = True Then
                                UploadToWeb(INVdtpBUUpdate.Value, INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString)
                            End If

                            ii = ii + 1
                        End While
                        TemplateType = "IMP"
                        BUAutoRun = True
                        BUAutoRunField = "AUCTION DATE/TIME"
                        ' The picker's displayed Text is passed, so its format follows the
                        ' picker's Format setting, while UploadToWeb received the Date from Value.
                        BUAutoRunValue = INVdtpBUUpdate.Text
                        Dim Frm As New BulkUpdates
                        Frm.ShowDialog(Me)
                        ' ShowDialog blocks until the dialog closes, so the field and value are
                        ' available for the whole dialog. Clearing them afterwards stops a later
                        ' BulkUpdates from picking them up.
                        BUAutoRunField = ""
                        BUAutoRunValue = ""
                        AppendSB("End Bulk Update")
                    End If
                End If
            ' No validation is done here, so an empty text box passes an empty string as the
            ' value.
            Case "Certified Postal #"
                Dim ii As Integer
                Dim iCount As Integer
                AppendSB("LMC - Click Bulk Update")
                ii = 0
                iCount = INVlvwImpoundList.CheckedItems.Count
                BUInvoiceList = ""
                If iCount > 0 Then
                    While ii < iCount
                        If BUInvoiceList = "" Then
                            BUInvoiceList = INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                        Else
                            BUInvoiceList = BUInvoiceList & "|" & INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                        End If

                        ii = ii + 1
                    End While
                    TemplateType = "IMP"
                    BUAutoRun = True
                    BUAutoRunField = "CERTIFIED POSTAL #"
                    BUAutoRunValue = INVtxtBUUpdate.Text
                    Dim Frm As New BulkUpdates
                    Frm.ShowDialog(Me)
                    BUAutoRunField = ""
                    BUAutoRunValue = ""
                    AppendSB("End Bulk Update")
                End If
            Case "Vehicle Value"
                Dim ii As Integer
                Dim iCount As Integer
                AppendSB("LMC - Click Bulk Update")
                ' The text is only tested with IsNumeric. The original text, not a converted
                ' number, becomes BUAutoRunValue.
                If IsNumeric(INVtxtBUUpdate.Text) = True Then
                    ii = 0
                    iCount = INVlvwImpoundList.CheckedItems.Count
                    BUInvoiceList = ""
                    If iCount > 0 Then
                        While ii < iCount
                            If BUInvoiceList = "" Then
                                BUInvoiceList = INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                            Else
                                BUInvoiceList = BUInvoiceList & "|" & INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                            End If

                            ii = ii + 1
                        End While
                        TemplateType = "IMP"
                        BUAutoRun = True
                        BUAutoRunField = "VEHICLE VALUE"
                        BUAutoRunValue = INVtxtBUUpdate.Text
                        Dim Frm As New BulkUpdates
                        Frm.ShowDialog(Me)
                        BUAutoRunField = ""
                        BUAutoRunValue = ""
                        AppendSB("End Bulk Update")
                    End If
                Else
                    ' ProcessingPause is raised around each message box in this file and lowered
                    ' once it closes, so any code reading that shared flag sees the pause while
                    ' the modal box is up.
                    ProcessingPause = True
                    MsgBox("Vehicle value must be a number", vbOKOnly, "Bulk Update")
                    ProcessingPause = False
                End If
            Case "Export to CSV"
                ' Same nesting pattern as the search handler: only the outermost caller starts the
                ' ClassXProcessing instance, and WorkingBit drops only when the count returns to
                ' zero.
                WorkingBit = True
                XProcessCount = XProcessCount + 1
                Dim x As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1

                    SplashProgressMax = 100
                    SplashProgress = 1
                    x.Start()
                End If

                Try
                    AppendSB("Impound Search - Click Export to CSV")
                    Dim sb As New System.Text.StringBuilder
                    Dim xiCount As Integer
                    Dim ii As Integer
                    ii = 0
                    ' The header has 14 column names, comma-separated and ended with CRLF. Each
                    ' data row below must write the same 14 fields in the same order for the
                    ' columns to line up.
                    sb.Insert(0, "INVOICE NUMBER")
                    sb.Append(",") 'invoice number
                    sb.Append("IMPOUND DATE")
                    sb.Append(",") 'impound date
                    sb.Append("AUTHORIZED BY")
                    sb.Append(",") 'impound by
                    sb.Append("STORAGE LOT")
                    sb.Append(",") 'storage lot
                    sb.Append("STORAGE DAYS")
                    sb.Append(",") 'storage days
                    sb.Append("RELEASE/AUCTION DATE")
                    sb.Append(",") 'release date
                    sb.Append("LICENSE NUMBER")
                    sb.Append(",") 'license
                    sb.Append("VIN")
                    sb.Append(",") 'vin
                    sb.Append("MAKE")
                    sb.Append(",") 'make
                    sb.Append("MODEL")
                    sb.Append(",") 'model
                    sb.Append("COLOR")
                    sb.Append(",") 'color
                    sb.Append("RO NAME")
                    sb.Append(",") 'ro name
                    sb.Append("BALANCE DUE")
                    sb.Append(",") 'balance due
                    sb.Append("LIEN STATUS")
                    sb.Append(vbCrLf) 'lien status
                    ' When there are rows, the progress range is resized to the row count plus one
                    ' and restarted at zero.
                    If xiCount > 0 Then
                        SplashProgressMax = xiCount + 1
                        SplashProgress = 0
                    End If
                    AppendSB("Begin Populating List")
                    AppendSB("Record Count = " & xiCount)

                    ' Per-row values start as empty strings, zero, or the Date default, and are
                    ' written as they stand.
                    Dim p_cost As Double = 0
                    Dim p_invoice As String = ""
                    Dim p_auctiondate As Date
                    Dim p_color As String = ""
                    Dim p_impounddate As Date
                    Dim p_license As String = ""
                    Dim p_lien As String = ""
                    Dim p_make As String = ""
                    Dim p_model As String = ""
                    Dim p_roname As String = ""
                    Dim p_storagedays As String = ""
                    Dim p_storagelot As String = ""
                    Dim p_vin As String = ""

                    While ii < xiCount
                        sb.Append(p_invoice)
                        sb.Append(",")
                        ' Append(Date) uses the value's ToString in the current culture. No field
                        ' is quoted, so each field's text goes into the file exactly as ToString
                        ' produces it.
                        sb.Append(p_impounddate)
                        sb.Append(",") 'impound date
                        ' A second comma right after the impound-date comma leaves the AUTHORIZED
                        ' BY column empty, keeping 13 commas per row to match the header.
                        sb.Append(",") 'impound by
                        sb.Append(p_storagelot)
                        sb.Append(",") 'storage lot
                        sb.Append(p_storagedays)
                        sb.Append(",") 'storage days
                        sb.Append(p_auctiondate)
                        sb.Append(",") 'release date
                        sb.Append(p_license)
                        sb.Append(",") 'license
                        sb.Append(p_vin)
                        sb.Append(",") 'vin
                        sb.Append(p_make)
                        sb.Append(",") 'make
                        sb.Append(p_model)
                        sb.Append(",") 'model
                        sb.Append(p_color)
                        sb.Append(",") 'color
                        sb.Append(p_roname)
                        sb.Append(",") 'ro name
                        sb.Append(p_cost)
                        sb.Append(",") 'balance due
                        sb.Append(p_lien)
                        sb.Append(vbCrLf) 'lien status
                        ii += 1
                        ' Advances the splash progress once per row, against the maximum set
                        ' above.
                        SplashProgress = SplashProgress + 1
                    End While

                    ' The file is always named ExportIMP.csv in the current directory, so each
                    ' export overwrites the last. Process.Start on the path opens it with the
                    ' application associated with .csv.
                    If xiCount > 0 Then
                        Dim csvFile As New System.IO.StreamWriter(CurDir.ToString & "\ExportIMP.csv")
                        csvFile.Write(sb.ToString)
                        csvFile.Close()
                        System.Diagnostics.Process.Start(CurDir.ToString & "\ExportIMP.csv")
                    Else
                        ProcessingPause = True
                        MsgBox("There were no records to export, please execute your search again.", vbOKOnly, "Export to CSV")
                        ProcessingPause = False
                    End If
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Export to CSV")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    ' An open file is detected only by matching the exception message text, so
                    ' this branch depends on the wording of the system's sharing-violation
                    ' message.
                    If ex.Message Like "*process cannot access*" Then
                        MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", vbOKOnly, "Export to CSV")
                    Else
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
                    End If
                    SplashPause = False
                    ProcessingPause = False
                End Try
                ' This runs after both success and a caught exception, because the Catch does not
                ' rethrow, so the counter stays balanced.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    x = Nothing
                    GC.Collect()
                End If
        End Select
        ' Runs for every branch, including combo text that matches no case.
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same flow as the "Auction Date" branch of INVbtnBUExecute_Click but driven by
    ''' INVdtpAutoSetAuction and its own log labels. It does the Tuesday check for the one company,
    ''' uploads each checked invoice when gvEnableAutoAuctionAdmin is set, then opens BulkUpdates
    ''' with the auction field preset.
    ''' </summary>
    Private Sub INVbtnAutoSetAuction_Click(sender As Object, e As EventArgs) Handles INVbtnAutoSetAuction.Click
        Dim AutoRun As Boolean
        Dim ii As Integer
        Dim iCount As Integer
        If TowAdminCo.CompanyName1 = "EXAMPLEVILLE MUNICIPAL IMPOUND" Then
            If INVdtpAutoSetAuction.Value.DayOfWeek.ToString = "Tuesday" Then
                AutoRun = True
            ElseIf MsgBox("The Auction Date is not a Tuesday. All EXV auctions are held on Tuesday, do you wish to continue?", vbYesNo, "Set Auction Date") = vbYes Then
                AutoRun = True
            Else
                AutoRun = False
            End If
        Else
            AutoRun = True
        End If

        If AutoRun = True Then
            AppendSB("LMC - Auto-Set Auction")
            ii = 0
            iCount = INVlvwImpoundList.CheckedItems.Count
            BUInvoiceList = ""
            If iCount > 0 Then
                While ii < iCount
                    If BUInvoiceList = "" Then
                        BUInvoiceList = INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                    Else
                        BUInvoiceList = BUInvoiceList & "|" & INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString
                    End If

                    If gvEnableAutoAuctionAdmin = True Then
                        UploadToWeb(INVdtpAutoSetAuction.Value, INVlvwImpoundList.CheckedItems(ii).SubItems.Item(1).Text.ToString)
                    End If

                    ii = ii + 1
                End While
                TemplateType = "IMP"
                BUAutoRun = True
                BUAutoRunField = "AUCTION DATE/TIME"
                ' The picker's Text, not its Date value, is handed to BulkUpdates, matching the
                ' other auction-date path.
                BUAutoRunValue = INVdtpAutoSetAuction.Text
                Dim Frm As New BulkUpdates
                Frm.ShowDialog(Me)
                BUAutoRunField = ""
                BUAutoRunValue = ""
                AppendSB("End Auto-Set Auction")
            End If
        End If
        LogGSB()
    End Sub

    ''' <summary>
    ''' The first row's check state decides the action for all rows. For example, rows checked,
    ''' unchecked, checked become all unchecked, and the button then reads "Check All". The button
    ''' text always names the next action. An empty list changes neither the rows nor the text.
    ''' </summary>
    Private Sub NEWbtnCheckToggle_Click(sender As Object, e As EventArgs) Handles INVbtnCheckToggle.Click
        Dim xCheck As Boolean
        Dim xCount As Integer
        Dim ii As Integer
        ii = 0
        xCount = INVlvwImpoundList.Items.Count
        If xCount > 0 Then
            If INVlvwImpoundList.Items.Item(0).Checked = True Then
                xCheck = False
                INVbtnCheckToggle.Text = "Check All"
            Else
                xCheck = True
                INVbtnCheckToggle.Text = "Uncheck All"
            End If

            While ii < xCount
                If xCheck = True Then
                    INVlvwImpoundList.Items.Item(ii).Checked = True
                Else
                    INVlvwImpoundList.Items.Item(ii).Checked = False
                End If
                ii = ii + 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Any non-empty search type is accepted, the three "ALL" entries included; only an empty combo
    ''' is rejected. The SearchCriteria result is appended directly after "FROM tbl_DLSDATA", so it
    ''' must be empty or begin with a space. LoadDLSDataDS then runs that query and FillSearchList
    ''' shows the results.
    ''' </summary>
    Private Sub NEWbtnExecuteSearch_Click(sender As Object, e As EventArgs) Handles FNDbtnExecuteSearch.Click
        WorkingBit = True
        ' XProcessCount counts nested busy sections. Only a caller that finds it at 1 starts the
        ' ClassXProcessing instance; nested callers just add to it. For example, this handler
        ' raises it to 1 and starts the splash. LoadDLSDataDS then raises it to 2 without starting
        ' another and lowers it back to 1. The final decrement here reaches 0, which clears
        ' WorkingBit.
        XProcessCount = XProcessCount + 1
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            x.Start()
        End If
        AppendSB("Executing Search...")
        Dim VaildateCriteria As Boolean
        Dim Criteria As String
        Select Case FNDcboSearchList.Text
            Case "ALL IN PROGRESS"
                VaildateCriteria = True
            Case "ALL COMPLETE"
                VaildateCriteria = True
            Case "ALL CLEARED"
                VaildateCriteria = True
            ' An empty combo is the only value that skips the query and shows the missing-criteria
            ' message.
            Case ""
                VaildateCriteria = False
            Case Else
                VaildateCriteria = True
        End Select

        If VaildateCriteria Then
            Criteria = SearchCriteria(FNDcboSearchList.Text, FNDtxtSearchCriteria.Text)
            DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, " & _
                                                "DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, " & _
                                                "DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA" & Criteria
            LoadDLSDataDS()
            FillSearchList()
        Else
            ProcessingPause = True
            MsgBox("Please enter the search criteria.", vbOKOnly, "Missing Search Criteria")
            ProcessingPause = False
        End If
        AppendSB("Search Complete")
        LogGSB()
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Works on the selected rows of FNDlvwSearchResults, not the checked ones. Each row's first
    ''' column is converted with CInt and joined into an IN list, so rows 12 and 15 give "DELETE ...
    ''' IN (12,15)". Non-numeric text makes CInt throw before the Try, so the exception leaves the
    ''' handler. After the delete, the list is reloaded.
    ''' </summary>
    Private Sub FNDbtnUnClear_Click(sender As Object, e As EventArgs) Handles FNDbtnUnClear.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            x.Start()
        End If
        AppendSB("Un-Clear Checked Vehicles...")
        Dim Proceed As Boolean = True
        Dim ii As Integer
        Dim iCount As Integer
        If Proceed = True Then
            iCount = FNDlvwSearchResults.SelectedItems.Count

            If iCount > 0 Then
                Proceed = True
                SplashProgressMax = iCount + 2
                SplashProgress = 1
            Else
                Proceed = False
                ' With nothing selected, progress jumps to 75, nothing is deleted, and only the
                ' closing log and counter steps run.
                SplashProgress = 75
            End If
        End If

        If Proceed = True Then
            Dim sb As New System.Text.StringBuilder
            While ii < iCount
                If ii = 0 Then
                    ' Insert at position 0 on the empty builder places the first id; each later id
                    ' is preceded by a comma.
                    sb.Insert(0, CInt(FNDlvwSearchResults.SelectedItems(ii).SubItems(0).Text))
                Else
                    sb.Append(",")
                    sb.Append(CInt(FNDlvwSearchResults.SelectedItems(ii).SubItems(0).Text))
                End If
                SplashProgress = SplashProgress + 1
                ii = ii + 1
            End While
            DA_DLSData.DeleteCommand.CommandText = "DELETE FROM tbl_DLSDATA WHERE (DLSDATA_ROWID IN (" & sb.ToString & "))"
            Try
                ' The connection is opened just for the delete, and the Finally closes it whether
                ' or not the delete succeeded.
                OleDbConnection1.Open()
                DA_DLSData.DeleteCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": btnUnClear")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                MsgBox("Unable to un-clear items", vbOKOnly, "Un-clear Selected")
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try
            ' The reload runs even after a failed delete. It reuses DA_DLSData's current
            ' SelectCommand, which is the query text set by the last search.
            LoadDLSDataDS()
            FillSearchList()
        End If
        AppendSB("Processing Complete")
        LogGSB()
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Empties eleven datasets in place, keeping their schemas but dropping all rows.
    ''' </summary>
    Private Sub DS_Clear()
        DS_DLSData1.Clear()
        DS_DLSData2.Clear()
        DS_IMP_Information1.Clear()
        DS_IMP_Information2.Clear()
        DS_IP1.Clear()
        DS_Linked_Files1.Clear()
        DS_tbl_BILLING1.Clear()
        DS_tbl_CHARGES1.Clear()
        DS_tbl_CHARGES_IMPOUND1.Clear()
        DS_tbl_LIEN_CA1.Clear()
        DS_tbl_PRINT_MGR1.Clear()
    End Sub

    ''' <summary>
    ''' Fills DS_DLSData1 using whatever SelectCommand DA_DLSData currently holds, retrying while
    ''' DBException reports the database as locked. It uses the same nesting counter as the click
    ''' handlers, so a call from inside a handler does not start a second ClassXProcessing.
    ''' </summary>
    Private Sub LoadDLSDataDS()
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim u As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1
            u.Start()
        End If

        Try
            ' The shared lock-retry state is reset at the start of every load, so earlier failures
            ' don't count against this one.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each failed pass that DBException classifies as a lock logs "Retry n of 5" and bumps
            ' the count. Failures one to five log retries 1 to 5. The sixth failure finds the
            ' count at 5 and asks the user. No ends the loop with DBLockedFail set. Yes resets the
            ' count to 0, so logging restarts at "Retry 1 of 5".
            While DBLocked = True
                Try
                    OleDbConnection1.Open()
                    ' Clearing first matters because Fill adds rows to the existing table; without
                    ' it, each reload would stack onto the previous results.
                    DS_DLSData1.Clear()
                    DA_DLSData.Fill(DS_DLSData1)
                    OleDbConnection1.Close()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Nothing inside this loop lowers DBLockedPause. The wait ends only
                            ' when it is set to False outside this method, and raising it again
                            ' makes the next retry wait too.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that are not lock errors are logged and end the loop at once,
                        ' without retrying or showing a message.
                        AppendSB(Me.Name.ToString & ": LoadDLSDataDS")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    ' Close on an already closed OleDbConnection does nothing, so closing here
                    ' again after the success path is harmless.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back into their waiting state once the loop exits, whether it
            ' succeeded or failed.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDLSDataDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The outer handler catches only errors raised outside the inner Try. It pauses the
            ' splash and processing flags while the error box is shown.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Pairs with the increment at the top; WorkingBit is cleared only when no outer caller is
        ' still counted.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            u = Nothing
            GC.Collect()
        End If
    End Sub

End Class
