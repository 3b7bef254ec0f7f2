Imports TowAdmin.ExtensionMethods
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Math
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel.DataAnnotations
Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Database Clean "

    ''' <summary>
    ''' Deletes tbl_RC_DATA rows whose one filled reference no longer points at an existing job,
    ''' using three DELETE statements run as one retryable unit. It returns 1 when the loop ends
    ''' with DBLockedProceed still True. When the user gives up on a lock or a non-lock error
    ''' occurs, no Return runs and the Integer result is its default, 0. The progress text stops at
    ''' "Phase 4 of 7 Starting", which Clean_ChargesPayments continues, so the messages read in
    ''' order only when this function runs first.
    ''' </summary>
    Private Function Clean_RC_DATA() As Integer
        Try
            ' These form-level flags are shared by every database method in this class, so each
            ' call resets them before its loop. DBLocked keeps the loop going, DBLockedProceed
            ' decides the result, DBLockedFail records a give-up, and DBLockedRetry counts lock
            ' retries.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass runs all three statements again, starting from Phase 1. A DELETE that
            ' already finished on an earlier pass only removes rows that still match, so a retry
            ' after a lock on Phase 2 or 3 repeats Phase 1 without further effect.
            While DBLocked = True
                Try
                    Try
                        ' The Finally below closes the connection after every pass, so it is
                        ' normally closed here and is reopened each time round.
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        AppendSB("Phase 1 of 7 Starting...")
                        ' A '.' in a reference column marks it as unused, so this deletes rows
                        ' where only the impound invoice is set and tbl_IMPOUNDS has no such
                        ' invoice. For example, a row with IMP invoice A100 and '.' in the other
                        ' two columns goes when no impound has INVOICE_NUMBER A100. The inner IN
                        ' filter keeps only invoice numbers equal to some RC_DATA value, so a NULL
                        ' INVOICE_NUMBER never enters the NOT IN list, where it would make the
                        ' test unknown and delete nothing.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_RC_DATA " &
                        "WHERE (RC_DATA_STD_INVOICE = '.') AND (RC_DATA_DSP_CALL = '.') AND (RC_DATA_IMP_INVOICE " &
                        "NOT IN (SELECT tbl_IMPOUNDS.INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE tbl_IMPOUNDS.INVOICE_NUMBER IN " &
                        "(SELECT tbl_RC_DATA.RC_DATA_IMP_INVOICE FROM tbl_RC_DATA)))"
                        ' The DELETE runs through the impound adapter's UpdateCommand object,
                        ' whose CommandText is overwritten for each phase. The row count from
                        ' ExecuteNonQuery is not kept.
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 1 Complete, Phase 2 of 7 Starting...")

                        ' Applies the same rule to rows that carry only a standard invoice,
                        ' checked against tbl_TRANSPORTS invoice numbers.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_RC_DATA " &
                        "WHERE (RC_DATA_IMP_INVOICE = '.') AND (RC_DATA_DSP_CALL = '.') AND (RC_DATA_STD_INVOICE " &
                        "NOT IN (SELECT tbl_TRANSPORTS.INVOICE_NUMBER FROM tbl_TRANSPORTS WHERE tbl_TRANSPORTS.INVOICE_NUMBER IN " &
                        "(SELECT tbl_RC_DATA.RC_DATA_STD_INVOICE FROM tbl_RC_DATA)))"
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 2 Complete, Phase 3 of 7 Starting...")

                        ' Applies the same rule to rows that carry only a dispatch call, checked
                        ' against tbl_DISPATCH.CALL_NUMBER.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_RC_DATA " &
                        "WHERE (RC_DATA_IMP_INVOICE = '.') AND (RC_DATA_STD_INVOICE = '.') AND (RC_DATA_DSP_CALL " &
                        "NOT IN (SELECT tbl_DISPATCH.CALL_NUMBER FROM tbl_DISPATCH WHERE tbl_DISPATCH.CALL_NUMBER IN " &
                        "(SELECT tbl_RC_DATA.RC_DATA_DSP_CALL FROM tbl_RC_DATA)))"
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 3 Complete, Phase 4 of 7 Starting...")

                        ' A DBLockedRetry above zero means at least one earlier pass took the lock
                        ' path, so this reports the recovery.
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        ' Clearing DBLocked is the only way out of the loop on success. The flag
                        ' is set back to True after the loop.
                        DBLocked = False
                    Catch ex As Exception
                        ' When DBException returns True for the message, the pass is retried
                        ' rather than failed.
                        If DBException(ex.Message.ToString) Then
                            ' Retries are counted per prompt. The first five lock failures log
                            ' "Retry 1 of 5" through "Retry 5 of 5" and raise the counter to 5,
                            ' and the sixth finds it at 5 and asks the user.
                            If Not DBLockedRetry < 5 Then
                                AppendSB("Continue to Wait?")
                                ' ProcessingPause is held True only while the prompt is open.
                                ProcessingPause = True
                                ' No ends the loop with DBLockedProceed False, so the function
                                ' returns 0. Yes leaves the flags alone, and another round of five
                                ' retries begins.
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                ' The counter is reset after either answer, so after Yes the next
                                ' message reads "Retry 1 of 5" again.
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                ' The pass spins here without sleeping until DBLockedPause is
                                ' False. It then sets the flag back to True so the following retry
                                ' waits again. Nothing inside this method sets the flag to False.
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' Any other exception is logged once with the inner handler's "(1)"
                            ' label and ends the loop without a retry.
                            AppendSB(Name.ToString & ": TRIM_RC_DATA_PD_CODE (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            ' DBLockedFail is set along with the other two flags, so a give-up
                            ' after the prompt and a hard error leave the same state.
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Finally

                    ' Runs on every pass, including the successful one, so the connection is
                    ' closed between retries and when the loop ends.
                    OleDbConnection1.Close()
                End Try
            End While

            ' Leaves the shared flags in their idle state for the next database call: DBLocked and
            ' DBLockedPause True, counter 0. A run that ends through the outer Catch does not
            ' reach this reset.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only by exceptions raised outside the inner Try, such as from Close in the
            ' Finally. The "(2)" label tells these entries apart from the inner handler's.
            AppendSB(Name.ToString & ": TRIM_RC_DATA_PD_CODE (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Only DBLockedProceed decides the result. A failure logs this line and falls through
        ' without a Return, which gives 0.
        If DBLockedProceed = True Then
            Return (1)
        Else
            AppendSB("TRIM_RC_DATA_PD_CODE FAILED")
        End If

    End Function

    ''' <summary>
    ''' Deletes charge and payment rows whose INVOICE_NUMBER has no matching job, as phases 4 to 7
    ''' of the clean-up that Clean_RC_DATA starts. The retry loop, flags, log labels and result work
    ''' exactly as in Clean_RC_DATA: 1 on success, and the default 0 after a give-up or a non-lock
    ''' error.
    ''' </summary>
    Private Function Clean_ChargesPayments() As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        ' Removes impound charges whose invoice is missing from tbl_IMPOUNDS. As
                        ' in Clean_RC_DATA, the inner IN filter keeps NULL invoice numbers out of
                        ' the NOT IN list.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_CHARGES_IMPOUND " &
                        "WHERE INVOICE_NUMBER NOT IN (SELECT tbl_IMPOUNDS.INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE tbl_IMPOUNDS.INVOICE_NUMBER IN " &
                        "(SELECT tbl_CHARGES_IMPOUND.INVOICE_NUMBER FROM tbl_CHARGES_IMPOUND))"
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 4 Complete, Phase 5 of 7 Starting...")

                        ' Checks transport charges against tbl_TRANSPORTS in the same way.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_CHARGES_TRANSPORT " &
                        "WHERE INVOICE_NUMBER NOT IN (SELECT tbl_TRANSPORTS.INVOICE_NUMBER FROM tbl_TRANSPORTS WHERE tbl_TRANSPORTS.INVOICE_NUMBER IN " &
                        "(SELECT tbl_CHARGES_TRANSPORT.INVOICE_NUMBER FROM tbl_CHARGES_TRANSPORT))"
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 5 Complete, Phase 6 of 7 Starting...")

                        ' Checks impound payments against tbl_IMPOUNDS.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_PAYMENTS_IMPOUND " &
                        "WHERE INVOICE_NUMBER NOT IN (SELECT tbl_IMPOUNDS.INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE tbl_IMPOUNDS.INVOICE_NUMBER IN " &
                        "(SELECT tbl_PAYMENTS_IMPOUND.INVOICE_NUMBER FROM tbl_PAYMENTS_IMPOUND))"
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 6 Complete, Phase 7 of 7 Starting...")

                        ' tbl_PAYMENTS_RECEIVED is compared with tbl_TRANSPORTS invoice numbers,
                        ' not with tbl_IMPOUNDS.
                        DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "DELETE FROM tbl_PAYMENTS_RECEIVED " &
                        "WHERE INVOICE_NUMBER NOT IN (SELECT tbl_TRANSPORTS.INVOICE_NUMBER FROM tbl_TRANSPORTS WHERE tbl_TRANSPORTS.INVOICE_NUMBER IN " &
                        "(SELECT tbl_PAYMENTS_RECEIVED.INVOICE_NUMBER FROM tbl_PAYMENTS_RECEIVED))"
                        DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery()
                        AppendSB("Phase 7 Complete")

                        ' As in Clean_RC_DATA, any lock retry restarts from Phase 4 and re-runs
                        ' the deletes that already finished.
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            If Not DBLockedRetry < 5 Then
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
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Name.ToString & ": TRIM_RC_DATA_PD_CODE (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Finally

                    OleDbConnection1.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": TRIM_RC_DATA_PD_CODE (2)")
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
            Return (1)
        Else
            AppendSB("TRIM_RC_DATA_PD_CODE FAILED")
        End If

    End Function

#End Region

#Region " Impound Templates "

    ''' <summary>
    ''' Runs one UPDATE on tbl_TEMPLATE_IMPOUNDS built from the arguments and returns the count of
    ''' affected rows from ExecuteNonQuery. On a give-up or an error nothing is returned explicitly,
    ''' so the result is 0, and the user sees "Unable to Save Information". AffectedField, NewValue
    ''' and WhereClause are spliced into the SQL as given, and only a date value is reformatted.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_IMPOUNDS(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        ' SQL_DatabaseType chooses only the date literal syntax. "MDE" and any
                        ' unlisted value build identical text, and all three cases build the same
                        ' text for non-date values.
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                If MyIsDate = True Then
                                    ' Builds an Access-style literal. CDate parses NewValue with
                                    ' the current culture, and the invariant-culture format then
                                    ' writes month/day/year with a 24-hour time between # signs. A
                                    ' space follows the closing #, so WhereClause may start
                                    ' without one.
                                    DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS SET " & AffectedField & " = #" & CDate(NewValue).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                                Else
                                    ' NewValue goes in verbatim, so it must already be a SQL
                                    ' literal with its own quotes, and WhereClause must start with
                                    ' a space. For example, with AffectedField F, NewValue 'Red'
                                    ' (quotes included) and WhereClause " WHERE TEMPLATE_NAME =
                                    ' 'A'", the result is UPDATE tbl_TEMPLATE_IMPOUNDS SET F =
                                    ' 'Red' WHERE TEMPLATE_NAME = 'A'.
                                    DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If
                            Case "SQL"
                                If MyIsDate = True Then
                                    ' SQL Server takes the quoted ISO form: year-month-day, a
                                    ' literal T, then the 24-hour time, which it reads the same
                                    ' way under any language setting.
                                    DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS SET " & AffectedField & " = '" & CDate(NewValue).ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If
                            Case Else
                                If MyIsDate = True Then
                                    DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS SET " & AffectedField & " = #" & CDate(NewValue).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_IMPOUNDS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If
                        End Select

                        ' The Return leaves the method from inside the loop. The Finally still
                        ' closes the connection, but on this path the flag resets after the loop
                        ' are not reached.
                        Return (DA_tbl_TEMPLATE_IMPOUNDS.UpdateCommand.ExecuteNonQuery())
                    Catch ex As Exception
                        ' Lock handling matches Clean_RC_DATA: five retries, then a Yes/No prompt
                        ' that can start another round.
                        If DBException(ex.Message.ToString) Then
                            If Not DBLockedRetry < 5 Then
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
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' The log label "Update Impound Template" uses (1) for the inner
                            ' handler and (2) for the outer one.
                            AppendSB(Name.ToString & ": Update Impound Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Finally

                    OleDbConnection1.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Update Impound Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Reached only when the loop ended without the Return, that is after a give-up, a non-lock
        ' error or an outer exception. The empty True branch covers an outer exception that left
        ' DBLockedProceed True, which shows the error box but not this message.
        If DBLockedProceed = True Then
        Else
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

    End Function

#End Region

#Region " Transport Templates "

    ''' <summary>
    ''' Uses the same UPDATE builder and retry loop as Update_tbl_TEMPLATE_IMPOUNDS, aimed at
    ''' tbl_TEMPLATE_TRANSPORTS through its own adapter. The result is the same: the affected row
    ''' count, or 0 after a failure.
    ''' </summary>
    Private Function Update_tbl_TEMPLATE_TRANSPORTS(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked = True
                Try
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        Select Case SQL_DatabaseType
                            Case "MDE"
                                If MyIsDate = True Then
                                    ' Here the parsed Date is joined to the text by VB's default
                                    ' Date-to-String conversion, which follows the current
                                    ' culture, instead of the fixed invariant formats of the
                                    ' impound version. The same # delimiters and trailing space
                                    ' are kept.
                                    DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If
                            Case "SQL"
                                If MyIsDate = True Then
                                    ' The SQL case only wraps that culture-formatted text in
                                    ' single quotes.
                                    DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS SET " & AffectedField & " = '" & CDate(NewValue) & "' " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If
                            Case Else
                                If MyIsDate = True Then
                                    DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue) & "# " & WhereClause
                                Else
                                    DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TEMPLATE_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                                End If
                        End Select

                        ' Returns the row count, and the Finally closes the connection on the way
                        ' out.
                        Return (DA_tbl_TEMPLATE_TRANSPORTS.UpdateCommand.ExecuteNonQuery())
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            If Not DBLockedRetry < 5 Then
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
                                DBLockedRetry = DBLockedRetry + 1
                                While DBLockedPause = True
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Name.ToString & ": Update Transport Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Finally

                    OleDbConnection1.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Update Transport Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' As in the impound version, the message and the "Load Dataset Failed" log entry appear
        ' only when DBLockedProceed ended False.
        If DBLockedProceed = True Then
        Else
            ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

    End Function

#End Region

End Class
