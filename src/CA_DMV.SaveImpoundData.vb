' Commits pending form edits for impound, interested-party, linked-file and California lien data
' to the database through OleDb data adapters. Every save block follows one pattern: end the bound
' edit, copy the changed rows with GetChanges, send them through a data adapter on
' OleDbConnection1, then merge and accept them into the bound dataset. A failure whose message
' DBException classifies as a lock is retried in a loop that waits on the form-level DBLockedPause
' flag, and the user is asked whether to keep waiting. Other failures are logged through AppendSB
' and LogGSB and shown in a dialog. The shared DBLocked, DBLockedRetry, DBLockedProceed and
' DBLockedFail fields are reset at the start of each block, so two blocks running at once would
' overwrite each other's state.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves pending tbl_IMPOUNDS edits. It retries while the database is locked and asks the user
    ''' after five retries. Any other failure is logged and shown in a dialog. The log tags match the
    ''' first block of SaveIMPIPLFDS, so log lines alone do not tell the two methods apart.
    ''' </summary>
    Private Sub Save_DS_IMP_Information()
        Try

            ' Each save starts from a clean shared state: no retries so far, retrying allowed,
            ' DBLocked True so the loop body runs at least once, and DBLockedFail False so a
            ' caller reading it afterwards sees success unless this run sets it.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass is one full save attempt; only success, a No to the wait prompt or a
            ' non-lock error set DBLocked False and end the loop.
            Do While DBLocked = True

                Dim DSchanges As DS_IMP_Information

                Try

                    ' Pushes any value still being typed into a bound control into the current
                    ' tbl_IMPOUNDS row; without this an in-progress edit would not be seen by
                    ' GetChanges and would not be saved.
                    Me.BindingContext(DS_IMP_Information1, "tbl_IMPOUNDS").EndCurrentEdit()

                    DSchanges = New DS_IMP_Information
                    ' GetChanges returns a separate copy holding only added, modified or deleted
                    ' rows, or Nothing when there are none; the object created on the line above
                    ' is replaced either way.
                    DSchanges = DS_IMP_Information1.GetChanges()

                    ' With nothing pending the database is never opened, and the pass still counts
                    ' as a success below.
                    If Not DSchanges Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_Impounds.Update(DSchanges)
                            ' Update works on the copy, not on the bound set, so Merge folds
                            ' values refreshed during the update back into DS_IMP_Information1,
                            ' and AcceptChanges then marks its rows unchanged so a later save does
                            ' not send them again.
                            DS_IMP_Information1.Merge(DSchanges)
                            DS_IMP_Information1.AcceptChanges()
                        Catch ex0 As Exception
                            ' Any failure here, lock or not, is logged and rethrown to the handler
                            ' below, so each locked attempt adds one "(0)" entry to the log before
                            ' it is retried.
                            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (0)")
                            AppendSB("Message: " & ex0.Message)
                            AppendSB("Stack: " & ex0.StackTrace)
                            LogGSB()
                            Throw ex0
                        Finally
                            ' Closes before the retry wait so the connection is not held while
                            ' waiting; the outer Finally also runs on passes where EndCurrentEdit
                            ' or GetChanges throws before Open.
                            OleDbConnection1.Close()
                        End Try
                    End If

                    ' A nonzero count means an earlier pass in this run hit a lock, so the log
                    ' records that it cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception
                    ' Only the message text decides whether the failure counts as a lock; True
                    ' leads to a retry, anything else ends the save.
                    If DBException(ex.Message.ToString) Then
                        ' Example: the first lock logs "Retry 1 of 5" and the count becomes 1;
                        ' after the fifth lock it is 5, so the sixth lock reaches this prompt
                        ' instead of retrying silently.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Do not auto-extend time out wait time on locked database look
                            ProcessingPause = True
                            ' The box is modal, so the loop stops here until the user answers;
                            ' ProcessingPause is True only for that time.
                            Dim stopProcessing As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            ' A No ends the loop without throwing, so no error dialog appears and
                            ' the caller learns of the failure only from DBLockedFail being True.
                            If stopProcessing = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset on either answer; after a Yes the next message reads "Retry 1
                            ' of 5" and a new round of five retries begins before the user is
                            ' asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' DBLockedProceed is False only after a No, which skips the retry message
                        ' and the wait so the loop exits on its next check.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins without sleeping until DBLockedPause becomes False; this
                            ' method only ever sets it True, so the wait ends only when it is
                            ' cleared from outside this loop, and it is skipped if the flag is
                            ' already False.
                            Do While DBLockedPause
                            Loop
                            ' Re-arms the pause so the next locked attempt waits again.
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error ends the save and is rethrown so the outer handler shows
                        ' a dialog. The rows stay pending, and DBLockedFail stays True.
                        DBLockedProceed = False
                        ' Because the exception leaves the loop, the resets after it do not run,
                        ' so DBLocked is left False and DBLockedRetry keeps its count until the
                        ' next save resets them.
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop

            ' Restores the shared lock fields to their defaults after a normal exit, including
            ' after a No; DBLockedFail is left as set so the caller can read the result.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Tag (3) marks this outer handler; the same text is also written by the non-lock
            ' branch of the linked-files block in SaveIMPIPLFDS.
            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal error box is open; the method then
            ' returns normally, so the caller gets no exception.
            ProcessingPause = True
            SplashPause = True
            ' Reached when the lock handling itself throws or when a non-lock error is rethrown
            ' from the loop.
            Dim stopProcessing As MsgBoxResult = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Saves tbl_IMPOUNDS, then tbl_INTERESTED_PARTIES, then tbl_LINKED_FILES, each in its own copy
    ''' of the lock-retry block used by Save_DS_IMP_Information. Each block has its own outer Try,
    ''' so an error dialog or a No to the wait prompt in one block does not stop the next block from
    ''' running. Because each block clears DBLockedFail on entry, the value left after this method
    ''' reflects only the linked-files block.
    ''' </summary>
    Private Sub SaveIMPIPLFDS()

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Dim DSchanges As DS_IMP_Information

                Try

                    Me.BindingContext(DS_IMP_Information1, "tbl_IMPOUNDS").EndCurrentEdit()

                    DSchanges = New DS_IMP_Information
                    DSchanges = DS_IMP_Information1.GetChanges()

                    If Not DSchanges Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Uses the same adapter as Save_DS_IMP_Information; calling both
                            ' writes impound rows once, since the first AcceptChanges leaves
                            ' nothing for the second to send.
                            DA_Impounds.Update(DSchanges)
                            DS_IMP_Information1.Merge(DSchanges)
                            DS_IMP_Information1.AcceptChanges()
                        Catch ex0 As Exception
                            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (0)")
                            AppendSB("Message: " & ex0.Message)
                            AppendSB("Stack: " & ex0.StackTrace)
                            LogGSB()
                            Throw ex0
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Do not auto-extend time out wait time on locked database look
                            ProcessingPause = True
                            Dim stopProcessing As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If stopProcessing = MsgBoxResult.No Then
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
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (1)")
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

            ' Runs only when the loop ends without an exception; the next block sets these fields
            ' again anyway.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            Dim stopProcessing As MsgBoxResult = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Reached even when the impound block failed, so interested-party rows can be written
        ' while related impound rows stay pending.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            ' Clearing DBLockedFail here discards the impound block's result.
            DBLockedFail = False

            Do While DBLocked = True

                Dim DSchanges As DS_IP

                Try

                    Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").EndCurrentEdit()

                    DSchanges = New DS_IP
                    DSchanges = DS_IP1.GetChanges()

                    If Not DSchanges Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Each attempt opens and closes the same OleDbConnection1 used by the
                            ' impound block, so the blocks never hold it at the same time.
                            DA_IP.Update(DSchanges)
                            DS_IP1.Merge(DSchanges)
                            DS_IP1.AcceptChanges()
                        Catch ex0 As Exception
                            ' This block logs under (4) for adapter failures, (2) for non-lock
                            ' errors and (5) in its outer handler.
                            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (4)")
                            AppendSB("Message: " & ex0.Message)
                            AppendSB("Stack: " & ex0.StackTrace)
                            LogGSB()
                            Throw ex0
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Do not auto-extend time out wait time on locked database look
                            ProcessingPause = True
                            Dim stopProcessing As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If stopProcessing = MsgBoxResult.No Then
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
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (2)")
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

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (5)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            Dim stopProcessing As MsgBoxResult = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The linked-files inner handler logs under SaveMPIPLFDS (6) while its outer handler logs
        ' SaveIMPIPLFDS (6), so a log search needs both spellings.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Dim DSchanges As DS_Linked_Files


                Try

                    Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()

                    ' As in the other blocks, a Nothing from GetChanges means no linked-file row
                    ' is pending and the database is not opened.
                    DSchanges = New DS_Linked_Files
                    DSchanges = DS_Linked_Files1.GetChanges()

                    If Not DSchanges Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_Linked_Files.Update(DSchanges)
                            DS_Linked_Files1.Merge(DSchanges)
                            DS_Linked_Files1.AcceptChanges()
                        Catch ex0 As Exception
                            AppendSB(Me.Name.ToString & ": SaveMPIPLFDS (6)")
                            AppendSB("Message: " & ex0.Message)
                            AppendSB("Stack: " & ex0.StackTrace)
                            LogGSB()
                            Throw ex0
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Do not auto-extend time out wait time on locked database look
                            ProcessingPause = True
                            Dim stopProcessing As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If stopProcessing = MsgBoxResult.No Then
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
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' This non-lock tag (3) matches the tag of the outer handler in
                        ' Save_DS_IMP_Information.
                        AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (3)")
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

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (6)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            Dim stopProcessing As MsgBoxResult = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    ''' <summary>
    ''' Saves tbl_LIEN_CA with the same lock-retry loop and writes begin and end markers and whether
    ''' changes were found to the log; parInvoiceNumber only labels the log. Unlike the other saves,
    ''' answering No to the wait prompt throws the lock exception, so the error dialog appears and
    ''' the post-loop resets are skipped.
    ''' </summary>
    Private Sub SaveLienCADS(ByVal parInvoiceNumber As String)
        AppendSB("Begin Save Lien Data: " & parInvoiceNumber)
        ' When using ALT TEXT Entries it is often usefull to save the case record at times when you know some event is happening
        Try
            'Try Catch is inside Do While

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked = True

                Dim DSchanges_IMP As DS_tbl_LIEN_CA


                Try

                    Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").EndCurrentEdit()

                    DSchanges_IMP = New DS_tbl_LIEN_CA
                    DSchanges_IMP = DS_tbl_LIEN_CA1.GetChanges()


                    If Not DSchanges_IMP Is Nothing Then

                        ' The Changes = True or False entries show from the log alone whether a
                        ' call reached the database.
                        AppendSB("Changes = True")

                        Try
                            OleDbConnection1.Open()
                            DA_tbl_LIEN_CA.Update(DSchanges_IMP)
                            DS_tbl_LIEN_CA1.Merge(DSchanges_IMP)
                            DS_tbl_LIEN_CA1.AcceptChanges()
                        Catch ex0 As Exception
                            AppendSB(Me.Name.ToString & ": SaveLienCADS (0)")
                            AppendSB("Message: " & ex0.Message)
                            AppendSB("Stack: " & ex0.StackTrace)
                            LogGSB()
                            Throw ex0
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    Else
                        AppendSB("Changes = False")
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            'Do not auto-extend time out wait time on locked database look
                            ProcessingPause = True
                            Dim stopProcessing As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If stopProcessing = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                ' Throwing here sends the lock error past the retry code to the
                                ' outer handler, so the user sees the error dialog after declining
                                ' to wait, and DBLocked stays False.
                                Throw ex
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            ' Re-arms the pause for the next locked attempt, as in the other
                            ' saves.
                            DBLockedPause = True
                        End If
                    Else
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
                    OleDbConnection1.Close()
                End Try
            Loop

            ' Reached after a successful save or an empty change set; both No and non-lock errors
            ' leave through the outer handler here and skip these resets.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveLienCADS (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            Dim stopProcessing As MsgBoxResult = MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Runs after the outer handler too, so every call logs an end marker whether or not the
        ' save succeeded.
        AppendSB("End Save Lien Data")

    End Sub

End Class
