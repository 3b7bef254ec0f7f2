' Handles the linked-file buttons on the customer account form and two lookups against the company
' info and billing tables. Adding copies a chosen file into a per-invoice folder, adds and saves a
' linked-file row, then reloads the dataset and rebuilds the file list. Removing hands the
' selected row's id to a delete dialog and reloads afterwards, and opening rebuilds the stored
' path from the selected list item. Every database step runs inside the same lock-retry loop,
' which is driven by the form-level flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedPause
' and DBLockedFail; each loop resets them on entry and restores them after it ends. The add and
' remove handlers also share XProcessCount, which goes up on entry and down on each exit, and only
' the outermost call sets up the splash progress.
Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    Private Sub CAMbtnLinkedAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnLinkedAdd.Click

        'Prompt to Select File
        Dim FileToLink As New OpenFileDialog
        ' The dialog only accepts one existing file, so FileName below is always a single real
        ' path when OK is returned.
        FileToLink.RestoreDirectory = True
        FileToLink.CheckFileExists = True
        FileToLink.CheckPathExists = True
        FileToLink.InitialDirectory = "c:\"
        FileToLink.Multiselect = False
        FileToLink.ShowHelp = False
        FileToLink.Title = "Locate File to Link"

        If FileToLink.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'Processing Model ON
            WorkingBit = True
            ' XProcessCount tracks overlapping operations. Only the first one (count 1) resets the
            ' splash progress to 1 of 100 and calls Start; nested calls just add to the count.
            XProcessCount += 1
            Dim xp As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xp.Start()
            End If

            'Prepare New Record
            Try
                ' Any pending edit is committed before AddNew, so the new linked-file row starts
                ' from a clean current position. A failure here is reported but does not stop the
                ' copy below.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": CAM LinkedAdd (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try


            'Copy the File
            CheckInvoiceDir("CAM", CAMLFInvoice)
            Try
            ' If a file with the same name is already linked for this invoice, the copy is renamed
            ' with a time prefix instead. For example, report.pdf at 14:05:09 is stored as
            ' 140509_report.pdf. File.Copy does not overwrite, so a clash on the prefixed name as
            ' well lands in the catch below.
            If System.IO.File.Exists(TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\" & GetFileName(FileToLink.FileName)) Then
                Dim SBtmp As New System.Text.StringBuilder
                Dim dtNow As Date = Now

                SBtmp.Insert(0, Format(dtNow, "HH"))
                SBtmp.Append(Format(dtNow, "mm"))
                SBtmp.Append(Format(dtNow, "ss"))
                System.IO.File.Copy(FileToLink.FileName, TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\" & SBtmp.ToString & "_" & GetFileName(FileToLink.FileName))
                ' The label holds the stored name, which may carry the time prefix, not the name
                ' of the source file.
                CAMlblLinkedFileNameData.Text = SBtmp.ToString & "_" & GetFileName(FileToLink.FileName)

            Else
                System.IO.File.Copy(FileToLink.FileName, TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\" & GetFileName(FileToLink.FileName))
                CAMlblLinkedFileNameData.Text = GetFileName(FileToLink.FileName)

            End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": CAM LinkedAdd (4)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' On a copy failure, the row added above is cancelled so no record points at a
                ' file that was never copied. The counter is unwound here because Exit Sub skips
                ' the normal cleanup at the end.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").CancelCurrentEdit()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    xp = Nothing
                End If
                Exit Sub
            End Try

            ' The location label uses TAFiles with False as its first argument, while the copy
            ' used True, so the stored location string can differ from the path written to.
            CAMlblLinkedFileLocationData.Text = TAFiles(False, "CAM", "", True) & CAMLFInvoice & "\"
            CAMlblLinkedFileInvoiceNumberData.Text = CAMLFInvoice
            CAMlblLinkedFileTypeData.Text = "CAM"

            'Update Database
            Try
                ' Start of the shared lock-retry pattern. DBLocked keeps the loop running,
                ' DBLockedProceed records whether the work may continue, and DBLockedRetry counts
                ' lock failures since the last prompt.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                Do While DBLocked

                    Try
                        ' The dataset is saved first and then cleared and refilled, so the new
                        ' row's database-assigned values reach the form only after a successful
                        ' round trip.
                        UpdateLinkedFilesDataSet()

                        'Reload Dataset
                        DS_Linked_Files1.Clear()
                        DA_Linked_Files.Fill(DS_Linked_Files1)

                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        ' Only errors that DBException accepts are treated as locks and retried.
                        ' In this handler other errors are logged and end the loop with
                        ' DBLockedProceed False, without a message box.
                        If DBException(ex.Message.ToString) Then
                            ' Trace: failures 1 to 5 log "Retry 1 of 5" through "Retry 5 of 5" and
                            ' leave DBLockedRetry at 5. The sixth failure asks the user; Yes
                            ' resets the count and the cycle starts again, and No stops with
                            ' DBLockedFail set.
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
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' This spins until DBLockedPause becomes False, then arms it again
                                ' so the next retry also waits.
                                Do While DBLockedPause

                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": CAM LinkedAdd (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True

                        End If
                    End Try
                Loop
                ' The flags go back to their resting values so the next routine using this pattern
                ' starts armed.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": CAM LinkedAdd (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' DBLockedProceed is False here only if the user gave up waiting or a non-lock error
            ' occurred. The list is rebuilt from a query filtered to this invoice and the CAM
            ' type.
            If DBLockedProceed Then
                OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & SQLStringPrepSQL(CAMLFInvoice) & "' AND LINKED_FILE_TYPE = 'CAM'"

                FillFileListView()

            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If

            ' This is the matching decrement for the increment at entry. Only when no operation
            ' remains is WorkingBit cleared.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False

                'Processing Jobs Completed, Terminate Thread if not already done
                xp = Nothing
                System.GC.Collect()
            End If
        End If

    End Sub

    Private Sub CAMbtnLinkedOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnLinkedOpen.Click
        ' Without a selection there is no row to read the file name from, so the method stops
        ' before building a path.
        If CAMlvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to view", MsgBoxStyle.OkOnly, "No file selected")
            Exit Sub
        End If

        ' The second column of the list item holds the stored file name, which may carry the time
        ' prefix, and it is joined to the invoice folder. The folder comes from the current
        ' CAMLFInvoice, not from the location column.
        Dim filePath As String = TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\" & CAMlvwFileNameLoc.SelectedItems(0).SubItems(1).Text

        ' A missing file is reported with a re-link hint instead of being passed to
        ' OpenFileForViewing.
        If System.IO.File.Exists(filePath) Then
            Try
                OpenFileForViewing(filePath)
                Exit Sub

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": CAM LinkedOpen")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
            ProcessingPause = False
        End If
    End Sub

    Private Sub CAMbtnLinkedRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAMbtnLinkedRemove.Click
        Dim frmLinkedFileDelete As LinkedFileDelete

        ' Without a selection, the method stops before any dialog is shown or the counter changes.
        If CAMlvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "Nothing Selected")
            Exit Sub
        End If

        ' RowID is form-level state taken from the first column of the selected item. It is set
        ' before the dialog opens so the dialog runs with that row as RowID.
        RowID = CAMlvwFileNameLoc.SelectedItems(0).Text
        frmLinkedFileDelete = New LinkedFileDelete
        ' The dialog is modal, so the reload below runs only after it closes, whatever the user
        ' chose there. This method itself deletes nothing.
        frmLinkedFileDelete.ShowDialog(Me)

        'Processing Model ON
        WorkingBit = True
        ' Same processing-counter entry as the add handler. It is balanced by the decrement at the
        ' end of this method.
        XProcessCount += 1
        Dim xp As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xp.Start()
        End If

        Try
            ' Opened here when closed, and closed in Finally on every path, including a rethrown error.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked

                Try
                    'Reload Dataset
                    DS_Linked_Files1.Clear()
                    DA_Linked_Files.Fill(DS_Linked_Files1)

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Unlike the add handler, non-lock errors are rethrown here, so the outer
                    ' catch shows them to the user after logging.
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": CAM LinkedRemove (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            Loop
            ' Reached only when the loop ends without a rethrow. The flags are restored to their
            ' resting values.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": CAM LinkedRemove (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally
            OleDbConnection1.Close()

        End Try

        ' A rethrown error skips the flag reset at 294, but DBLockedProceed is already False, so
        ' the list is not refreshed and the failure is only logged.
        If DBLockedProceed Then
            OleDbSelectCommand3.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & SQLStringPrepSQL(CAMLFInvoice) & "' AND LINKED_FILE_TYPE = 'CAM'"

            FillFileListView()

        Else
            AppendSB("Load Dataset Failed - CustomerAccountManager")

        End If

        ' The matching decrement for the entry at 230. WorkingBit clears only when the count falls
        ' to zero.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            'Processing Jobs Completed, Terminate Thread if not already done
            xp = Nothing
            System.GC.Collect()
        End If
    End Sub

    Private Sub Load_tbl_COMPANY_INFO()
        'Populate PickList for Company Profiles
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' When CheckDBConnection fails, a synthetic exception is thrown into the same
                    ' catch. It is retried as a lock only if DBException accepts its message.
                    If CheckDBConnection(True) Then
                        ' The select text is rebuilt from FieldList_tbl_COMPANY_INFO on every
                        ' attempt, so the columns loaded follow that function.
                        DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO"
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        'Clear and Load Data Table
                        DS_tbl_COMPANY_INFO1.Clear()
                        ' Clear before Fill makes the picklist table hold only the current rows
                        ' instead of rows added on top of an earlier load.
                        DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
                    Else
                        Dim E As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw E
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' A non-lock error leaves the loop through this rethrow. The inner Finally
                        ' still closes the connection before the outer catch reports it.
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, including failed ones, so each
                    ' retry reopens it at the Open call above.
                    OleDbConnection1.Close()

                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_COMPANY_INFO")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then

        Else

        End If
    End Sub

    Private Function Validate_tbl_BILLING(ByVal parBillingName As String, parCorrectDuplicates As Boolean) As Boolean
        'Used to ensure Unique Entries - also Updates the Billing Combo
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The query matches the exact billing name, so the filled table holds every
                    ' row sharing that name, and its count drives the result below.
                    DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE BILLING_NAME = '" & SQLStringPrepSQL(parBillingName) & "'"
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    'Clear and Load Data Table
                    DS_tbl_BILLING3.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING3)

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_BILLING")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Unlike the other loaders, the connection stays open after each attempt when
                    ' KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()

                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_BILLING")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The function returns True only when the load succeeded and no row has this name. It
        ' returns False both for an existing name and for a failed load, so callers cannot tell
        ' the two apart.
        If DBLockedProceed Then
            If Me.BindingContext(DS_tbl_BILLING3, "tbl_BILLING").Count > 0 Then

                If parCorrectDuplicates Then
                    Dim BillName As String

                    Dim i As Integer = 0
                    Dim Count As Integer = Me.BindingContext(DS_tbl_BILLING3, "tbl_BILLING").Count
                    ' With one match there is nothing to rename. The first row keeps its name and
                    ' each later row gets a counter suffix.
                    If Count > 1 Then
                        BillName = DS_tbl_BILLING3.tbl_BILLING(i).BILLING_NAME
                        AppendSB("Duplicate Found: " & BillName & ", Count: " & Count)
                        Do While i < Count - 1
                            ' For example, three rows named Smith become Smith, Smith (1) and
                            ' Smith (2). The renamed rows are then saved through
                            ' Save_tbl_BILLING(3).
                            DS_tbl_BILLING3.tbl_BILLING(i + 1).BILLING_NAME = BillName & " (" & (i + 1).ToString & ")"
                            i += 1
                        Loop
                        Save_tbl_BILLING(3)
                    End If
                End If

                ' The result stays False even after renaming, because the requested name is still
                ' taken by the first row.
                Return False
            Else
                Return True

            End If
        Else
            Return False

        End If
    End Function

End Class
