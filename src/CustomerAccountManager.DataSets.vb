' Loads and saves the billing rows held in the form's typed datasets through DA_tbl_BILLING, and
' the linked-file rows through DA_Linked_Files. Each save follows one pattern: end the current
' binding edit, take GetChanges as a copy, send the copy through the adapter, then Merge it back
' and call AcceptChanges on the bound dataset. Four of the methods wrap their database work in a
' retry loop driven by the class fields DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and
' DBLockedPause. Each loop sets these fields on entry and resets them on a normal exit.
' DBException decides whether an error counts as a lock. Status and error text goes to AppendSB
' followed by LogGSB, and ProcessingPause and SplashPause are raised only while a message box is
' open.
Imports System.Data.OleDb

Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves pending edits of DS_tbl_BILLING2 (parDSID 2) or DS_tbl_BILLING3 (parDSID 3); any other
    ''' value saves nothing and leaves the loop on its first pass. The outer Catch logs and shows
    ''' every error that escapes the loop and never rethrows, so the caller sees no exception and
    ''' must read DBLockedFail instead.
    ''' </summary>
    Private Sub Save_tbl_BILLING(ByVal parDSID As Integer)
        Try
            ' DBLocked True keeps the loop running until a pass succeeds or gives up; DBLockedFail
            ' is set True only when the method gives up.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try

                    ' update rows that have been changed
                    ' Find out which dataset is passed and then
                    ' call EndCurrentEdit on the binding context manager 
                    ' for the table. 
                    Select Case parDSID
                        Case 2
                            ' EndCurrentEdit pushes the row being edited into the dataset so
                            ' GetChanges can see it; the New instance is replaced at once, and
                            ' GetChanges returns Nothing when nothing changed.
                            Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").EndCurrentEdit()
                            Dim CheckUpdates As New DS_tbl_BILLING
                            CheckUpdates = DS_tbl_BILLING2.GetChanges()
                            If CheckUpdates IsNot Nothing Then
                                Try
                                    ' A failed CheckDBConnection becomes an exception, so it
                                    ' reaches the loop's Catch by the same route as an adapter
                                    ' failure and DBException decides whether it is treated as a
                                    ' lock.
                                    If CheckDBConnection(True) = True Then
                                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                        ' Update accepts the written rows only inside the copy;
                                        ' Merge brings any refreshed values back and AcceptChanges
                                        ' clears DS_tbl_BILLING2's pending state, so a later save
                                        ' does not send the same rows again.
                                        DA_tbl_BILLING.Update(CheckUpdates)
                                        DS_tbl_BILLING2.Merge(CheckUpdates)
                                        DS_tbl_BILLING2.AcceptChanges()
                                    Else
                                        Dim ex1 As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                        Throw ex1
                                    End If
                                Catch ex As Exception
                                    ' This rethrow only hands the error to the loop's Catch below,
                                    ' after Finally has closed the connection.
                                    Throw ex
                                Finally
                                    OleDbConnection1.Close()
                                End Try
                            End If
                        Case 3
                            Me.BindingContext(DS_tbl_BILLING3, "tbl_BILLING").EndCurrentEdit()
                            Dim CheckUpdates As New DS_tbl_BILLING
                            CheckUpdates = DS_tbl_BILLING3.GetChanges()
                            If CheckUpdates IsNot Nothing Then
                                Try
                                    If CheckDBConnection(True) = True Then
                                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                        DA_tbl_BILLING.Update(CheckUpdates)
                                        DS_tbl_BILLING3.Merge(CheckUpdates)
                                        DS_tbl_BILLING3.AcceptChanges()
                                    Else
                                        Dim ex1 As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                        Throw ex1
                                    End If
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    ' Reached after a successful write or when there were no changes; either way
                    ' DBLocked False ends the loop.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Retry trace: retries 0 to 4 log "Retry 1 of 5" through "Retry 5 of 5". The
                    ' sixth locked failure finds DBLockedRetry at 5 and asks the user. No ends the
                    ' loop with DBLockedFail True; Yes resets the count, so five more retries pass
                    ' before the next prompt.
                    If DBException(ex.Message.ToString) = True Then
                        ' Handle Locked Database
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
                            ' This empty loop spins until DBLockedPause becomes False, which no
                            ' line in this method does; setting it True again afterwards makes the
                            ' next retry wait too.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If

                    Else
                        ' For a non-lock error with IsAccountNumber False, the error is logged and
                        ' rethrown to the outer Catch. With IsAccountNumber True, the flag is
                        ' cleared and the error dropped, so only one error is absorbed per setting
                        ' of the flag.
                        If IsAccountNumber = False Then
                            AppendSB(Name.ToString & ": Save_BILLING")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        Else
                            IsAccountNumber = False
                        End If

                        If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        DBLocked = False
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Puts the shared fields back to the state the retry loops here start from,
            ' DBLockedPause included.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_BILLING")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Refills DS_tbl_BILLING1 when DS1 is True and DS_tbl_BILLING2 otherwise. Clear comes first so
    ''' that rows deleted in the database do not linger, and so that Fill cannot append duplicates
    ''' to a table without a primary key.
    ''' </summary>
    Public Sub ReloadDataSet(ByVal DS1 As Boolean)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    If DS1 = True Then
                        DS_tbl_BILLING1.Clear()
                        DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    Else
                        DS_tbl_BILLING2.Clear()
                        DA_tbl_BILLING.Fill(DS_tbl_BILLING2)
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Same lock handling as Save_tbl_BILLING, with one difference: LogGSB also
                    ' runs after each prompt.
                    If DBException(ex.Message.ToString) = True Then
                        ' Handle Locked Database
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
                            LogGSB()
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If

                    Else
                        ' A non-lock error is logged and shown in a message box, then the loop
                        ' ends without a rethrow. Because Clear already ran, the dataset may be
                        ' left empty or only partly filled.
                        AppendSB(Name.ToString & ": ReloadDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ProcessingPause = True
                        MsgBox("The Tow Administrator has detected the following error while accessing the database:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error Detected")
                        ProcessingPause = False

                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": ReloadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' XProcessCount counts nested calls. Only the outermost call, with the count at 1 after the
    ''' increment, starts the ClassXProcessing instance and splash progress; nested calls create an
    ''' instance but never start it. Example: a call made while another is running raises the count
    ''' to 2, starts nothing, and on exit drops it back to 1, leaving WorkingBit True.
    ''' </summary>
    Public Sub LoadSubDataSet()
        WorkingBit = True
        XProcessCount += 1
        Dim wp As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            wp.Start()
        End If
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    DS_tbl_BILLING2.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING2)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Handle Locked Database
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
                            ' Here the count is logged before the increment, so the first retry
                            ' reads "Retry 0 of 5"; the prompt still comes on the sixth locked
                            ' failure.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If

                    Else
                        ' Non-lock errors are only logged here, with no message box and no
                        ' rethrow. DBLockedProceed False makes the checkbox update below skip.
                        AppendSB(Name.ToString & ": LoadSubDataset (1)")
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
            AppendSB(Name.ToString & ": LoadSubDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False after a non-lock error or after the user declines to wait, so
        ' the checkbox is set only after a completed fill.
        If DBLockedProceed = True Then

            ' An empty label leaves the box unchecked. Otherwise CBool converts the text: for
            ' example "True" or "1" checks the box, and "False" or "0" clears it.
            If CAMlblInactiveData.Text = "" Then
                CAMchkInactive.Checked = False
            Else
                CAMchkInactive.Checked = CBool(CAMlblInactiveData.Text)
            End If
        End If
        LogGSB()
        XProcessCount -= 1
        ' Only the outermost call clears WorkingBit, releases wp and forces a collection; clamping
        ' at zero keeps an unmatched decrement from going negative.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            wp = Nothing

            System.GC.Collect()
        End If
    End Sub




    ''' <summary>
    ''' SaveFailureReason is only written on failure paths, so the caller's own value stands when
    ''' the first attempt succeeds. Code 1 is written on each locked attempt and is not cleared if a
    ''' later retry succeeds.
    ''' </summary>
    Public Sub SaveDataset(ByRef SaveFailureReason As Integer)
        'Reason code 1 = Cannot Save
        'Reason code 2 = Primary Key Violation - Duplicate Customer
        'Reason code 3 = Other Failure
        Dim SaveOK As Boolean = True

        NoNulls()

        ' An unchanged name skips Validate_tbl_BILLING entirely, and SaveOK stays True.
        If InitCompanyName <> CAMtxtCustomerName.Text Then SaveOK = Validate_tbl_BILLING(CAMtxtCustomerName.Text, False)

        If SaveOK = False Then
            ' Nothing is written in this branch; SaveComments and UpdateDataSet are both skipped.
            DBLockedProceed = False
            SaveFailureReason = 2 ' Primary Key Violation, prevent transaction
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Customer Code or Customer Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Customer")
            ProcessingPause = False
            SplashPause = False

        Else

            ' SaveComments runs before the SubFormLoading and NoEvents checks, so it runs even
            ' when the dataset update below is skipped.
            SaveComments()
            If SubFormLoading = False Then

                If NoEvents = False Then
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False

                    Do While DBLocked
                        Try
                            ' UpdateDataSet does the actual commit; whatever it rethrows arrives
                            ' in this Catch.
                            UpdateDataSet()
                            If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                            DBLocked = False
                        Catch ex As Exception
                            If DBException(ex.Message.ToString) = True Then
                                SaveFailureReason = 1 ' Cannot Lock results Database in Use
                                ' Handle Locked Database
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
                                    AppendSB("Database is Locked, Retry " & DBLockedRetry & " of 5 in One Moment...")
                                    DBLockedRetry += 1
                                    Do While DBLockedPause = True
                                    Loop
                                    DBLockedPause = True
                                End If

                            Else
                                ' Like with surrounding * matches the phrase anywhere in the
                                ' message. Key or unique violations are reported as a duplicate
                                ' customer, while anything else is logged as reason 3. Either way
                                ' the loop ends without a retry or a rethrow, so the caller learns
                                ' of the failure only through SaveFailureReason and DBLockedFail.
                                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                    SaveFailureReason = 2 ' Primary Key Violation, prevent transaction
                                    ProcessingPause = True
                                    SplashPause = True
                                    MsgBox("The Customer Code or Customer Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Customer")
                                    ProcessingPause = False
                                    SplashPause = False
                                Else
                                    SaveFailureReason = 3 ' Other Failure
                                    AppendSB(Me.Name.ToString & ": SaveDataset")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                End If

                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            End If
                        End Try
                    Loop
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Commits DS_tbl_BILLING2 without any retry loop; errors are logged and rethrown to the caller
    ''' unless IsAccountNumber is set.
    ''' </summary>
    Sub UpdateDataSet()
        Dim CheckUpdates As New DS_tbl_BILLING
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").EndCurrentEdit()

        ' GetChanges returns Nothing when no row is added, modified or deleted, and then nothing
        ' is sent.
        CheckUpdates = DS_tbl_BILLING2.GetChanges()
        If CheckUpdates IsNot Nothing Then
            Try
                ' If UpdateDataSource absorbs an error because IsAccountNumber is set, control
                ' still reaches the Merge and AcceptChanges below.
                UpdateDataSource(CheckUpdates)
                ' Merge the updates to the original dataset 
                ' and call AcceptChanges.
                DS_tbl_BILLING2.Merge(CheckUpdates)
                DS_tbl_BILLING2.AcceptChanges()
            Catch ex As Exception

                ' The Else branch is reached only while IsAccountNumber is still True, which means
                ' UpdateDataSource did not clear it and the error came after the adapter update.
                ' Constraints are then switched off and the merge is repeated, and
                ' EnforceConstraints stays False on DS_tbl_BILLING2 afterwards.
                If IsAccountNumber = False Then
                    AppendSB(Me.Name.ToString & ": UpdateDataset")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    Throw ex
                Else
                    IsAccountNumber = False
                    DS_tbl_BILLING2.EnforceConstraints = False
                    DS_tbl_BILLING2.Merge(CheckUpdates)
                    DS_tbl_BILLING2.AcceptChanges()
                End If
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Writes ChangedRows through DA_tbl_BILLING; Nothing sends nothing. With IsAccountNumber True,
    ''' an adapter error is dropped and the flag cleared, so the caller carries on as if the write
    ''' worked.
    ''' </summary>
    Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_BILLING)
        Try
            ' Reopen the connection if you've closed.
            If ChangedRows IsNot Nothing Then
                ' Opened here when closed (KeepDBConnectionOpen can leave it open). Finally closes
                ' it again on every path.
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_tbl_BILLING.Update(ChangedRows)
            End If
        Catch ex As Exception

            If IsAccountNumber = False Then
                AppendSB(Me.Name.ToString & ": UpdateDatasource")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            Else
                IsAccountNumber = False
            End If

        Finally
            OleDbConnection1.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same commit pattern for DS_Linked_Files1 through DA_Linked_Files, with no
    ''' IsAccountNumber branch and no retry loop. An error from UpdateLinkedFilesDataSource is
    ''' logged there and again here before being rethrown.
    ''' </summary>
    Sub UpdateLinkedFilesDataSet()
        Dim CheckUpdates As New DS_Linked_Files
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the labels into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()

        CheckUpdates = DS_Linked_Files1.GetChanges()
        If CheckUpdates IsNot Nothing Then
            Try
                UpdateLinkedFilesDataSource(CheckUpdates)
                ' Merge the updates to the original dataset 
                ' and call AcceptChanges.
                DS_Linked_Files1.Merge(CheckUpdates)
                DS_Linked_Files1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateLinkedFilesDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The connection is opened only when closed, and Finally closes it on every path, whether the
    ''' write succeeds or fails.
    ''' </summary>
    Sub UpdateLinkedFilesDataSource(ByVal ChangedRows As DS_Linked_Files)
        Try
            ' Reopen the connection if you've closed.
            If ChangedRows IsNot Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_Linked_Files.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": UpdateLinkedFilesDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Asks before keeping pending edits. Yes writes them through UpdateDataSource with no retry,
    ''' logging and rethrowing any error. No calls RejectChanges and then Clear, so DS_tbl_BILLING2
    ''' holds no rows until it is refilled, for example by LoadSubDataSet or ReloadDataSet(False).
    ''' </summary>
    Sub CheckDSChanges()
        ' Test whether there are changes and then
        ' reset the dataset. 
        Dim CheckUpdates As New DS_tbl_BILLING
        ' Only EndCurrentEdit runs here, without the ValidateChildren call that UpdateDataSet
        ' makes before it.
        Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").EndCurrentEdit()

        CheckUpdates = DS_tbl_BILLING2.GetChanges()
        If CheckUpdates IsNot Nothing Then
            If MsgBox("Changes to this record have been detected, do you wish to save your changes?", MsgBoxStyle.YesNo, "Changes Detected") = MsgBoxResult.Yes Then

                Try
                    UpdateDataSource(CheckUpdates)
                    ' Merge the updates to the original dataset 
                    ' and call AcceptChanges.
                    DS_tbl_BILLING2.Merge(CheckUpdates)
                    DS_tbl_BILLING2.AcceptChanges()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": CheckDSChanges")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    Throw ex
                End Try
            Else
                DS_tbl_BILLING2.RejectChanges()
                DS_tbl_BILLING2.Clear()
            End If
        End If
    End Sub


End Class
