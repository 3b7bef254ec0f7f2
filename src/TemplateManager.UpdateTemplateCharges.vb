Imports System.Data.OleDb

Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an UPDATE statement for tbl_TEMPLATE_DISPATCH by string concatenation, runs it
    ''' through the data adapter's UpdateCommand on OleDbConnection1, and retries while DBException
    ''' reports a lock. It returns the ExecuteNonQuery row count on success. On any failure it
    ''' returns 0, the default of OutputCommand. It also reads and writes the shared flags DBLocked,
    ''' DBLockedProceed, DBLockedFail, DBLockedPause, DBLockedRetry and ProcessingPause, so it
    ''' should not overlap another caller of the same retry loop.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_DISPATCH(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer
        Dim OutputCommand As Integer

        ' The outer Try only sees exceptions raised outside the inner Try block. These come from
        ' the inner Catch's own calls or from OleDbConnection1.Close in the Finally.
        Try

            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK
            DBLockedRetry = 0
            ' DBLockedProceed stays True unless the user declines to keep waiting or a non-lock
            ' error occurs. The check after the loop uses it to decide whether to show the failure
            ' message.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass is one attempt. The loop ends by Return on success, or when DBLocked is
            ' set False by a refusal or a non-lock error.
            While DBLocked = True
                Try
                    Try
                        ' The Finally below closes the connection after every attempt, so each
                        ' retry reopens it here.
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()


                        ' SQL_DatabaseType only selects how a date literal is written. The three
                        ' non-date branches build identical text.
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                If MyIsDate = True Then
                                    ' The date is formatted with the invariant culture as
                                    ' MM/dd/yyyy HH:mm:ss inside # delimiters. The result does not
                                    ' depend on the machine's regional settings. CDate still
                                    ' parses NewValue using the current culture, and unparsable
                                    ' text throws into the inner Catch.
                                    DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = #" & CDate(NewValue).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                                Else
                                    ' NewValue is inserted verbatim, so text values must arrive
                                    ' already quoted. WhereClause is appended with no separator
                                    ' and must start with a space. For example, Rate, 12.5 and "
                                    ' WHERE ID = 3" give "UPDATE tbl_TEMPLATE_DISPATCH SET Rate =
                                    ' 12.5 WHERE ID = 3".
                                    DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                                End If

                            Case "SQL"
                                If MyIsDate = True Then
                                    ' Concatenating the Date from CDate converts it back to a
                                    ' string in the current culture. The value is wrapped in
                                    ' single quotes, followed by a space before WhereClause.
                                    DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                                End If


                            Case Else
                                If MyIsDate = True Then
                                    ' Here the Date is also written in the current culture, but
                                    ' between # delimiters rather than in the fixed invariant
                                    ' format of the MDE branch.
                                    DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                                End If


                        End Select


                        ' Returning from inside the Try still runs the Finally, so the connection
                        ' is closed. Because the method leaves here, the flag resets after the
                        ' loop and the failure check at the end do not run on success.
                        OutputCommand = DA_tbl_TEMPLATE_DISPATCH.UpdateCommand.ExecuteNonQuery()
                        Return OutputCommand

                        'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS

                    Catch ex As Exception
                        ' DBException classifies the exception from its message text alone. True
                        ' sends it down the lock-retry path; False treats it as a fatal error for
                        ' this call.
                        If DBException(ex.Message.ToString) = True Then
                            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK

                            If DBLockedRetry >= 5 Then
                                ' This block is reached on the sixth lock failure in a row:
                                ' DBLockedRetry counts 0 to 4 across the first five failures and
                                ' is 5 here. ProcessingPause is held True while the modal prompt
                                ' is open.
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True

                                ' Answering No clears DBLocked so the While loop ends after the
                                ' Finally. It also clears DBLockedProceed so the failure message
                                ' is shown and 0 is returned.
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True

                                Else
                                    AppendSB("Yes")

                                End If

                                ' The counter restarts after either answer. After Yes the next
                                ' status message reads "Retry 1 of 5" and five more attempts
                                ' follow before the user is asked again.
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If


                            ' This is skipped only when the user just answered No, so no further
                            ' wait or retry message is written.
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' This spins without sleeping for as long as DBLockedPause is
                                ' True. The attempt continues only once that shared flag reads
                                ' False.
                                While DBLockedPause = True
                                End While
                                ' The flag is set back to True so the next lock failure waits
                                ' again.
                                DBLockedPause = True

                            End If
                            'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS    

                        Else

                            ' Non-lock errors are written through AppendSB and flushed with
                            ' LogGSB. The "(1)" tag separates them from the outer handler's "(2)"
                            ' entries.
                            AppendSB(Me.Name.ToString & ": Update Dispatch Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK   

                            DBLockedProceed = False
                            ' Ending the loop here means a non-lock error is never retried.
                            DBLocked = False
                            DBLockedFail = True
                            'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS    

                        End If
                    End Try

                Finally
                    'CODE ADDED TO BYPASS FROZEN OPERATION WHEN MULTIPLE USERS EDITING DATABASE
                    OleDbConnection1.Close()
                    'END CODE ADD TO BYPASS FROZEN OPERATION WHEN MULTIPLE USERS EDITING DATABASE

                End Try
            End While
            ' This runs only after a refused wait or a non-lock error, since success returns
            ' earlier. It leaves DBLocked and DBLockedPause True and the counter at 0.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' An exception reaching this point skips the flag resets above and leaves
            ' DBLockedProceed as it was. If that is True, the "Unable to Save Information" message
            ' below is not shown.
            AppendSB(Me.Name.ToString & ": Update Dispatch Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' SplashPause and ProcessingPause are raised only while this modal error box is open
            ' and are cleared right after it closes.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK   
        If DBLockedProceed = True Then
        Else

            ' The caller gets no exception or separate status. Apart from this message box and the
            ' log line, the only sign of failure is the returned 0.
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")


        End If
        'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS

        Return OutputCommand
    End Function


    ''' <summary>
    ''' This follows the same retry and locking scheme as the dispatch updater but targets
    ''' tbl_TEMPLATE_CHARGES_IMPOUND through DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand. It
    ''' returns the affected row count, or 0 after a refused wait or any other failure.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_CHARGES_IMPOUND(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer
        Dim OutputCommand As Integer

        Try

            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK
            DBLockedRetry = 0
            ' These four assignments put the shared flags in the state the loop and the final
            ' failure check expect. Retries start at 0, and success is assumed until proven
            ' otherwise.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass opens the connection, rebuilds the command text and executes it once.
            While DBLocked = True
                Try
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()


                        Select Case SQL_DatabaseType
                            Case "MDE"
                                If MyIsDate = True Then
                                    ' Unlike the dispatch MDE branch, the date here is written
                                    ' between # marks in the current culture's format, not a fixed
                                    ' invariant one.
                                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    ' NewValue and WhereClause are joined with no space between
                                    ' them. With NewValue "0" and WhereClause " WHERE ID = 7", the
                                    ' statement ends "= 0 WHERE ID = 7".
                                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = " & NewValue & WhereClause
                                End If

                            Case "SQL"
                                If MyIsDate = True Then
                                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = " & NewValue & WhereClause
                                End If


                            Case Else
                                If MyIsDate = True Then
                                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_IMPOUND SET " & AffectedField & " = " & NewValue & WhereClause
                                End If


                        End Select


                        ' Because the Return sits inside the Try, a success still passes through
                        ' the Finally that closes OleDbConnection1.
                        OutputCommand = DA_tbl_TEMPLATE_CHARGES_IMPOUND.UpdateCommand.ExecuteNonQuery()
                        Return OutputCommand

                        'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS

                    Catch ex As Exception
                        ' Only exceptions that DBException accepts are retried. Everything else
                        ' goes to the Else branch and stops the loop after one attempt.
                        If DBException(ex.Message.ToString) = True Then
                            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK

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


                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                ' The message shows DBLockedRetry + 1 before the increment, so the
                                ' first lock failure reports "Retry 1 of 5".
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True

                            End If
                            'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS    

                        Else

                            ' The log tag names the impound charges template so entries can be
                            ' told apart from the dispatch and transport updaters.
                            AppendSB(Me.Name.ToString & ": Update Impound Charges Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK   

                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS    

                        End If
                    End Try

                Finally
                    'CODE ADDED TO BYPASS FROZEN OPERATION WHEN MULTIPLE USERS EDITING DATABASE
                    OleDbConnection1.Close()
                    'END CODE ADD TO BYPASS FROZEN OPERATION WHEN MULTIPLE USERS EDITING DATABASE

                End Try
            End While
            ' These resets are reached only when the loop ends without a successful Return.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' This handler shows the exception text and stack to the user and then falls through
            ' to return OutputCommand.
            AppendSB(Me.Name.ToString & ": Update Impound Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK   
        If DBLockedProceed = True Then
        Else

            ' The "Bulk Update Failed" box appears only when DBLockedProceed is False, meaning
            ' after a No answer or a non-lock error.
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")


        End If
        'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS

        Return OutputCommand
    End Function

    ''' <summary>
    ''' This is the transport-charges counterpart of the two updaters above. It uses
    ''' DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand, and its SQL text names the table
    ''' tbl_TEMPLATE_CHARGES_TRANSPORTS.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_CHARGES_TRANSPORT(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer
        Dim OutputCommand As Integer

        Try

            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK
            DBLockedRetry = 0
            ' The four flags are reset at entry because they are shared with the other updaters. A
            ' previous call may have left DBLockedProceed False.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' The loop keeps running through lock failures until the user refuses to wait or a
            ' different error occurs.
            While DBLocked = True
                Try
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()


                        ' The three cases differ only in date quoting: # with the current culture
                        ' for MDE and other types, and single quotes for SQL.
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                If MyIsDate = True Then
                                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If

                            Case "SQL"
                                If MyIsDate = True Then
                                    ' CDate parses NewValue with the current culture. Text that
                                    ' does not parse throws, and the inner Catch then passes its
                                    ' message to DBException.
                                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If


                            Case Else
                                If MyIsDate = True Then
                                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If


                        End Select


                        ' ExecuteNonQuery returns the number of rows the UPDATE matched. That
                        ' count is the method's result, and it can be 0 when the where clause
                        ' matches nothing.
                        OutputCommand = DA_tbl_TEMPLATE_CHARGES_TRANSPORT.UpdateCommand.ExecuteNonQuery()
                        Return OutputCommand

                        'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS

                    Catch ex As Exception
                        ' A lock failure neither logs the exception nor closes the loop. It only
                        ' writes the status message, bumps the counter and waits on DBLockedPause.
                        If DBException(ex.Message.ToString) = True Then
                            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK

                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True

                                ' Declining ends the retries for this call only. The next call
                                ' starts with fresh flags and a counter of 0.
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


                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                ' The counter goes up by one per lock failure and is tested
                                ' against 5 at the top of this branch on the next failure.
                                DBLockedRetry += 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True

                            End If
                            'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS    

                        Else

                            ' A non-lock failure logs the message and stack through AppendSB and
                            ' LogGSB before the loop is ended.
                            AppendSB(Me.Name.ToString & ": Update Transport Charges Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK   

                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS    

                        End If
                    End Try

                Finally
                    'CODE ADDED TO BYPASS FROZEN OPERATION WHEN MULTIPLE USERS EDITING DATABASE
                    OleDbConnection1.Close()
                    'END CODE ADD TO BYPASS FROZEN OPERATION WHEN MULTIPLE USERS EDITING DATABASE

                End Try
            End While
            ' On a failed save, DBLocked and DBLockedPause are left True and the counter at 0
            ' before the final check.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Exceptions caught here, such as one from Close in the Finally, are logged with tag
            ' "(2)" and shown in a modal box. Processing and splash are paused meanwhile.
            AppendSB(Me.Name.ToString & ": Update Transport Charges Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace,
                    MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'CODE ADDED TO BYPASS LOCKED DATABASE ERRORS AND PROCEED AFTER CHECKING STATUS OF LOCK   
        If DBLockedProceed = True Then
        Else

            ' ProcessingPause surrounds the message box just as it does in the outer error
            ' handler.
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            ' After the message box is dismissed, the status line "Load Dataset Failed" is added,
            ' and then OutputCommand, still 0, is returned.
            AppendSB("Load Dataset Failed")


        End If
        'END CODE ADD TO BYPASS LOCKED DATABASE ERRORS

        Return OutputCommand
    End Function


End Class
