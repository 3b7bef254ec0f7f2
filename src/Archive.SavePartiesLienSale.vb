' Saves pending edits from one of two bound copies of the interested-parties, lien-sale and
' linked-files tables back to the database, through OleDbConnection1 and each table's data
' adapter, picking the copy by a parDSID of 1 or 2. Each save method follows the same path: commit
' the bound control's edit, take only the changed rows, write them, then merge them back and
' accept them. A failed write whose message DBException recognizes as a lock is retried, and after
' five failed retries the user is asked whether to keep waiting. The methods share the form-level
' DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause flags, resetting them
' on entry and exit, so two of them running at once would overwrite each other's state. Each
' returns True when the rows were written or there was nothing to write, and False when the user
' gives up or another error occurs.
Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Database"
    ''' <summary>
    ''' Writes the changed rows of DS_tbl_INTERESTED_PARTIES1 or 2 and returns the final
    ''' DBLockedProceed. A parDSID other than 1 or 2 matches no case, so the loop ends on its first
    ''' pass and the method returns True with nothing written.
    ''' </summary>
    Private Function Save_tbl_INTERESTED_PARTIES(ByVal parDSID As Integer) As Boolean

        Try      'CATCH

            'Reset the DB Lock Status
            DBLockedRetry = 0
            ' DBLockedProceed stays True unless the user declines to wait or a non-lock error
            ' occurs. Setting DBLocked to True makes the loop below run at least once.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Write Check : Check if database is locked, allow user to retry or exit or wait.
            Do While DBLocked

                Try    'DB UPDATE LOOP

                    Select Case parDSID
                        Case 1
                            ' Ends any edit still open in the bound controls so that the row being
                            ' typed into is counted by GetChanges. Without this, the last edited
                            ' field would not be saved.
                            CType(Me.BindingContext(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES"), System.Windows.Forms.CurrencyManager).EndCurrentEdit()
                            Dim MyData As New DS_tbl_INTERESTED_PARTIES
                            ' GetChanges returns a separate dataset holding only added, modified
                            ' and deleted rows, or Nothing when there are none.
                            MyData = DS_tbl_INTERESTED_PARTIES1.GetChanges()
                            ' No changes counts as success: control skips to DBLocked = False and
                            ' the method returns True without opening the connection.
                            If MyData Is Nothing Then Exit Select
                            Try
                                ' Opens only when closed, so a connection left open under
                                ' KeepDBConnectionOpen is reused.
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Only the change set goes to the adapter. If the write throws,
                                ' the bound dataset keeps its row states, so the next pass of the
                                ' loop calls GetChanges again and resends the same rows.
                                DA_tbl_INTERESTED_PARTIES.Update(MyData)
                                ' Merge copies the written rows back into the bound dataset, and
                                ' AcceptChanges then marks its rows unchanged so that the next
                                ' save does not send them again.
                                DS_tbl_INTERESTED_PARTIES1.Merge(MyData)
                                DS_tbl_INTERESTED_PARTIES1.AcceptChanges()
                            Catch ex As Exception
                                ' Logs under a short label and rethrows to the loop's Catch, which
                                ' decides between a lock retry and a failure.
                                AppendSB(Name.ToString & ": Save ")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                ' When KeepDBConnectionOpen is False, the connection is closed
                                ' after every attempt, whether it succeeded or not. The later
                                ' Finally blocks close it again, and closing an already closed
                                ' connection does nothing.
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        Case 2
                            ' Same steps as case 1 against the second bound copy. Both copies
                            ' share DA_tbl_INTERESTED_PARTIES.
                            CType(Me.BindingContext(DS_tbl_INTERESTED_PARTIES2, "tbl_INTERESTED_PARTIES"), System.Windows.Forms.CurrencyManager).EndCurrentEdit()
                            Dim MyData As New DS_tbl_INTERESTED_PARTIES
                            MyData = DS_tbl_INTERESTED_PARTIES2.GetChanges()
                            If MyData Is Nothing Then Exit Select
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_INTERESTED_PARTIES.Update(MyData)
                                DS_tbl_INTERESTED_PARTIES2.Merge(MyData)
                                DS_tbl_INTERESTED_PARTIES2.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Name.ToString & ": Save ")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                    End Select

                    ' Reached only when the Select finished without throwing. A nonzero retry
                    ' count means earlier passes hit a lock, so the log records that it cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception   'DB UPDATE LOOP
                    ' DBException judges the message text. True takes the lock retry path, and
                    ' anything else is treated as a failure that ends the save.
                    If DBException(ex.Message.ToString) = True Then
                        ' Worked count: lock failures one to five log Retry 1 of 5 through Retry 5
                        ' of 5 without asking. On the sixth, DBLockedRetry is 5, so the user is
                        ' asked. Yes resets the count to 0, sleeps a second and logs Retry 1 of 5
                        ' again. No ends the loop and the method returns False.
                        If DBLockedRetry >= 5 Then
                            'Too many times
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is raised while the question is on screen and
                            ' lowered once it is answered.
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
                            System.Threading.Thread.Sleep(1000)
                        End If
                        ' After a No, DBLockedProceed is False, so this block is skipped. The loop
                        ' then exits because DBLocked was also cleared.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Holds the retry until DBLockedPause is False, then sets it True
                            ' again so the next lock failure waits as well.
                            Do While DBLockedPause
                                'wait
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and the flags are set for a False result. It
                        ' is then rethrown to the outer Catch, which skips the reset after the
                        ' loop.
                        AppendSB(Name.ToString & ": Save_tbl_INTERESTED_PARTIES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try

            Loop

            'If db is no longer locked assume pause, the update was accepted.
            DBLocked = True
            ' The loop has ended normally, either by writing or by the user answering No.
            ' DBLockedPause and DBLockedRetry return to their starting values for the next save. A
            ' rethrown error jumps past this reset.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception    'CATCH
            ' Only an error rethrown from the loop reaches here. It is logged a second time under
            ' this method's name and shown to the user.
            AppendSB(Name.ToString & ": Save_tbl_INTERESTED_PARTIES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause stay True only while the message box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally  'DATABASE UPDATE
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        Save_tbl_INTERESTED_PARTIES = False
        ' DBLockedProceed decides the result. It is True after a write or an empty change set, and
        ' False after the user declined to wait or any error reached the outer Catch.
        If DBLockedProceed = True Then
            Save_tbl_INTERESTED_PARTIES = True
        Else
            Save_tbl_INTERESTED_PARTIES = False
        End If

    End Function
    ''' <summary>
    ''' Follows the same save and retry path as Save_tbl_INTERESTED_PARTIES, applied to
    ''' DS_tbl_LIEN_SALE1 or 2 through DA_tbl_LIEN_SALE.
    ''' </summary>
    Private Function Save_tbl_LIEN_SALE(ByVal parDSID As Integer) As Boolean

        Try      'CATCH

            'Reset the DB Lock Status
            DBLockedRetry = 0
            ' These resets are needed because a previous save may have left the shared flags in
            ' any state, for example DBLockedProceed False after a refusal.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Write Check : Check if database is locked, allow user to retry or exit or wait.
            Do While DBLocked

                Try    'DB UPDATE LOOP

                    Select Case parDSID
                        Case 1
                            ' Commits the bound control's edit before the changed rows are
                            ' collected.
                            CType(Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE"), System.Windows.Forms.CurrencyManager).EndCurrentEdit()
                            Dim MyData As New DS_tbl_LIEN_SALE
                            MyData = DS_tbl_LIEN_SALE1.GetChanges()
                            ' An unedited lien-sale table returns True here without touching the
                            ' database.
                            If MyData Is Nothing Then Exit Select
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' The adapter writes only the change set, so a failed write leaves
                                ' DS_tbl_LIEN_SALE1 unchanged for the next pass.
                                DA_tbl_LIEN_SALE.Update(MyData)
                                DS_tbl_LIEN_SALE1.Merge(MyData)
                                DS_tbl_LIEN_SALE1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Name.ToString & ": Save Lien Sale")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                ' The rethrow carries the error to the loop's Catch, where
                                ' DBException decides whether it is retried.
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        Case 2
                            ' The second copy is saved through the same adapter as the first.
                            CType(Me.BindingContext(DS_tbl_LIEN_SALE2, "tbl_LIEN_SALE"), System.Windows.Forms.CurrencyManager).EndCurrentEdit()
                            Dim MyData As New DS_tbl_LIEN_SALE
                            MyData = DS_tbl_LIEN_SALE2.GetChanges()
                            If MyData Is Nothing Then Exit Select
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_LIEN_SALE.Update(MyData)
                                DS_tbl_LIEN_SALE2.Merge(MyData)
                                DS_tbl_LIEN_SALE2.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Name.ToString & ": Save Lien Sale")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                    End Select

                    ' DBLocked = False after this line is the only way the loop ends on success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception   'DB UPDATE LOOP
                    ' Lock failures repeat the whole Select, including EndCurrentEdit and
                    ' GetChanges, rather than replaying the earlier change set.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            'Too many times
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
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            ' The message shows the attempt about to start, one more than the
                            ' failures counted so far.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                                'wait
                            Loop
                            ' DBLockedPause is set back to True, so the next lock failure waits
                            ' for it to clear again.
                            DBLockedPause = True
                        End If
                    Else
                        ' The failure is labelled Save_tbl_LIEN_SALE so it can be told apart from
                        ' the same error logged by the outer Catch.
                        AppendSB(Name.ToString & ": Save_tbl_LIEN_SALE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try

            Loop

            'If db is no longer locked assume pause, the update was accepted.
            DBLocked = True
            ' Restores the shared pause and retry state for whichever save method runs next.
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception    'CATCH
            AppendSB(Name.ToString & ": Save_tbl_LIEN_SALE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags bracket the error dialog, and the one-second sleep follows after it
            ' closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally  'DATABASE UPDATE
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        Save_tbl_LIEN_SALE = False
        ' Returns True only when DBLockedProceed survived the loop.
        If DBLockedProceed = True Then
            Save_tbl_LIEN_SALE = True
        Else
            Save_tbl_LIEN_SALE = False
        End If

    End Function
    ''' <summary>
    ''' Follows the same save and retry path as the other two methods, applied to
    ''' DS_tbl_LINKED_FILES1 or 2 through DA_tbl_LINKED_FILES. The log labels (1) and (2) show which
    ''' Catch recorded an error.
    ''' </summary>
    Private Function Save_tbl_LINKED_FILES(ByVal parDSID As Integer) As Boolean

        Try      'CATCH

            'Reset the DB Lock Status
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            'Write Check : Check if database is locked, allow user to retry or exit or wait.
            Do While DBLocked

                Try    'DB UPDATE LOOP

                    Select Case parDSID
                        Case 1
                            CType(Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES"), System.Windows.Forms.CurrencyManager).EndCurrentEdit()
                            Dim MyData As New DS_tbl_LINKED_FILES
                            ' Nothing is returned when no linked-file rows were added, changed or
                            ' deleted.
                            MyData = DS_tbl_LINKED_FILES1.GetChanges()
                            If MyData Is Nothing Then Exit Select
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' A lock raised here is caught by the inner Catch, rethrown, and
                                ' retried by the loop.
                                DA_tbl_LINKED_FILES.Update(MyData)
                                DS_tbl_LINKED_FILES1.Merge(MyData)
                                DS_tbl_LINKED_FILES1.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Name.ToString & ": Save Linked Files")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        Case 2
                            CType(Me.BindingContext(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES"), System.Windows.Forms.CurrencyManager).EndCurrentEdit()
                            Dim MyData As New DS_tbl_LINKED_FILES
                            MyData = DS_tbl_LINKED_FILES2.GetChanges()
                            ' As in case 1, an empty change set ends this pass as a success.
                            If MyData Is Nothing Then Exit Select
                            Try
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_LINKED_FILES.Update(MyData)
                                DS_tbl_LINKED_FILES2.Merge(MyData)
                                DS_tbl_LINKED_FILES2.AcceptChanges()
                            Catch ex As Exception
                                AppendSB(Name.ToString & ": Save Linked Files")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                    End Select

                    ' Success logs the cleared lock only when at least one retry came before it.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception   'DB UPDATE LOOP
                    ' Any exception from either case arrives here, already logged by the inner
                    ' Catch when it came from the write.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            'Too many times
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
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed = True Then
                            ' For example, after two lock failures DBLockedRetry is 2, and the log
                            ' reads Retry 3 of 5.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                                'wait
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' The (1) label marks a non-lock error found inside the retry loop before
                        ' it is passed outward.
                        AppendSB(Name.ToString & ": Save_tbl_LINKED_FILES (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try

            Loop

            'If db is no longer locked assume pause, the update was accepted.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception    'CATCH
            ' The (2) label marks the outer handler. A non-lock write error is logged under both
            ' labels.
            AppendSB(Name.ToString & ": Save_tbl_LINKED_FILES (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally  'DATABASE UPDATE
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        Save_tbl_LINKED_FILES = False
        ' False here means either the user stopped waiting or an error ended the save, and in both
        ' cases DBLockedFail is True.
        If DBLockedProceed = True Then
            Save_tbl_LINKED_FILES = True
        Else
            Save_tbl_LINKED_FILES = False
        End If

    End Function

#End Region

End Class
