' Loads and saves the impound form's notes, impound charges and state lien rows. Saves commit the
' bound edit, send only pending rows through the table's adapter, then merge those rows back and
' accept them; loads rebuild a SELECT and refill the dataset. Every routine runs inside a loop on
' the form-level DBLocked flag. It retries when DBException reports a lock, asks the user after
' five tries whether to keep waiting, and rethrows any other error to an outer handler that logs
' through AppendSB and LogGSB and shows a message box. The flags DBLockedRetry, DBLockedProceed,
' DBLocked, DBLockedFail and DBLockedPause are shared and reset at the start and end of each
' routine, so two of these routines running at once would disturb each other's retry state.
' Load_StateDS picks which lien table to load from StateName.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports System.Web

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms

Partial Public Class IMPInformation

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True unless the user chose to stop waiting on a lock or a non-lock error occurred;
    ''' both paths set DBLockedProceed to False before the loop ends, and that flag alone decides
    ''' the result.
    ''' </summary>
    Private Function Save_tbl_NOTES() As Boolean

        Dim SaveSuccess As Boolean = False

        Try
            ' Starts with no retries counted, permission to proceed, no failure, and DBLocked
            ' True, so the loop body runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Dim dsChanges As DS_tbl_NOTES = Nothing
            ' DBLocked becomes False only when a pass finishes without an exception or when the
            ' retries are given up, so each lock error leads to another pass.
            While DBLocked
                Try
                    ' Commits any edit still held by the bound controls into the current row;
                    ' without it GetChanges would miss the value being typed.
                    BindingContext(DS_tbl_NOTES1, "tbl_NOTES").EndCurrentEdit()
                    ' GetChanges returns Nothing when no row was added, changed or deleted. In
                    ' that case no database call is made and the loop ends at once. A retry
                    ' reuses the copy from the failed pass, where rows already written are no
                    ' longer pending, so they are not sent again.
                    If dsChanges Is Nothing Then
                        dsChanges = DS_tbl_NOTES1.GetChanges()
                    End If
                    If (dsChanges IsNot Nothing) Then
                        Try
                            ' When CheckDBConnection reports False, a "Database is in use"
                            ' exception is thrown. Whether it is then retried as a lock depends on
                            ' how DBException reads its message.
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' Only the rows in the changes copy go to the adapter, so
                                ' unchanged notes cause no database traffic.
                                Me.DA_tbl_NOTES.Update(dsChanges)
                                ' Merging brings back any values the adapter set on the copy, and
                                ' AcceptChanges then clears the pending state. Without this, the
                                ' next GetChanges would return the same rows and send them again.
                                Me.DS_tbl_NOTES1.Merge(dsChanges)
                                Me.DS_tbl_NOTES1.AcceptChanges()
                            Else
                                Dim dbex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")

                                Throw dbex
                            End If
                        Catch ex As System.Exception
                            Throw ex
                        Finally
                            ' With KeepDBConnectionOpen set, the connection stays open for later
                            ' calls; otherwise it is closed after every attempt, whether the
                            ' attempt succeeded or failed.
                            If Not KeepDBConnectionOpen Then
                                Me.OleDbConnection1.Close()
                            End If

                        End Try
                    End If
                    ' DBLockedRetry is above zero only if an earlier pass hit a lock, so this
                    ' message marks a recovery and never appears on a first-try success.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As System.Exception

                    ' Only errors that DBException treats as a lock are retried. Every other error
                    ' is logged and rethrown to the outer handler.
                    If DBException(ex.Message.ToString()) Then

                        ' Trace: failures one to five log retries 1 to 5 and raise the count to 5.
                        ' The sixth failure reaches this prompt. Yes resets the count and logs
                        ' "Retry 1 of 5" again; No ends the loop with DBLockedProceed False.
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
                            ' Resetting here gives the user a fresh round of five retries after
                            ' answering Yes. After No the value no longer matters, because the
                            ' loop ends.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If

                        ' Skipped after a No answer, so no retry is logged or waited for once the
                        ' user gives up.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            ' Spins until DBLockedPause becomes False, then sets it True again so
                            ' the next retry also waits.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_NOTES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ' These flags are set before the rethrow so the loop stops and the
                        ' function returns False after the outer handler reports the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If
                    ' Leaves the inner Try after a handled lock, and the While test then decides
                    ' whether another pass runs.
                    Exit Try
                Finally

                End Try
            End While

            ' Restores the shared flags to their starting values so the next routine that uses
            ' them begins with a clean retry state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' Reached for non-lock errors rethrown from the loop. The error is logged and shown,
            ' and not passed further to the caller.
            AppendSB(Me.Name.ToString & ": Save_tbl_NOTES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are held True only while the message box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        If DBLockedProceed Then
            SaveSuccess = True
        Else
        End If

        Return SaveSuccess

    End Function

    ''' <summary>
    ''' Saves pending impound charge rows with the same lock-retry loop, then reloads
    ''' DS_IMP_Charges1 and refreshes the charges list view so the display reflects the saved data.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Lives outside the loop so a save that succeeded before a lock error in the reload
            ' still triggers the reload on the next pass.
            Dim ReloadCharges As Boolean = False
            While DBLocked
                Try
                    BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    ' GetChanges replaces the new instance on every pass. After a successful save
                    ' it returns Nothing, so a retry never sends the same rows twice.
                    Dim dsChanges As New DS_tbl_CHARGES_IMPOUND
                    dsChanges = DS_tbl_CHARGES_IMPOUND1.GetChanges()
                    ' A reload left unfinished after a successful save is run again on the retry.
                    If (dsChanges IsNot Nothing) OrElse ReloadCharges Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                    Me.OleDbConnection1.Open()
                                End If

                                ' When the pass runs only because of ReloadCharges, there is
                                ' nothing to send and the code goes straight to the reload.
                                If dsChanges IsNot Nothing Then
                                    Me.DA_tbl_CHARGES_IMPOUND.Update(dsChanges)
                                    Me.DS_tbl_CHARGES_IMPOUND1.Merge(dsChanges)
                                    Me.DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                                    ReloadCharges = True
                                End If

                                ' Clearing before Fill stops old rows from staying next to freshly
                                ' loaded ones. The reload also runs when nothing was saved, as
                                ' long as ReloadCharges is already True.
                                Me.DS_IMP_Charges1.Clear()
                                Me.DA_IMP_Charges.Fill(Me.DS_IMP_Charges1)
                                FillChargesListView()

                            Else
                                Dim dbex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw dbex

                            End If
                        Catch ex As System.Exception
                            Throw ex
                        Finally
                            ' Unlike the notes save, this closes the connection regardless of
                            ' KeepDBConnectionOpen.
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As System.Exception

                    If DBException(ex.Message.ToString()) Then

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

                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        ' The "(1)" and "(2)" tags in the log tell whether the error was caught
                        ' inside the retry loop or in the outer handler.
                        AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' The message box is shown before the rethrow. The outer handler then logs
                        ' the same exception again and shows its own box.
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False

                        Throw ex

                    End If
                    Exit Try
                Finally
                    ' Runs after every pass, including lock retries, so each retry opens a new
                    ' connection.
                    Me.OleDbConnection1.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (2)")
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

    ''' <summary>
    ''' Loads the lien rows for the current invoice held in IMPSQLCriteria, choosing the table by
    ''' StateName.
    ''' </summary>
    Public Sub Load_StateDS()

        ' Only "CA" and "IN" load anything. "FL", "TX", "WA" and any other value, including an
        ' empty one, leave the lien datasets as they are.
        Select Case StateName

            Case "FL"


            Case "TX"

            Case "WA"

            Case "CA"
                ' Single quotes in the invoice value are doubled so the value stays inside the SQL
                ' string literal; for example, A'1 becomes A''1.
                Load_tbl_LIEN_CA(" WHERE CA_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")

            Case "IN"
                Load_tbl_LIEN_IN(" WHERE IN_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")

        End Select

    End Sub

    ''' <summary>
    ''' SQLWhereClause is appended directly after the table name, so it must start with a space, as
    ''' the clauses built in Load_StateDS do. An empty string loads every row.
    ''' </summary>
    Private Sub Load_tbl_LIEN_CA(ByVal SQLWhereClause As String)

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' The SELECT text is rebuilt on every pass, so a retry uses the same field
                    ' list and clause as the first try.
                    Me.DA_tbl_LIEN_CA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA" & SQLWhereClause
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    ' Cleared before Fill so rows from an earlier invoice do not remain. If no row
                    ' matches, the dataset ends up empty and no error is raised.
                    Me.DS_tbl_LIEN_CA1.Clear()
                    Me.DA_tbl_LIEN_CA.Fill(Me.DS_tbl_LIEN_CA1)

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As System.Exception

                    ' Same lock handling as the save routines. A Fill that fails on a lock leaves
                    ' the dataset cleared until a later pass succeeds.
                    If DBException(ex.Message.ToString()) Then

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

                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If
                    Exit Try
                Finally
                    ' Runs after every pass, including the successful one, so the connection is
                    ' left open only when KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then
                        Me.OleDbConnection1.Close()
                    End If
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_CA (2)")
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

    ''' <summary>
    ''' Saves pending California lien rows with the same retry loop as the notes save. It does not
    ''' call CheckDBConnection before opening the connection.
    ''' </summary>
    Private Sub Save_tbl_LIEN_CA()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").EndCurrentEdit()
                    ' The changes copy is taken again on each pass. Once a pass has merged and
                    ' accepted the rows, a retry finds nothing pending and skips the update.
                    Dim dsChanges As New DS_tbl_LIEN_CA
                    dsChanges = DS_tbl_LIEN_CA1.GetChanges()
                    If (dsChanges IsNot Nothing) Then
                        Try
                            ' With KeepDBConnectionOpen set, the connection may already be open
                            ' here, so it is opened only when closed.
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            End If

                            ' Merge followed by AcceptChanges leaves DS_tbl_LIEN_CA1 with no
                            ' pending rows, so a later save sends only new edits.
                            Me.DA_tbl_LIEN_CA.Update(dsChanges)
                            Me.DS_tbl_LIEN_CA1.Merge(dsChanges)
                            Me.DS_tbl_LIEN_CA1.AcceptChanges()

                        Catch ex As System.Exception
                            Throw ex

                        Finally
                            If Not KeepDBConnectionOpen Then
                                OleDbConnection1.Close()
                            End If

                        End Try

                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As System.Exception

                    If DBException(ex.Message.ToString()) Then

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

                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If
                    Exit Try
                Finally

                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_CA (2)")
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

    ''' <summary>
    ''' Same steps as Load_tbl_LIEN_CA, but reads tbl_LIEN_IN with its own field list into
    ''' DS_tbl_LIEN_IN1.
    ''' </summary>
    Private Sub Load_tbl_LIEN_IN(ByVal SQLWhereClause As String)

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' FieldList_tbl_LIEN_IN supplies the column list, so the columns returned
                    ' depend on that function, and the clause must again start with a space.
                    Me.DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN" & SQLWhereClause
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    ' Clearing first means a failed Fill leaves the table empty instead of holding
                    ' rows from an earlier invoice.
                    Me.DS_tbl_LIEN_IN1.Clear()
                    Me.DA_tbl_LIEN_IN.Fill(Me.DS_tbl_LIEN_IN1)

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As System.Exception

                    If DBException(ex.Message.ToString()) Then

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

                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If
                    Exit Try
                Finally
                    If Not KeepDBConnectionOpen Then
                        Me.OleDbConnection1.Close()
                    End If
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_IN (2)")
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

End Class
