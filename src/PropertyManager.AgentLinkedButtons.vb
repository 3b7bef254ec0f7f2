' Handles the property manager form's Apply, Cancel, authorized-agent and linked-file buttons.
' Apply either saves and closes, or saves while editing, rebuilds the property query and reloads.
' Cancel discards dataset changes. The agent and linked-file buttons open dialogs or copy a file,
' then refresh their list views from a query filtered to the current invoice and type PAM. Each
' long operation is bracketed by the shared XProcessCount/WorkingBit counter, and only the
' outermost caller starts the splash. Database reads retry in a loop driven by the shared
' DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause fields.
Imports System.Text

Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two paths keyed on InEdit: outside edit mode a successful save closes the form, while inside
    ''' edit mode the fields are validated first, the form stays open and the property list is
    ''' reloaded.
    ''' </summary>
    Private Sub PAMbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnApply.Click
        ' After SaveDataset the Select Case reads this value as 1 = database lock, 2 = duplicate
        ' record, 3 = other error; any other value appends nothing to the status buffer.
        Dim XDBAResult As Integer
        ' Starts True so a successful save closes the form; any failure branch sets it False so
        ' the user can correct the data.
        Dim XClose As Boolean = True
        If InEdit = False Then
            WorkingBit = True
            ' The counter allows nesting: only when this call brings it to 1 is the splash reset
            ' and started. If another operation is already running, the count becomes 2 and Start
            ' is skipped.
            XProcessCount += 1
            Dim XlocalProcess As New ClassXProcessing(10)
            ' Using <= 1 and then forcing 1 also clamps a count that has drifted to zero or below
            ' back to 1.
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XlocalProcess.Start()
            End If
            SplashProgress = 30
            SaveDataset(XDBAResult)
            SplashProgress = 90
            ' DBLockedProceed is read as the outcome of SaveDataset; False means the save did not
            ' go through, so the result code decides the message.
            If DBLockedProceed = True Then
            Else
                XClose = False
                Select Case XDBAResult
                    Case 1
                        ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                        ProcessingPause = False
                        AppendSB("Load Dataset Failed - DBLock")
                    Case 2
                        AppendSB("Load Dataset Failed - Duplicate Record")
                        ' A duplicate record is reported by moving focus to the property name, so
                        ' the user can change the conflicting value.
                        PAMtxtPropertyName.Focus()
                    Case 3
                        AppendSB("Load Dataset Failed - Other Error")
                End Select
            End If
            LogGSB()
            ' Only the call that brings the count back to zero clears WorkingBit and releases its
            ' splash object. With two nested operations, the inner one goes 2→1 and leaves
            ' WorkingBit set.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XlocalProcess = Nothing
                GC.Collect()
            End If
            ' Closing happens after the counter is unwound, so WorkingBit is already cleared when
            ' the form goes away.
            If XClose = True Then
                Close()
            End If
            ' Leaves before the edit-mode branch; the Else below runs only when InEdit is True.
            Exit Sub
        Else
            Dim XContinue As Boolean = True
            ' Both blank checks run before XContinue is tested, so a user with both fields empty
            ' sees both messages.
            If PAMtxtAccountNumber.Text = "" Then
                XContinue = False
                MsgBox("Account Code cannot be blank", 0, "Blank Account Code")
            End If
            If PAMtxtPropertyName.Text = "" Then
                XContinue = False
                MsgBox("Property Name cannot be blank", 0, "Blank Property Name")
            End If
            If XContinue = True Then
                WorkingBit = True
                XProcessCount += 1
                Dim XlocalProcess As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    XlocalProcess.Start()
                End If
                SplashProgress = 30
                SaveDataset(XDBAResult)
                SplashProgress = 90
                ' Same failure handling as the non-edit path, except focus is not moved and the
                ' form stays in edit mode.
                If DBLockedProceed = False Then

                    XClose = False
                    Select Case XDBAResult
                        Case 1
                            ProcessingPause = True
                            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                            ProcessingPause = False
                            AppendSB("Load Dataset Failed - DBLock")
                        Case 2
                            AppendSB("Load Dataset Failed - Duplicate Record")
                        Case 3
                            AppendSB("Load Dataset Failed - Other Error")
                    End Select
                Else
                    ' All three database types build the same SELECT here; only the WHERE clause
                    ' appended below differs by type.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY"
                        Case "SQL"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY"
                        Case Else
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY"
                    End Select

                    ' When inactive properties are hidden, the SQL type compares PROPERTY_INACTIVE
                    ' to 0 and the other types compare it to False. For example, SQL with the box
                    ' unchecked ends "... FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0) ORDER BY
                    ' PROPERTY_NAME ASC".
                    If PAMchkShowInactive.Checked = False Then
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                DA_tbl_PROPERTY.SelectCommand.CommandText = DA_tbl_PROPERTY.SelectCommand.CommandText & " WHERE (PROPERTY_INACTIVE = False) ORDER BY PROPERTY_NAME ASC"
                            Case "SQL"
                                DA_tbl_PROPERTY.SelectCommand.CommandText = DA_tbl_PROPERTY.SelectCommand.CommandText & " WHERE (PROPERTY_INACTIVE = 0) ORDER BY PROPERTY_NAME ASC"
                            Case Else
                                DA_tbl_PROPERTY.SelectCommand.CommandText = DA_tbl_PROPERTY.SelectCommand.CommandText & " WHERE (PROPERTY_INACTIVE = False) ORDER BY PROPERTY_NAME ASC"
                        End Select
                    Else
                        DA_tbl_PROPERTY.SelectCommand.CommandText = DA_tbl_PROPERTY.SelectCommand.CommandText & " ORDER BY PROPERTY_NAME ASC"
                    End If

                    ' If NoEvents is already set by a caller, it is left alone. Otherwise it is
                    ' raised around the reload and cleared afterwards, so a caller's suppression
                    ' is never switched off here.
                    If NoEvents = True Then
                        ReloadDataSet(True)
                    Else
                        NoEvents = True
                        ReloadDataSet(True)
                        NoEvents = False
                    End If
                    ' Checked again after the reload. When False, the combo and list view are not
                    ' refreshed and a lock message is shown instead.
                    If DBLockedProceed = True Then
                        If NoEvents = True Then
                            ComboSelect()
                        Else
                            NoEvents = True
                            ComboSelect()
                            NoEvents = False
                        End If
                        FillListView()
                    Else
                        ProcessingPause = True
                        MsgBox("A Database Lock was Encountered While Accessing the Database.", MsgBoxStyle.OkOnly, "Database Access Failed")
                        ProcessingPause = False
                        AppendSB("Load Dataset Failed")
                    End If
                    ' Edit mode is left whether or not the reload hit a lock.
                    ExitEdit()
                End If
                LogGSB()
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    XlocalProcess = Nothing
                    GC.Collect()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' In edit mode, DS_tbl_PROPERTY2 is emptied and its changes rejected before leaving edit mode,
    ''' and the form stays open. Outside edit mode, changes in both property datasets are rejected
    ''' and the form closes.
    ''' </summary>
    Private Sub IMPbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnCancel.Click
        If InEdit = True Then
            DS_tbl_PROPERTY2.Clear()
            DS_tbl_PROPERTY2.RejectChanges()
            ExitEdit()
        Else
            DS_tbl_PROPERTY2.RejectChanges()
            DS_tbl_PROPERTY1.RejectChanges()
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Agents are keyed by invoice number, so adding one is refused until an account number is
    ''' entered.
    ''' </summary>
    Private Sub PAMbtnAgentAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnAgentAdd.Click
        If PAMtxtAccountNumber.Text = "" Then
            MsgBox("An Account Number is required before adding any Authorized Agents", 0, "Account Number Required")
            Exit Sub
        Else
            ' RowID and IPType are shared fields set before the modal dialog opens, so the dialog
            ' can read which invoice and party type it works on.
            RowID = PAMIPInvoice
            IPType = "PAM"
            Dim AgentDialog As New IPAdd
            AgentDialog.ShowDialog(Me)
            ' Runs after the modal dialog returns. Single quotes are doubled so an invoice value
            ' such as O'B becomes O''B inside the SQL literal, and the query is set before
            ' FillIPListView refreshes the agent list.
            DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & Replace(PAMIPInvoice, "'", "''") & "' AND IP_TYPE = 'PAM'"
            FillIPListView()
        End If
    End Sub

    ''' <summary>
    ''' The text of the first selected item's first column becomes RowID; only the first item is
    ''' used when several are selected.
    ''' </summary>
    Private Sub PAMbtnAgentEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnAgentEdit.Click
        If PAMlvwIP.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to edit", 0, "No contact selected")
            Exit Sub
        End If
        IPType = "PAM"
        RowID = PAMlvwIP.SelectedItems(0).Text
        Dim AgentDialog As New IPEdit
        AgentDialog.ShowDialog(Me)
        DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & Replace(PAMIPInvoice, "'", "''") & "' AND IP_TYPE = 'PAM'"
        FillIPListView()
    End Sub

    ''' <summary>
    ''' Follows the same pattern as edit: pick the first selected row, set IPType and RowID, show
    ''' the modal dialog, then rebuild the PAM agent query and refresh.
    ''' </summary>
    Private Sub PAMbtnAgentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnAgentDelete.Click
        If PAMlvwIP.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to edit", 0, "No contact selected")
            Exit Sub
        End If
        IPType = "PAM"
        RowID = PAMlvwIP.SelectedItems(0).Text
        Dim AgentDialog As New IPDelete
        AgentDialog.ShowDialog(Me)
        DA_IP.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = '" & Replace(PAMIPInvoice, "'", "''") & "' AND IP_TYPE = 'PAM'"
        FillIPListView()
    End Sub

    ''' <summary>
    ''' Copies a user-chosen file into the invoice's server folder, adds a tbl_LINKED_FILES row
    ''' described by the form labels, saves it under lock retry, then refreshes the linked-file
    ''' list.
    ''' </summary>
    Private Sub PAMbtnLinkedAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnLinkedAdd.Click
        Dim XOpen As New OpenFileDialog

        XOpen.RestoreDirectory = True
        XOpen.CheckFileExists = True
        XOpen.CheckPathExists = True
        XOpen.InitialDirectory = "c:\"
        XOpen.Multiselect = False
        XOpen.ShowHelp = False
        XOpen.Title = "Locate File to Link"

        ' Nothing happens if the dialog is cancelled; the counter is touched only after a file is
        ' chosen.
        If XOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            WorkingBit = True
            XProcessCount += 1
            Dim XlocalProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XlocalProcess.Start()
            End If
            Try
                ' Commits any pending edit on the current linked-file row, then starts a new one
                ' for the labels set below. A failure here is logged and shown, but the copy still
                ' proceeds.
                BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": PAM LinkedAdd (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' The invoice folder is checked before ServerDir is built and the file is copied into
            ' it.
            CheckInvoiceDir("PAM", PAMLFInvoice)
            Dim ServerDir As String = TAFiles(True, "PAM", "", True) & PAMLFInvoice & "\"
            Try
                ' If a file of that name already exists, the copy is renamed with a time prefix in
                ' HHmmss form. For example, report.pdf copied at 14:05:09 becomes
                ' 140509_report.pdf, and the label shows the same name.
                If System.IO.File.Exists(ServerDir & GetFileName(XOpen.FileName)) = True Then
                    Dim XSB As New StringBuilder
                    Dim LNow As Date = Now
                    XSB.Insert(0, Format(LNow, "HH"))
                    XSB.Append(Format(LNow, "mm"))
                    XSB.Append(Format(LNow, "ss"))
                    System.IO.File.Copy(XOpen.FileName, ServerDir & XSB.ToString & "_" & GetFileName(XOpen.FileName))
                    PAMlblLinkedFileNameData.Text = XSB.ToString & "_" & GetFileName(XOpen.FileName)
                Else
                    System.IO.File.Copy(XOpen.FileName, ServerDir & GetFileName(XOpen.FileName))
                    PAMlblLinkedFileNameData.Text = GetFileName(XOpen.FileName)
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": PAM LinkedAdd (4)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
                BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").CancelCurrentEdit()
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    XlocalProcess = Nothing
                    GC.Collect()
                End If
                Exit Sub
            End Try
            ' The location label is built with TAFiles' first argument False, whereas the copy
            ' target above used True.
            PAMlblLinkedFileLocationData.Text = TAFiles(False, "PAM", "", True) & PAMLFInvoice & "\"
            PAMlblLinkedFileInvoiceNumberData.Text = PAMLFInvoice
            PAMlblLinkedFileTypeData.Text = "PAM"
            Try
                ' The flags are reset before the loop: DBLocked True keeps it looping, and
                ' DBLockedProceed True is the assumed outcome unless the user gives up or a
                ' non-lock error occurs.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        ' Saves the pending linked-file row, then clears and refills the dataset.
                        ' Reaching DBLocked = False is the loop's success exit.
                        UpdateLinkedFilesDataSet()
                        DS_Linked_Files1.Clear()
                        DA_Linked_Files.Fill(DS_Linked_Files1)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        ' DBException decides whether the failure counts as a lock. Only locks are
                        ' retried; any other error ends the loop as a failure.
                        If DBException(ex.Message.ToString) = True Then
                            ' Trace: the first five lock failures log "Retry 1 of 5" through
                            ' "Retry 5 of 5". The sixth asks the user. Yes resets the count so the
                            ' cycle starts again at "Retry 1 of 5", while No stops with
                            ' DBLockedProceed False.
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Waits until DBLockedPause becomes False, then sets it True
                                ' again, so the next retry waits once more.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' A non-lock error is logged and the loop ends as a failure. The user
                            ' sees the "Update Database Failed" message below rather than the
                            ' error details.
                            AppendSB(Me.Name.ToString & ": PAM LinkedAdd (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                End While
                ' Returns the lock flags to their starting state for the next loop.
                ' DBLockedProceed keeps the outcome that the check below reads.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": PAM LinkedAdd (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' On success the linked-file query is rebuilt for this invoice and type PAM, with
            ' quotes doubled, before FillFileListView refreshes the list.
            If DBLockedProceed = True Then
                DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & Replace(PAMLFInvoice, "'", "''") & "' AND LINKED_FILE_TYPE = 'PAM'"
                FillFileListView()
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If
            ' Unwinds the process counter on the normal path; the copy-failure branch above did
            ' its own unwinding before leaving.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XlocalProcess = Nothing
                GC.Collect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected linked file with the program Windows associates with its type.
    ''' </summary>
    Private Sub PAMbtnLinkedOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnLinkedOpen.Click
        If PAMlvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to view", 0, "No file selected")
            Exit Sub
        End If

        ' The path is the server folder for this invoice plus the file name taken from the
        ' selected row's second column.
        Dim FileLoc As String = TAFiles(True, "PAM", "", True) & PAMLFInvoice & "\" & PAMlvwFileNameLoc.SelectedItems(0).SubItems(1).Text

        ' A missing file is reported with a request to re-link it, and no process is started.
        If System.IO.File.Exists(FileLoc) = True Then
            Try
                System.Diagnostics.Process.Start(FileLoc)
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": PAM LinkedOpen")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
            ProcessingPause = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the delete dialog for the selected linked-file row, then reloads the linked-file
    ''' dataset under lock retry and refreshes the list.
    ''' </summary>
    Private Sub PAMbtnLinkedRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PAMbtnLinkedRemove.Click
        If PAMlvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", 0, "Nothing Selected")
            Exit Sub
        End If
        ' The first column of the first selected row becomes RowID, which the delete dialog can
        ' read.
        RowID = PAMlvwFileNameLoc.SelectedItems(0).Text
        Dim xx As New LinkedFileDelete
        xx.ShowDialog(Me)
        WorkingBit = True
        XProcessCount += 1
        Dim XlocalProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XlocalProcess.Start()
        End If
        Try
            Try
                ' Unlike LinkedAdd, this reload opens OleDbConnection1 explicitly; the outer
                ' Finally closes it on every exit path from the retry block.
                OleDbConnection1.Open()
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        DS_Linked_Files1.Clear()
                        DA_Linked_Files.Fill(DS_Linked_Files1)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        ' Uses the same retry rules as LinkedAdd: five logged retries, then a
                        ' Yes/No prompt where Yes restarts the count and No gives up.
                        If DBException(ex.Message.ToString) = True Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": PAM LinkedRemove (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            ' A non-lock error is rethrown after logging, so the catch below shows
                            ' the error dialog and the user sees the details.
                            Throw ex
                        End If
                    End Try
                End While
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": PAM LinkedRemove (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Finally
            ' Runs whether the fill succeeded, the user gave up, or an error was rethrown, so the
            ' connection does not stay open.
            OleDbConnection1.Close()
        End Try
        ' When DBLockedProceed is False, the list is not refreshed and no lock message is shown
        ' here; any error was already reported by the catch above.
        If DBLockedProceed = True Then
            DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & Replace(PAMLFInvoice, "'", "''") & "' AND LINKED_FILE_TYPE = 'PAM'"
            FillFileListView()
        Else
        End If
        ' Unwinds the process counter started before the retry block; only the outermost operation
        ' clears WorkingBit.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XlocalProcess = Nothing
            GC.Collect()
        End If
    End Sub
End Class
