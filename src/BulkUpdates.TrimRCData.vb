Imports System.Data.OleDb

Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

#Region " Private Functions "

    ''' <summary>
    ''' Runs one UPDATE on tbl_DISPATCH from the pieces TRNFieldChange produces: AffectedField is
    ''' its returned column name, NewValue is the MyNewValue it filled in, and MyIsDate is its
    ''' ReturnIsDate flag, while WhereClause limits the rows. The result is the ExecuteNonQuery row
    ''' count; on every failure path the function name is never assigned, so the caller gets the
    ''' Integer default of 0.
    ''' </summary>
    Private Function Update_tbl_DISPATCH(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer

        Try
    
            ' These four flags are form-level state shared with the TRIM functions below, so each
            ' call resets them first to keep an earlier call's retry count or failure from
            ' carrying in. DBLocked stays True until a non-lock error or a No answer ends the
            ' loop; success leaves through Exit Function instead.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass is one attempt: open the connection, build the command text, execute it. A
            ' lock error sends control back here for another attempt, and the Finally below closes
            ' the connection between attempts.
            While DBLocked = True

                Try

                    ' The connection is opened only when closed, because opening an already open
                    ' OleDbConnection throws.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If

                    ' SQL_DatabaseType only changes how a date is written. Text values arrive
                    ' already quoted and the Commission value arrives as True or False, so every
                    ' non-date branch builds the same text.
                    Select Case SQL_DatabaseType

                        Case "MDE"

                            ' For MDE the date is wrapped in # marks and reformatted with the
                            ' invariant culture, so it does not depend on regional settings. A
                            ' picker value such as 14:30 in the HH:mm form gains seconds and is
                            ' sent as 14:30:00 inside the # marks.
                            If MyIsDate = True Then
                                DA_tbl_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH SET " & AffectedField & " = #" & CDate(NewValue).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                            Else
                                ' No space is added between NewValue and WhereClause here, so the
                                ' caller's WhereClause has to begin with a space or a keyword
                                ' boundary. The date branches add their own space after the
                                ' closing delimiter.
                                DA_tbl_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                            End If

                        Case "SQL"

                            If MyIsDate = True Then
                                ' For SQL the date sits in single quotes, and its text comes from
                                ' converting the Date back to a string under the current culture,
                                ' not from the fixed pattern used for MDE.
                                DA_tbl_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                            Else
                                DA_tbl_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                            End If

                        Case Else

                            If MyIsDate = True Then
                                ' Any other database type uses # marks like MDE, but with the
                                ' culture-dependent date text used in the SQL branch.
                                DA_tbl_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                            Else
                                DA_tbl_DISPATCH.UpdateCommand.CommandText = "UPDATE tbl_DISPATCH SET " & AffectedField & " = " & NewValue & WhereClause
                            End If

                    End Select

                    ' On success the function returns at once. That skips the flag reset and the
                    ' failure message below, but the Finally still closes the connection.
                    Update_tbl_DISPATCH = DA_tbl_DISPATCH.UpdateCommand.ExecuteNonQuery()
                    Exit Function

                Catch ex As Exception

                    ' The exception message is passed to DBException, and a True result is handled
                    ' as a lock that can be retried. Any other error ends the loop with a failure.
                    If DBException(ex.Message.ToString) Then
                        ' After five lock retries the user is asked whether to keep waiting. No
                        ' ends the loop with the failure flags set. Yes clears the counter and
                        ' allows another five retries. ProcessingPause is held True while the box
                        ' is open.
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
                            ' The message shows the number of the next attempt. With the counter
                            ' at 0 it reads "Retry 1 of 5", and the counter then becomes 1.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This loop does nothing but spin while DBLockedPause is True. Nothing
                            ' in this method sets it False, so the wait ends only when other code
                            ' clears it. It is then set True again so the next lock waits as well.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that are not locks are written to the status log with the "(1)"
                        ' tag and saved by LogGSB. The three flags then stop the loop and mark the
                        ' call as failed.
                        AppendSB(Me.Name.ToString & ": Update Dispatch (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    ' The connection is closed after every attempt, whether it succeeded or
                    ' failed. Each retry therefore reopens it at the top of the loop.
                    OleDbConnection1.Close()
                End Try

            End While

            ' Control reaches this point only when the loop ended in failure. DBLocked,
            ' DBLockedPause and DBLockedRetry are put back to their starting values, while
            ' DBLockedProceed stays False for the check below.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' This outer handler catches errors raised outside the inner Try, including errors
            ' from inside its Catch handling. They are logged with the "(2)" tag and shown to the
            ' user. DBLockedProceed keeps whatever value it had when the error occurred.
            AppendSB(Me.Name.ToString & ": Update Dispatch (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' SplashPause and ProcessingPause are raised around the modal error box and cleared
            ' once the user dismisses it.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' The True branch is empty, so only a failed save is reported. The user sees a message box
        ' here, and the status log gets an entry.
        If DBLockedProceed = True Then

        Else
            SplashPause = True
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            SplashPause = False
            AppendSB("Load Dataset Failed")
        End If

    End Function

    ''' <summary>
    ''' Trims leading and trailing spaces from RC_DATA_ACCT_REFERENCE in every row of tbl_RC_DATA,
    ''' because the statement has no WHERE clause. It uses the same open, retry, prompt and close
    ''' pattern as Update_tbl_DISPATCH and returns the row count, or 0 when it fails.
    ''' </summary>
    Private Function TRIM_RC_DATA_ACCT_REFERENCE() As Integer

        Try

            ' These are the same form-level flags that Update_tbl_DISPATCH and the other TRIM
            ' functions reset. Two of these functions running at once would overwrite each other's
            ' retry state.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True

                Try

                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If

                    ' DA_tbl_IMPOUNDS's UpdateCommand only carries this statement. Its CommandText
                    ' is overwritten and is not restored afterwards. A value such as "  AB12 " is
                    ' stored as "AB12".
                    DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_ACCT_REFERENCE = LTRIM(RTRIM(RC_DATA_ACCT_REFERENCE))"
                    TRIM_RC_DATA_ACCT_REFERENCE = DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                    Exit Function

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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This is the same wait as in Update_tbl_DISPATCH. It holds until
                            ' DBLockedPause is cleared outside this method.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_ACCT_REFERENCE (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_ACCT_REFERENCE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = True Then

        Else
            ' A failure here is only noted in the status log. Unlike Update_tbl_DISPATCH, it shows
            ' no message box.
            AppendSB("TRIM_RC_DATA_ACCT_REFERENCE FAILED")
        End If

    End Function

    ''' <summary>
    ''' Trims RC_DATA_DEPT_RECORD in every row of tbl_RC_DATA. The flags, retry prompt and return
    ''' value work the same way as in TRIM_RC_DATA_ACCT_REFERENCE.
    ''' </summary>
    Private Function TRIM_RC_DATA_DEPT_RECORD() As Integer

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True

                Try

                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If

                    ' The same shared UpdateCommand is reused, so whichever TRIM function ran last
                    ' leaves its statement as the CommandText.
                    DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_DEPT_RECORD = LTRIM(RTRIM(RC_DATA_DEPT_RECORD))"
                    TRIM_RC_DATA_DEPT_RECORD = DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                    Exit Function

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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_DEPT_RECORD (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_DEPT_RECORD (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = True Then

        Else
            AppendSB("TRIM_RC_DATA_DEPT_RECORD FAILED")
        End If

    End Function

    ''' <summary>
    ''' Trims RC_DATA_REASON_CODE in every row of tbl_RC_DATA. It follows the same retry and failure
    ''' rules as the other TRIM functions.
    ''' </summary>
    Private Function TRIM_RC_DATA_REASON_CODE() As Integer

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True

                Try

                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If

                    ' LTRIM and RTRIM are nested, so spaces are removed from both ends while inner
                    ' spaces are kept. For example, " X 1 " becomes "X 1".
                    DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_REASON_CODE = LTRIM(RTRIM(RC_DATA_REASON_CODE))"
                    TRIM_RC_DATA_REASON_CODE = DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                    Exit Function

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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_REASON_CODE (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_REASON_CODE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = True Then

        Else
            AppendSB("TRIM_RC_DATA_REASON_CODE FAILED")
        End If

    End Function

    ''' <summary>
    ''' Trims RC_DATA_PD_CODE in every row of tbl_RC_DATA. It follows the same retry and failure
    ''' rules as the other TRIM functions.
    ''' </summary>
    Private Function TRIM_RC_DATA_PD_CODE() As Integer

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True

                Try

                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If

                    DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_RC_DATA SET RC_DATA_PD_CODE = LTRIM(RTRIM(RC_DATA_PD_CODE))"
                    ' The row count comes from ExecuteNonQuery and covers every row in the table,
                    ' including rows that had no spaces to trim.
                    TRIM_RC_DATA_PD_CODE = DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                    Exit Function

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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_PD_CODE (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": TRIM_RC_DATA_PD_CODE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed = True Then

        Else
            ' Only the failure is logged here. A caller can tell success from failure only by the
            ' returned count or by the shared DBLockedFail flag.
            AppendSB("TRIM_RC_DATA_PD_CODE FAILED")
        End If

    End Function

#End Region

End Class
