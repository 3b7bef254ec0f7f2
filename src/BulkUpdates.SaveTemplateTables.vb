Option Explicit On 
Option Strict On

Imports System.Data.OleDb


Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes pending edits of three template datasets back to the database through their data
    ''' adapters, and runs single-column UPDATE statements built from caller-supplied text against
    ''' the impound and transport tables. Every method wraps its work in the same retry loop, driven
    ''' by shared global flags. DBLocked keeps the loop running and DBLockedRetry counts attempts.
    ''' DBLockedProceed and DBLockedFail record whether the work was given up, and DBLockedPause
    ''' gates each retry. After five failures that DBException accepts, the user is asked whether to
    ''' keep waiting; other failures are passed to AppendSB and LogGSB and end the loop. All methods
    ''' share OleDbConnection1 and close it after each attempt, and since the flags are shared too,
    ''' the calls rely on running one at a time.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_DISPATCH()

        Try

            ' Each call starts from a fresh state: no retries counted, proceeding allowed,
            ' DBLocked True so the loop body runs at least once, and no failure recorded.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked

                Try
                    ' Commits any edit still open in a bound control into the dataset, so
                    ' GetChanges below sees it; without this the row being edited could be left
                    ' out of the save.
                    Me.BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").EndCurrentEdit()
                    Dim ds As New DS_tbl_TEMPLATE_DISPATCH
                    ' GetChanges returns a new dataset holding only added, modified and deleted
                    ' rows, or Nothing when there are none; the instance made by New on the line
                    ' above is simply replaced.
                    ds = DirectCast(DS_tbl_TEMPLATE_DISPATCH1.GetChanges(), DS_tbl_TEMPLATE_DISPATCH)

                    ' With no changes the connection is never opened, and the loop ends on its
                    ' first pass.
                    If Not ds Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Update sends each changed row of the changes copy through the
                            ' adapter's insert, update or delete command; the bound dataset is
                            ' untouched until the Merge below.
                            DA_tbl_TEMPLATE_DISPATCH.Update(ds)
                            ' Merge carries the saved rows back into the bound dataset, and
                            ' AcceptChanges then marks every row unchanged so the next save does
                            ' not send them again.
                            DS_tbl_TEMPLATE_DISPATCH1.Merge(ds)
                            DS_tbl_TEMPLATE_DISPATCH1.AcceptChanges()

                        Catch ex As Exception
                            ' Logs the failure as step (1) and rethrows it to the loop's handler,
                            ' which decides between retrying and giving up; the Finally closes the
                            ' connection first.
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Dispatch Template (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' The success message is logged only when it came after at least one retry.
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Clearing DBLocked is what ends the loop after a successful pass, including a
                    ' pass with nothing to save.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether this failure is
                    ' treated as a lock and retried; every other failure goes to the Else branch.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Worked count: the first five lock failures log Retry 1 through Retry 5
                        ' and raise DBLockedRetry to 5; the sixth finds it at 5 and asks the user.
                        ' Yes resets the count to 0, so retries restart at 1 of 5; No clears
                        ' DBLockedProceed and DBLocked, which skips the retry below and ends the
                        ' loop.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True while the question is on screen and
                            ' cleared once it is answered.
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' The message shows the count after the increment below, so with
                            ' DBLockedRetry at 0 it reads Retry 1 of 5.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Waits here until DBLockedPause becomes False; nothing in this method
                            ' clears it, so the wait lasts until other code does, and the flag is
                            ' then set True again so the next retry waits as well.
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' A failure not treated as a lock is logged as step (2), all three flags
                        ' are set to report failure, and the exception is rethrown to the outer
                        ' handler, so a failing Update is logged under (1), (2) and (3).
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Dispatch Template (2)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every pass, whether it succeeded, retried or failed; closing an
                    ' OleDbConnection that is already closed raises no error, so it is harmless
                    ' after the inner Finally.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores DBLocked, DBLockedPause and the retry count to their starting values for
            ' the next caller; these lines run only when the loop ends without an exception.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Any exception leaving the loop ends here: it is logged as step (3) and shown with
            ' its stack trace, with ProcessingPause and SplashPause held True while the box is
            ' open. It is not passed on, so the caller sees the outcome only through DBLockedFail
            ' and DBLockedProceed.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Dispatch Template (3)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Same save sequence as the dispatch template, applied to the impound charges template dataset
    ''' through its own adapter and logged under the Save Impound Charges Template labels.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_CHARGES_IMPOUND()

        Try

            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked

                Try
                    ' Ends the pending edit on the tbl_TEMPLATE_CHARGES_IMPOUND binding before
                    ' changes are collected, as the dispatch save does.
                    Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_IMPOUND1, "tbl_TEMPLATE_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim ds As New DS_tbl_TEMPLATE_CHARGES_IMPOUND
                    ds = DirectCast(DS_tbl_TEMPLATE_CHARGES_IMPOUND1.GetChanges(), DS_tbl_TEMPLATE_CHARGES_IMPOUND)

                    ' Nothing to save means no connection is opened and DBLocked is cleared on the
                    ' first pass.
                    If Not ds Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_TEMPLATE_CHARGES_IMPOUND.Update(ds)
                            DS_tbl_TEMPLATE_CHARGES_IMPOUND1.Merge(ds)
                            ' AcceptChanges after Merge leaves the bound rows unchanged, so
                            ' calling this method again right away finds no changes and does
                            ' nothing.
                            DS_tbl_TEMPLATE_CHARGES_IMPOUND1.AcceptChanges()

                        Catch ex As Exception
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Impound Charges Template (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Lock retries follow the same count as the dispatch save: five automatic
                        ' tries, then a Yes/No prompt that either restarts the count or stops the
                        ' loop.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Same wait on DBLockedPause before each retry, with the flag re-armed
                            ' afterward.
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Impound Charges Template (2)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' The rethrow sends a failure not treated as a lock to the outer handler,
                        ' which shows it to the user.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags for the next caller only on a normal loop exit.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Impound Charges Template (3)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed Then

        Else

        End If
    End Sub


    ''' <summary>
    ''' Transport charges counterpart of the two template saves above, using
    ''' DA_tbl_TEMPLATE_CHARGES_TRANSPORT and the Save Transport Charges Template log labels.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_CHARGES_TRANSPORT()

        Try

            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked

                Try
                    ' Commits the open edit on the tbl_TEMPLATE_CHARGES_TRANSPORT binding so it is
                    ' part of the changes.
                    Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, "tbl_TEMPLATE_CHARGES_TRANSPORT").EndCurrentEdit()
                    Dim ds As New DS_tbl_TEMPLATE_CHARGES_TRANSPORT
                    ds = DirectCast(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.GetChanges(), DS_tbl_TEMPLATE_CHARGES_TRANSPORT)

                    If Not ds Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Only the changes copy goes to the adapter; if Update throws, the
                            ' bound dataset keeps its pending changes, so the next pass collects
                            ' and resends them.
                            DA_tbl_TEMPLATE_CHARGES_TRANSPORT.Update(ds)
                            DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.Merge(ds)
                            DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.AcceptChanges()

                        Catch ex As Exception
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Transport Charges Template (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        ' When the user has not given up, the count is raised and the next pass
                        ' repeats EndCurrentEdit and GetChanges from the start.
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Transport Charges Template (2)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' Non-lock failures leave the loop with DBLockedFail True and reach the
                        ' outer handler below.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Logged as step (3) and shown; nothing is rethrown to the caller.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save Transport Charges Template (3)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Sets one column of tbl_IMPOUNDS to NewValue for the rows selected by WhereClause and returns
    ''' the affected-row count from ExecuteNonQuery. The statement is built as text into
    ''' DA_tbl_IMPOUNDS.UpdateCommand, replacing its CommandText, which stays on the adapter after
    ''' the call. It runs in the same lock retry loop as the saves, and the result stays 0 when the
    ''' update does not complete.
    ''' </summary>
    Private Function Update_tbl_IMPOUNDS(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try
                    ' The connection is opened only when closed; the Finally below closes it after
                    ' every pass, so each retry reopens it.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' SQL_DatabaseType picks the date literal syntax: MDE gets an
                    ' invariant-culture MM/dd/yyyy HH:mm:ss value between # marks, SQL gets the
                    ' current-culture text of the date in single quotes, and any other value gets
                    ' the current-culture text between # marks.
                    Select Case TowAdminGlobal.SQL_DatabaseType
                        Case "MDE"
                            If MyIsDate = True Then
                                ' CDate parses NewValue with the current culture; text that does
                                ' not parse throws, and the catch below handles it like any other
                                ' failure that DBException judges.
                                DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS SET " & AffectedField & " = #" & CDate(NewValue).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                            Else
                                ' Non-date values go in as given, so NewValue must already be a
                                ' complete literal, quoted if it is text, and WhereClause must
                                ' bring its own leading space, while the date branches add one.
                                ' Example: field STATUS, NewValue 'HELD' with its quotes and
                                ' WhereClause " WHERE ID = 5" give UPDATE tbl_IMPOUNDS SET STATUS
                                ' = 'HELD' WHERE ID = 5.
                                DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case "SQL"
                            If MyIsDate = True Then
                                DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS SET " & AffectedField & " = '" & CDate(NewValue).ToString & "' " & WhereClause
                            Else
                                DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate = True Then
                                DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS SET " & AffectedField & " = #" & CDate(NewValue).ToString & "# " & WhereClause
                            Else
                                DA_tbl_IMPOUNDS.UpdateCommand.CommandText = "UPDATE tbl_IMPOUNDS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select

                    ' Assigning the function name sets the return value, and Exit Function leaves
                    ' at once; the Finally still closes the connection, but the flag resets after
                    ' the loop and the final failure check are skipped.
                    Update_tbl_IMPOUNDS = DA_tbl_IMPOUNDS.UpdateCommand.ExecuteNonQuery
                    Exit Function
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Same five-try count and Yes/No prompt as the template saves; No stops
                        ' the loop with the result still 0.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Unlike the template saves, a failure not treated as a lock is logged as
                        ' Update Impound (1) and not rethrown: the flags stop the loop, the return
                        ' value stays 0, and the check at the end shows the failure message.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update Impound (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Reached only when the loop stops without success, after a non-lock failure or a No
            ' answer, since success leaves through Exit Function.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' An exception escaping the inner handler is logged as Update Impound (2) and shown
            ' with its stack trace; the function then returns 0.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update Impound (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' When DBLockedProceed is False, after a non-lock failure or a No answer, the user gets a
        ' Bulk Update Failed message and Load Dataset Failed is appended to the log, with the
        ' pause flags raised around the box as elsewhere.
        If TowAdminGlobal.DBLockedProceed Then

        Else
            TowAdminGlobal.SplashPause = True
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If
    End Function


    ''' <summary>
    ''' Same single-column update as Update_tbl_IMPOUNDS, aimed at tbl_TRANSPORTS through
    ''' DA_tbl_TRANSPORTS.UpdateCommand, with the same literal rules per SQL_DatabaseType, the same
    ''' retry loop and a result of 0 unless ExecuteNonQuery completes.
    ''' </summary>
    Private Function Update_tbl_TRANSPORTS(ByVal AffectedField As String, ByVal NewValue As String, ByVal WhereClause As String, ByVal MyIsDate As Boolean) As Integer

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case TowAdminGlobal.SQL_DatabaseType
                        Case "MDE"
                            If MyIsDate = True Then
                                ' MDE dates are written with the invariant culture, so month and
                                ' day order does not depend on the regional settings of the
                                ' machine.
                                DA_tbl_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# " & WhereClause
                            Else
                                DA_tbl_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case "SQL"
                            If MyIsDate = True Then
                                ' SQL and other database types use the date's current-culture
                                ' ToString, so the text sent depends on the regional settings of
                                ' the machine running it.
                                DA_tbl_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS SET " & AffectedField & " = '" & CDate(NewValue).ToString & "' " & WhereClause
                            Else
                                DA_tbl_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                        Case Else
                            If MyIsDate = True Then
                                DA_tbl_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS SET " & AffectedField & " = #" & CDate(NewValue).ToString & "# " & WhereClause
                            Else
                                ' As in the impound update, NewValue must be a ready literal and
                                ' WhereClause must start with a space.
                                DA_tbl_TRANSPORTS.UpdateCommand.CommandText = "UPDATE tbl_TRANSPORTS SET " & AffectedField & " = " & NewValue & WhereClause
                            End If
                    End Select

                    ' Returns the affected-row count, which is 0 when WhereClause matches no
                    ' transports; Exit Function skips the post-loop resets as in the impound
                    ' version.
                    Update_tbl_TRANSPORTS = DA_tbl_TRANSPORTS.UpdateCommand.ExecuteNonQuery
                    Exit Function
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            ' The logged retry number is one above the count before the increment,
                            ' so it runs from 1 to 5 between prompts.
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & (TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Logged as Update Transport (1) and not rethrown, so the loop ends and
                        ' the failure message below is shown.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update Transport (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' An exception escaping the inner handler is logged as Update Transport (2) and shown;
            ' the result is 0.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update Transport (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' A failed transport update reports through the same Bulk Update Failed box and Load
        ' Dataset Failed log line as the impound update.
        If TowAdminGlobal.DBLockedProceed Then

        Else
            TowAdminGlobal.SplashPause = True
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to Save Information", MsgBoxStyle.OkOnly, "Bulk Update Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If
    End Function


End Class
