' Loads and saves the form's typed datasets for tbl_RC_DATA, tbl_TRANSPORTS and tbl_LIEN_IN
' through OleDb data adapters on the shared OleDbConnection1, and handles menu items that close
' the form or refill its list view. A save pushes the pending bound edit, sends only changed rows
' through the adapter's Update, merges them back and accepts them, while a load clears the dataset
' and fills it. Each load and save sits in one retry loop driven by static TowAdminGlobal flags.
' Errors DBException reports as lock errors are retried after waiting on DBLockedPause, with a
' prompt after five retries, and other errors are logged and shown in a message box.
#Region " Imports "

Imports System.IO
Imports System.Data.OleDb
Imports System.Threading

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Imports System.Data.SqlClient

#End Region

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Writes pending tbl_RC_DATA edits to the database and returns nothing. Callers learn the
    ''' outcome only from TowAdminGlobal.DBLockedFail and DBLockedProceed, which keep their values
    ''' after it returns. Errors are handled by the logging Catch at the bottom rather than passed
    ''' to the caller.
    ''' </summary>
    Private Sub Save_tbl_RC_DATA()

        Try

            '************************************************
            'Prepare for Possible Locked Database.
            '************************************************
            TowAdminGlobal.DBLockedRetry = 0
            ' These are the entry values for the lock loop: DBLocked True makes the loop run at
            ' least once, DBLockedProceed True allows retries, and DBLockedFail False means no
            ' failure yet. DBLockedPause is not set here; it is re-armed after each wait and after
            ' a normal end of the loop.
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            ' Keeps the caller's NoEvents value so it can be put back whether the loop ends
            ' normally or by the non-lock rethrow.
            Dim _FormDBNoEvents As Boolean
            'disable WaitCursor Prompt for Save during a file save, just post completion...
            _FormDBNoEvents = TowAdminGlobal.NoEvents
            TowAdminGlobal.NoEvents = True
            ' The save repeats until one of three things clears DBLocked: a successful attempt,
            ' the user declining to keep waiting, or an error that DBException does not treat as a
            ' lock.
            Do While TowAdminGlobal.DBLocked
                ' Each attempt first ends the current edit on the tbl_RC_DATA binding, so a value
                ' typed into a bound control but not yet committed is included in the row changes
                ' that get saved.
                Try
                    '************************************************
                    'BEGIN TRY: DB Locked
                    '************************************************
                    '************************************************
                    'END CurrentEdit Postings for SAVE Methods
                    '************************************************
                    Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").EndCurrentEdit()
                    ' GetChanges returns only added, modified and deleted rows, or Nothing when
                    ' there are none. With nothing to save the database is not touched, yet the
                    ' attempt still counts as a success and ends the loop.
                    Dim dsChanges As New DS_tbl_RC_DATA
                    dsChanges = DS_tbl_RC_DATA1.GetChanges
                    If Not dsChanges Is Nothing Then
                        ' A failed CheckDBConnection is turned into an exception so it takes the
                        ' same route as a real database error. Whether it is then retried depends
                        ' on how DBException judges its message.
                        Try
                            '************************************************
                            'START SAVE
                            '************************************************
                            If TowAdminGlobal.CheckDBConnection(True) Then
                                ' The state check matters when KeepDBConnectionOpen has left the
                                ' connection open from an earlier call, because Open throws on a
                                ' connection that is already open.
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' Only the copy returned by GetChanges goes to the adapter. Update
                                ' sends each of its rows as an insert, update or delete according
                                ' to its RowState, so rows the user did not change are not
                                ' written.
                                DA_tbl_RC_DATA.Update(dsChanges)
                                ' Merge copies the saved rows back into the bound dataset, so any
                                ' values set in dsChanges during Update reach the rows the form
                                ' shows.
                                DS_tbl_RC_DATA1.Merge(dsChanges)
                                ' AcceptChanges marks every row Unchanged and removes deleted
                                ' ones, so the next GetChanges does not send these rows again.
                                DS_tbl_RC_DATA1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As System.Exception
                            Throw ex
                        Finally
                            ' This runs whether Update succeeded or threw, so the connection is
                            ' closed after each attempt unless KeepDBConnectionOpen asks for it to
                            ' stay open.
                            If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If
                    ' DBLockedRetry is above zero only when an earlier attempt in this call hit a
                    ' lock, so the resolved message always follows a logged retry.
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Clearing DBLocked is what ends the loop on success; DBLockedProceed stays
                    ' True.
                    TowAdminGlobal.DBLocked = False
                    '************************************************
                    'END TRY: DB Locked
                    '************************************************
                Catch ex As System.Exception
                    '************************************************
                    'BEGIN CATCH: DB Locked
                    '************************************************
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Worked count: lock failures one to five log Retry 1 to Retry 5 and raise
                        ' DBLockedRetry to 5, and the sixth failure prompts. If the user says Yes,
                        ' the counter drops to 0 and is then raised to 1. The next prompt
                        ' therefore comes on the eleventh failure, after four more retries.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the prompt is open and is
                            ' cleared after the answer.
                            TowAdminGlobal.ProcessingPause = True
                            ' Answering No sets DBLockedProceed False, so the retry block below is
                            ' skipped, and clears DBLocked so the loop stops. The unsaved changes
                            ' keep their row states in DS_tbl_RC_DATA1.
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
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' The rethrow lands in the outer Catch, which logs again and shows the
                        ' error box. The steps after the loop are then skipped, so NoEvents is
                        ' put back here first.
                        TowAdminGlobal.NoEvents = _FormDBNoEvents
                        Throw ex
                    End If
                    If TowAdminGlobal.DBLockedProceed = True Then
                        ' The message shows the count before it is raised. On the first lock
                        ' failure DBLockedRetry is 0, so it logs Retry 1 of 5 and the counter
                        ' becomes 1.
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & CType(TowAdminGlobal.DBLockedRetry + 1, String) & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        ' This spins until DBLockedPause is False. This method never sets it
                        ' False, so the wait ends only when it is cleared from outside the method.
                        Do While TowAdminGlobal.DBLockedPause
                            'do nothing just wait
                        Loop
                        ' Re-arms the flag so the next lock failure waits again; the loop then
                        ' returns to the top for another attempt.
                        TowAdminGlobal.DBLockedPause = True
                        'try again
                    End If
                    '************************************************
                    'END CATCH: DB Locked
                    '************************************************
                Finally

                    'nothing here
                End Try
            Loop
            ' This is reached only when the loop ends without the non-lock rethrow. NoEvents goes
            ' back to the caller's value, and DBLocked, DBLockedPause and DBLockedRetry return to
            ' their armed values. DBLockedProceed and DBLockedFail keep what the loop set.
            TowAdminGlobal.NoEvents = _FormDBNoEvents
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As System.Exception
            ' This is reached from the non-lock rethrow. The cleanup after the loop is then
            ' skipped, which leaves DBLocked False until the next load or save sets it True on
            ' entry.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' ProcessingPause and SplashPause are True only while the error box is open.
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
    ''' Runs a SELECT on tbl_TRANSPORTS with the given clause into DS_tbl_TRANSPORTS1 and returns
    ''' the number of rows its binding manager then holds. It returns 0 both for an empty result and
    ''' when the load fails or the user stops waiting, so DBLockedFail is what tells those cases
    ''' apart.
    ''' </summary>
    Private Function Load_tbl_TRANSPORTS(ByVal parWhereClause As String) As Integer

        Try

            '************************************************
            'Prepare for Possible Locked Database.
            '************************************************
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Dim _FormDBNoEvents As Boolean
            'disable WaitCursor Prompt for load during a file load, just post completion...
            _FormDBNoEvents = TowAdminGlobal.NoEvents
            TowAdminGlobal.NoEvents = True
            Do While TowAdminGlobal.DBLocked
                ' The command text is rebuilt on each attempt from SELECT, the field list and FROM
                ' tbl_TRANSPORTS, with the clause appended with no space before it. The clause
                ' must therefore begin with a space or be empty. For example, " WHERE X = 1" gives
                ' ...FROM tbl_TRANSPORTS WHERE X = 1, while an empty clause selects every row.
                Try

                    '************************************************
                    'BEGIN TRY: DB Locked
                    '************************************************
                    DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " " & _
                     "FROM tbl_TRANSPORTS" & _
                     parWhereClause
                    If TowAdminGlobal.CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' Clear runs before Fill so the dataset holds only this query's rows.
                        ' Without it, Fill would add to the rows from an earlier load or update
                        ' them by key.
                        DS_tbl_TRANSPORTS1.Clear()
                        DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                    '************************************************
                    'END TRY: DB Locked
                    '************************************************

                Catch ex As System.Exception
                    '************************************************
                    'BEGIN CATCH: DB Locked
                    '************************************************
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
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_tbl_TRANSPORTS (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        TowAdminGlobal.NoEvents = _FormDBNoEvents
                        Throw ex
                    End If
                    If TowAdminGlobal.DBLockedProceed = True Then
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & CType(TowAdminGlobal.DBLockedRetry + 1, String) & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        Do While TowAdminGlobal.DBLockedPause
                            'do nothing just wait
                        Loop
                        TowAdminGlobal.DBLockedPause = True
                        'try again
                    End If
                    '************************************************
                    'END CATCH: DB Locked
                    '************************************************

                Finally
                    ' This Finally wraps the whole attempt, so the connection is closed after
                    ' every attempt unless KeepDBConnectionOpen is True. That includes failed
                    ' attempts and the one that ends in a rethrow.
                    If TowAdminGlobal.KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            Loop
            TowAdminGlobal.NoEvents = _FormDBNoEvents
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As System.Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_tbl_TRANSPORTS (2)")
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
            ' The count comes from the form's binding manager for tbl_TRANSPORTS, so it is the
            ' number of rows visible through the binding after the Fill.
            Return Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
        Else
            ' Nothing for an Integer return gives 0.
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Uses the same save sequence and lock loop as the tbl_RC_DATA save, applied to
    ''' DS_tbl_TRANSPORTS1 through DA_tbl_TRANSPORTS, with numbered log tags.
    ''' </summary>
    Private Sub Save_tbl_TRANSPORTS()

        Try

            '************************************************
            'Prepare for Possible Locked Database.
            '************************************************
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Dim _FormDBNoEvents As Boolean
            'disable WaitCursor Prompt for Save during a file save, just post completion...
            _FormDBNoEvents = TowAdminGlobal.NoEvents
            TowAdminGlobal.NoEvents = True
            Do While TowAdminGlobal.DBLocked
                Try
                    '************************************************
                    'BEGIN TRY: DB Locked
                    '************************************************
                    '************************************************
                    'END CurrentEdit Postings for SAVE Methods
                    '************************************************
                    Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").EndCurrentEdit()
                    Dim dsChanges As New DS_tbl_TRANSPORTS
                    dsChanges = DS_tbl_TRANSPORTS1.GetChanges
                    If Not dsChanges Is Nothing Then
                        Try
                            '************************************************
                            'START SAVE
                            '************************************************
                            If TowAdminGlobal.CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                DA_tbl_TRANSPORTS.Update(dsChanges)
                                DS_tbl_TRANSPORTS1.Merge(dsChanges)
                                DS_tbl_TRANSPORTS1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As System.Exception
                            Throw ex
                        Finally
                            If TowAdminGlobal.KeepDBConnectionOpen = False Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                    '************************************************
                    'END TRY: DB Locked
                    '************************************************

                Catch ex As System.Exception
                    '************************************************
                    'BEGIN CATCH: DB Locked
                    '************************************************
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
                    Else
                        ' The (1) tag marks a log written inside the loop for a non-lock error.
                        ' After the rethrow, the outer Catch writes the same error again tagged
                        ' (2).
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_TRANSPORTS (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        TowAdminGlobal.NoEvents = _FormDBNoEvents
                        Throw ex
                    End If
                    If TowAdminGlobal.DBLockedProceed = True Then
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & CType(TowAdminGlobal.DBLockedRetry + 1, String) & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        Do While TowAdminGlobal.DBLockedPause
                            'do nothing just wait
                        Loop
                        TowAdminGlobal.DBLockedPause = True
                        'try again
                    End If
                    '************************************************
                    'END CATCH: DB Locked
                    '************************************************
                Finally

                    'nothing here
                End Try
            Loop
            TowAdminGlobal.NoEvents = _FormDBNoEvents
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As System.Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_TRANSPORTS (2)")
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
    ''' Fills DS_tbl_LIEN_IN1 inside the same lock loop. Unlike the transports load, it does not
    ''' call CheckDBConnection and does not touch NoEvents.
    ''' </summary>
    Private Sub Load_tbl_LIEN_IN(ByVal SQLWhereClause As String)
        Try

            '************************************************
            'Prepare for Possible Locked Database.
            '************************************************
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked
                Try
                    '************************************************
                    'BEGIN TRY: DB Locked
                    '************************************************

                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DS_tbl_LIEN_IN1.Clear()
                    ' Fill runs the adapter's existing SelectCommand, because this method sets no
                    ' command text.
                    DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                    '************************************************
                    'END TRY: DB Locked
                    '************************************************

                Catch ex As System.Exception
                    '************************************************
                    'BEGIN CATCH: DB Locked
                    '************************************************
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
                    Else
                        ' Nothing here restores NoEvents, because this method never changes it.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadLienIN (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                    If TowAdminGlobal.DBLockedProceed = True Then
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & CType(TowAdminGlobal.DBLockedRetry + 1, String) & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        Do While TowAdminGlobal.DBLockedPause
                            'do nothing just wait
                        Loop
                        TowAdminGlobal.DBLockedPause = True
                        'try again
                    End If
                    '************************************************
                    'END CATCH: DB Locked
                    '************************************************
                Finally
                    ' The connection is closed after every attempt regardless of
                    ' KeepDBConnectionOpen, so a connection left open by an earlier call is closed
                    ' here.
                    OleDbConnection1.Close()
                End Try
            Loop
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As System.Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadLienIN (2)")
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
    ''' Saves pending tbl_LIEN_IN edits with the same end-edit, GetChanges, Update, Merge and
    ''' AcceptChanges steps as the other saves. It has no CheckDBConnection gate and no NoEvents
    ''' handling.
    ''' </summary>
    Private Sub Save_tbl_LIEN_IN()
        Try

            '************************************************
            'Prepare for Possible Locked Database.
            '************************************************
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked
                Try
                    '************************************************
                    'BEGIN TRY: DB Locked
                    '************************************************
                    '************************************************
                    'END CurrentEdit Postings for SAVE Methods
                    '************************************************
                    Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()
                    Dim dsChanges As New DS_tbl_LIEN_IN
                    dsChanges = DS_tbl_LIEN_IN1.GetChanges
                    If Not dsChanges Is Nothing Then
                        ' Open below is skipped when the connection is already open, since Open
                        ' throws on an open connection. The Finally blocks close it after every
                        ' attempt.
                        Try
                            '************************************************
                            'START SAVE
                            '************************************************
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            End If
                            DA_tbl_LIEN_IN.Update(dsChanges)
                            DS_tbl_LIEN_IN1.Merge(dsChanges)
                            DS_tbl_LIEN_IN1.AcceptChanges()
                        Catch ex As System.Exception
                            '************************************************
                            'ABEND
                            '************************************************
                            Throw ex
                        Finally
                            ' This inner Finally and the loop's Finally both close the connection.
                            ' Calling Close on an already closed OleDbConnection does nothing, so
                            ' the second call has no effect.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                    '************************************************
                    'END TRY: DB Locked
                    '************************************************

                Catch ex As System.Exception
                    '************************************************
                    'BEGIN CATCH: DB Locked
                    '************************************************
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
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                    If TowAdminGlobal.DBLockedProceed = True Then
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & CType(TowAdminGlobal.DBLockedRetry + 1, String) & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        Do While TowAdminGlobal.DBLockedPause
                            'do nothing just wait
                        Loop
                        TowAdminGlobal.DBLockedPause = True
                        'try again
                    End If
                    '************************************************
                    'END CATCH: DB Locked
                    '************************************************
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As System.Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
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

#End Region

#Region " Menu Handlers "

    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Calls FilterBalanceDue_IMP with "*" first and then refills the list view in IMPOUND mode.
    ''' The transport handler below follows the same order with its own filter and TRANSPORT mode.
    ''' </summary>
    Private Sub mnuImpoundAR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImpoundAR.Click

        FilterBalanceDue_IMP("*")
        FillListView("IMPOUND")

    End Sub

    Private Sub mnuTransportAR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransportAR.Click

        FilterBalanceDue_TRN("*")
        FillListView("TRANSPORT")

    End Sub

#End Region

#Region " File Menu "

    ''' <summary>
    ''' The invoice details list is emptied and disabled before the list view is refilled in BILLING
    ''' mode, so no detail rows from the previous view stay visible.
    ''' </summary>
    Private Sub mnuViewCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewCustomers.Click

        lvwInvoiceDetails.Items.Clear()
        lvwInvoiceDetails.Enabled = False
        FillListView("BILLING")

    End Sub

#End Region


End Class
