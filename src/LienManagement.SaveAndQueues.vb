' Saves pending edits to the CA lien and auction history tables, and adds vehicle search rows to
' the DLS data table as upload or response queue entries. It also builds the standard auction list
' query and opens the print preview. Each save runs the same steps inside a retry loop: commit the
' bound edit, take the changed rows with GetChanges, write them through the adapter, merge them
' back and call AcceptChanges. The shared fields DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause drive that loop, so only one save should run at a time.
' ProcessingPause and SplashPause are raised while any message box is open.
Imports System.ComponentModel

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ' -- Used in SetImpoundFormFieldsCustom & SaveImpoundInfo
    Private Sub SaveLienCADS()
        ' Writes the edited tbl_LIEN_CA rows to the database. Lock errors are retried, and any
        ' other error, or a refusal to keep waiting, is logged and reported in an error box
        ' instead of reaching the caller.
        Try
            ' Resets the shared retry state. DBLocked starts True only so the loop body runs once,
            ' and the body clears it after a successful pass.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True 'Force first iteration
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Commits any edit still pending in the bound controls into the dataset, so
                    ' GetChanges below sees it.
                    Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").EndCurrentEdit()
                    Dim DSWriteLienCA As New DS_tbl_LIEN_CA
                    ' GetChanges returns Nothing when no rows were added, changed or deleted, so
                    ' the connection is not opened at all in that case.
                    DSWriteLienCA = CType(DS_tbl_LIEN_CA1.GetChanges(), DS_tbl_LIEN_CA)
                    If (DSWriteLienCA IsNot Nothing) Then
                        Try
                            ' The inner Finally and the outer Finally both close the connection;
                            ' closing an OleDbConnection that is already closed does nothing.
                            Me.OleDbConnection1.Open()
                            Me.DA_tbl_LIEN_CA.Update(DSWriteLienCA)
                            ' Merging the written copy back brings any values set during the
                            ' update into the bound dataset. AcceptChanges then marks every row
                            ' unchanged, so the next save does not send them again.
                            DS_tbl_LIEN_CA1.Merge(DSWriteLienCA)
                            DS_tbl_LIEN_CA1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": SaveLienCADS (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' The rethrow goes to the outer Catch of the loop, where DBException
                            ' decides whether the failure is a lock worth retrying.
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    ' Logs a success note only when at least one lock retry happened before this
                    ' pass.
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges only the message text; a True result puts the failure on
                    ' the lock-retry path.
                    If DBException(ex.Message.ToString) Then
                        ' -- Database is locked, retry 5 times, then ask if you wish to wait some more
                        If DBLockedRetry >= 5 Then
                            ' Reached on the sixth straight lock failure. Failures one to five
                            ' logged retries 1 to 5 and left the counter at 5, so the user now
                            ' chooses whether to keep waiting.
                            AppendSB("Continue to Wait?")

                            ProcessingPause = True
                            ' Answering No here rethrows the lock error. It skips the loop reset
                            ' after the loop and lands in the final Catch, which logs it and shows
                            ' the error box.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                Throw ex
                            Else
                                AppendSB("Yes")
                                ' Yes resets the counter. The next message then reads "Retry 1 of
                                ' 5", and five more failures pass before the user is asked again.
                                DBLockedRetry = 0
                            End If
                            ProcessingPause = False

                        End If

                        If DBLockedProceed Then
                            ' The number shown is the counter plus one, because the counter is
                            ' increased only after the message is logged.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins with no body until some other code sets DBLockedPause to
                            ' False. This method never clears it, then sets it back to True so the
                            ' next retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that are not locks are logged, marked as failed and rethrown,
                        ' which ends the loop and reaches the final Catch.
                        AppendSB(Me.Name.ToString & ": SaveLienCADS (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            Loop
            ' Runs only when the loop ends without an exception. It returns the shared flags to
            ' their resting values (DBLocked and DBLockedPause True, counter 0) for the next save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' The last stop for every rethrown error. It logs the error and shows its message and
            ' stack in a box instead of passing it to the caller.
            AppendSB(Me.Name.ToString & ": SaveLienCADS (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags stay raised for as long as the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub ' SaveLienCADS
    ''' <summary>
    ''' Writes tbl_WS_AUCTION_HISTORY changes using the same retry pattern as SaveLienCADS. It
    ''' differs in three ways: it checks CheckDBConnection first, it honours KeepDBConnectionOpen,
    ''' and answering No to the wait prompt returns quietly with DBLockedFail set instead of raising
    ''' an error box.
    ''' </summary>
    Private Sub Save_tbl_WS_AUCTION_HISTORY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True 'Force first iteration
            DBLockedFail = False
            Do While DBLocked
                Try
                    Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").EndCurrentEdit()
                    Dim DSWriteAuctionHistory As New DS_tbl_WS_AUCTION_HISTORY
                    DSWriteAuctionHistory = CType(DS_tbl_WS_AUCTION_HISTORY1.GetChanges(), DS_tbl_WS_AUCTION_HISTORY)
                    If (DSWriteAuctionHistory IsNot Nothing) Then
                        Try

                            ' When CheckDBConnection(True) is False, an exception saying the
                            ' database is in use is thrown. Whether that gets retried depends on
                            ' how DBException reads its message.
                            If (CheckDBConnection(True)) Then
                                ' Opens only a closed connection, because when
                                ' KeepDBConnectionOpen is True the connection can still be open
                                ' from an earlier call.
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                Me.DA_tbl_WS_AUCTION_HISTORY.Update(DSWriteAuctionHistory)
                                DS_tbl_WS_AUCTION_HISTORY1.Merge(DSWriteAuctionHistory)
                                DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()
                            Else
                                Dim MyException As New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                                Throw MyException
                            End If
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save AuctionHistory (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            ' The connection is left open when KeepDBConnectionOpen is True, both
                            ' here and in the outer Finally.
                            If (Not KeepDBConnectionOpen) Then Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' -- Database is locked, retry 5 times, then ask if you wish to wait some more
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")

                            ProcessingPause = True
                            ' Answering No clears DBLocked and DBLockedProceed without throwing,
                            ' so the loop ends and the post-loop reset runs. The method then
                            ' returns normally with only DBLockedFail True to show that nothing
                            ' was written.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The counter is reset whatever the answer, so after a Yes the next
                            ' five failures retry again before another prompt.
                            DBLockedRetry = 0
                            ProcessingPause = False

                        End If

                        ' After a No, DBLockedProceed is False, so no retry is counted and no wait
                        ' happens before the loop exits.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that are not locks are logged and rethrown to the final Catch,
                        ' which shows the error box.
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
                    ' Runs after every pass, including the ones that go on to retry.
                    If (Not KeepDBConnectionOpen) Then Me.OleDbConnection1.Close()
                End Try
            Loop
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
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub ' Save_tbl_WS_AUCTION_HISTORY

    ' -- Used to process the DLSDATA information and add it to the Upload Service queue
    Private Sub AddToUploadQueue(ByRef MyProceed As Boolean, ByVal MyInvoice As String, ByVal MyLicense As String, ByVal MyMake As String, ByVal MyModel As String, ByVal MyVIN As String, ByVal MyYear As String, ByVal MyPriority As String, ByVal parType As String)
        ' Checks the search arguments and adds one tbl_DLSDATA row as an upload queue entry.
        ' MyProceed is ByRef and tells the caller whether a search row was accepted. The whole
        ' check runs again on each lock retry, so its prompts can appear again.
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True 'Force first iteration
            DBLockedFail = False
            Do While DBLocked
                Try
                    Dim MySearchSelections As String = ""
                    Dim MyVINNone As Boolean
                    Dim MyLicenseNone As Boolean

                    ' A VIN or plate number of "" or "." counts as absent.
                    MyVINNone = False
                    MyLicenseNone = False

                    ' -- Logic to determine which search arguments were submitted
                    If (MyVIN = "") Then
                        MyVINNone = True
                    Else
                        If (MyVIN = ".") Then
                            MyVINNone = True
                        Else
                            MyVINNone = False
                        End If
                    End If
                    If (MyLicense = "") Then
                        MyLicenseNone = True
                    Else
                        If (MyLicense = ".") Then
                            MyLicenseNone = True
                        Else
                            MyLicenseNone = False
                        End If
                    End If

                    ' -- If a VIN is present then search by VIN
                    If (Not MyVINNone) Then
                        ' A VIN takes precedence: the search is by VIN ("V") even when a plate
                        ' number is also given.
                        MySearchSelections = "V"
                        MyProceed = True

                        ' -- No VIN so search by License Plate Number
                    Else
                        ' -- No License Number and No VIN, no processing required
                        If (MyLicenseNone) Then
                            ' With neither VIN nor plate there is nothing to search. MyProceed is
                            ' False, no row is added, and the loop still ends as a success.
                            MyProceed = False
                            ProcessingPause = True
                            MsgBox("Invoice " & MyInvoice & ": " & "All vehicle search records require a VIN or License Plate number.", vbOKOnly, "Missing Information")
                            ProcessingPause = False
                        Else
                            ' -- License number is present but vehicle type is missing - warn the user
                            If (parType = "") Then
                                ProcessingPause = True
                                ' A missing plate type falls back to "A" only if the user agrees;
                                ' No leaves MyProceed False.
                                If (MsgBox("You are submitting a search by License Plate number, however, you did not specify the plate Type. An incorrect Type will delay the vehicle search and will not return the proper vehicle record." & vbCrLf & vbCrLf & "Do you wish to use the standard Type 'A' (Automotive)?", vbYesNo, "Search By Plate Number - Missing Type") = MsgBoxResult.Yes) Then
                                    MySearchSelections = "A"
                                    MyProceed = True
                                Else
                                    MyProceed = False
                                End If
                                ProcessingPause = False
                            Else
                                ' -- Not sure why there are two conditions that do the same thing here
                                If parType = "." Then
                                    ' A plate type of "." gets the same prompt as an empty one.
                                    ProcessingPause = True
                                    If (MsgBox("You are submitting a search by License Plate number, however, you did not specify the plate Type. An incorrect Type will delay the vehicle search and will not return the proper vehicle record." & vbCrLf & vbCrLf & "Do you wish to use the standard Type 'A' (Automotive)?", vbYesNo, "Search By Plate Number - Missing Type") = MsgBoxResult.Yes) Then
                                        MySearchSelections = "A"
                                        MyProceed = True
                                    Else
                                        MyProceed = False
                                    End If
                                    ProcessingPause = False

                                    ' -- Use the indicated plate type
                                Else
                                    ' Any other plate type must pass VerifyPlateType, and it then
                                    ' becomes the search selection itself.
                                    If (VerifyPlateType(parType)) Then
                                        MyProceed = True
                                        MySearchSelections = parType
                                    Else
                                        MyProceed = False
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Example: VIN ".", plate "ABC123", type "" and a Yes answer give selection
                    ' "A" and MyProceed True, so the row is written.
                    If (MyProceed) Then
                        ' The queue row gets "\" in its first column, 0 in both numeric columns,
                        ' 1/1/1901 in all three date columns, and the chosen selection code in the
                        ' last column.
                        DS_DLSData1.tbl_DLSDATA.Addtbl_DLSDATARow("\", MyInvoice, MyLicense, MyMake, MyModel, 0, 0, MyVIN, MyYear, #1/1/1901#, #1/1/1901#, #1/1/1901#, MyPriority, MySearchSelections)
                        Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()
                        Dim DSWriteDLSDATA As New DS_DLSData
                        ' GetChanges takes every pending change in DS_DLSData1, not just the row
                        ' added above.
                        DSWriteDLSDATA = CType(DS_DLSData1.GetChanges(), DS_DLSData)
                        If (DSWriteDLSDATA IsNot Nothing) Then
                            Try
                                Me.OleDbConnection1.Open()
                                Me.DA_DLSData.Update(DSWriteDLSDATA)
                                DS_DLSData1.Merge(DSWriteDLSDATA)
                                DS_DLSData1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Me.Name.ToString & ": AddToUploadQueue (0)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                Me.OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock handling matches Save_tbl_WS_AUCTION_HISTORY: No ends the loop quietly
                    ' with DBLockedFail set.
                    If DBException(ex.Message.ToString) Then
                        ' -- Database is locked, retry 5 times, then ask if you wish to wait some more
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")

                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset after every prompt, whatever the answer.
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
                        ' Errors that are not locks are logged and marked failed but not rethrown.
                        ' The loop ends, the final Catch is skipped, and MyProceed can still be
                        ' True with DBLockedFail True.
                        AppendSB(Me.Name.ToString & ": AddToUploadQueue (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            Loop
            ' Reached after success, after a No, and after an error that is not a lock, since none
            ' of these throws.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": AddToUploadQueue (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub ' AddToUploadQueue
    ''' <summary>
    ''' Adds a tbl_DLSDATA row for a downloaded search response. It uses the same retry and error
    ''' handling as AddToUploadQueue, but does no argument checks and asks the user nothing.
    ''' </summary>
    Private Sub AddToResponseQueue(ByVal MyFileName As String, ByVal MyInvoiceNumber As String, ByVal MyLicenseNumber As String, ByVal MyMake As String, ByVal MyModel As String, ByVal MySearchID As Integer, ByVal MyVIN As String, ByVal MyYear As String, _
                                   ByVal MyDownloadDate As Date, ByVal MyPriority As String, MyPlateType As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True 'Force first iteration
            DBLockedFail = False
            Do While DBLocked
                Try

                    ' Unlike upload rows, this row stores the file name, the search ID and 2 in
                    ' the next numeric column. It also stores today's date with the time dropped
                    ' (FormatDateTime to ShortDate, then CDate), the 1/1/1901 date, and the given
                    ' download date.
                    DS_DLSData1.tbl_DLSDATA.Addtbl_DLSDATARow(MyFileName, MyInvoiceNumber, MyLicenseNumber, MyMake, MyModel, MySearchID, 2, MyVIN, MyYear, CDate(FormatDateTime(Now, DateFormat.ShortDate)), #1/1/1901#, MyDownloadDate, MyPriority, MyPlateType)
                    Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()
                    Dim DSWriteDLSDATA As New DS_DLSData
                    DSWriteDLSDATA = CType(DS_DLSData1.GetChanges(), DS_DLSData)
                    If (DSWriteDLSDATA IsNot Nothing) Then
                        Try
                            Me.OleDbConnection1.Open()
                            Me.DA_DLSData.Update(DSWriteDLSDATA)
                            DS_DLSData1.Merge(DSWriteDLSDATA)
                            DS_DLSData1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": AddToResponseQueue (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A lock error retries the whole pass, including adding the row again.
                    If DBException(ex.Message.ToString) Then
                        ' -- Database is locked, retry 5 times, then ask if you wish to wait some more
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")

                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                        ' Errors that are not locks are logged and end the loop with DBLockedFail
                        ' True, without an error box.
                        AppendSB(Me.Name.ToString & ": AddToResponseQueue (1)")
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
            AppendSB(Me.Name.ToString & ": AddToResponseQueue (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub ' AddToResponseQueue

    'Form events
    'Miscellaneous

    Private Sub LienManagement_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' Clears the form's datasets when the form closes, then forces a garbage collection.
        DS_Clear()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Builds a query for the invoices checked in INVlvwImpoundList and opens PRINT_VIEW with the
    ''' auction list report. With nothing checked it only shows a message.
    ''' </summary>
    Private Sub mnuPrintAuctionStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAuctionStd.Click
        Dim MySQL As String
        Dim MyTemp As String = ""

        AppendSB("Print Standard Auction List")

        ' ---- Print a standard auction list - under construction at this time
        Dim MyIndex As Integer = 0
        ' Only checked items count; the invoice number is read from the second column (SubItems
        ' index 1).
        Dim MyCount As Integer = INVlvwImpoundList.CheckedItems.Count
        If (MyCount > 0) Then
            WorkingBit = True
            ' XProcessCount counts nested long-running jobs. Only the first one sets up the splash
            ' progress and starts the ClassXProcessing worker.
            XProcessCount += 1
            Dim XProcessBuildStandardAuctionList As New ClassXProcessing(10)
            If (XProcessCount <= 1) Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessBuildStandardAuctionList.Start()
            End If

            Do While (MyIndex < MyCount)
                AppendSB((MyIndex + 1).ToString & " of " & MyCount.ToString)
                If (MyTemp = "") Then
                    ' Builds a quoted IN list and doubles embedded single quotes. Checked invoices
                    ' A1 and O'B give 'A1', 'O''B'.
                    MyTemp = "'" & Replace(INVlvwImpoundList.CheckedItems(MyIndex).SubItems.Item(1).Text, "'", "''") & "'"
                Else
                    MyTemp &= ", '" & Replace(INVlvwImpoundList.CheckedItems(MyIndex).SubItems.Item(1).Text, "'", "''") & "'"
                End If
                MyIndex += 1
            Loop
            ' Selects the impound fields for exactly the listed invoice numbers.
            MySQL = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER IN (" & MyTemp & ")"
            ' StateSQL depends on the configured state. FL, TX, WA and unknown states get an empty
            ' string, and CA and IN get a join of their lien table to qry_IMPOUND_INFO filtered on
            ' invoice 'XXX'.
            Select Case TowAdminWA.StateName
                Case "FL", "TX", "WA"
                    StateSQL = ""
                Case "CA"
                    StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
                Case "IN"
                    StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'XXX' ORDER BY INVOICE_NUMBER"
                Case Else
                    StateSQL = ""
            End Select
            LogGSB()
            AppendSB("Data loaded, generating auction list")
            ' Decreases the job count, and the worker is released only when no other job is still
            ' counted. This happens before the print dialog opens.
            XProcessCount -= 1
            If (XProcessCount <= 0) Then
                XProcessCount = 0
                WorkingBit = False
                XProcessBuildStandardAuctionList = Nothing
                GC.Collect()
            End If
            ' PRINT_VIEW takes the report, data source name and queries from these shared fields,
            ' so they must be set before it is created.
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_AUCTION_LIST"
            ReportSource = "CR_XI_AUCTION_LIST.rpt"
            SQLWhereClause = ""
            SQLSelectClause = MySQL
            Dim MyForm As New PRINT_VIEW
            ' Modal, so the handler returns only after the preview is closed.
            MyForm.ShowDialog(Me)
        Else
            MsgBox("There are no invoices selected to print", vbOKOnly, "Print Auction List")
        End If
    End Sub

End Class
