' Loads and saves the tbl_LIEN_CA and tbl_LIEN_IN tables for the archive form, and handles the
' terms checkbox, the disclaimer link, the checked-invoice counter and the date-criteria toggle.
' Each table has a Load function that fills one of two in-memory datasets chosen by parDSID, and a
' Save function that writes that dataset's pending changes back through the same data adapter. All
' four database functions share the form-level flags DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause. They reset these flags on entry and again on exit, so the
' functions must not run interleaved. Lock errors are retried, and other errors are logged through
' AppendSB and LogGSB and then shown in a message box.
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web
Imports System.Web.HttpUtility
Imports System.Xml.XPath
Imports System.Security.Cryptography

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------
    '   Database Functions
    '-------------------------------------------------------------------------------------

    Private Function Load_tbl_LIEN_CA(parSQLWhereClause As String, parDSID As Integer) As Integer
        ' Fills dataset 1 or 2 (parDSID) from tbl_LIEN_CA and returns the row count seen through
        ' the form's BindingContext. It returns 0 when the user stops waiting on a lock or a
        ' non-lock error occurs. Any parDSID other than 2 is counted against dataset 1, so a value
        ' such as 3 fills nothing but still returns dataset 1's existing count.
        Try
            ' Reset Access Locked Semaphores
            DBLockedRetry = 0
            ' DBLockedProceed stays True unless the user declines to wait or a non-lock error
            ' occurs, and it alone decides the return value below.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' DBLocked is the loop condition: it turns False on success, when the user gives up,
            ' or on a non-lock error.
            While DBLocked
                Try
                    ' The where clause is appended directly after the table name, so the caller
                    ' must supply its own leading space. For example, " WHERE X = 5" yields
                    ' "SELECT <fields> FROM tbl_LIEN_CA WHERE X = 5", while an empty string loads
                    ' every row.
                    DA_tbl_LIEN_CA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA" & parSQLWhereClause
                    ' Opens only when closed, so an already open connection (kept when
                    ' KeepDBConnectionOpen is True) is reused.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            ' Clearing before Fill replaces rows from an earlier load instead of
                            ' merging the new result into them.
                            DS_tbl_LIEN_CA1.Clear()
                            DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                        Case 2
                            DS_tbl_LIEN_CA2.Clear()
                            DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA2)
                    End Select
                    ' Logs the recovery only when at least one earlier attempt in this call hit a
                    ' lock.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges the exception message, and a True result takes the retry
                    ' path instead of the error path.
                    If DBException(ex.Message.ToString) Then
                        ' The counter reaches 5 after five logged retries, so the sixth
                        ' consecutive lock failure prompts the user. Yes resets the count and the
                        ' retries continue from "Retry 1 of 5". No ends the loop and makes the
                        ' function return 0.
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
                            ' A one-second pause after the dialog, before the next retry is
                            ' counted.
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            ' The message is built before the increment, so the first lock shows
                            ' "Retry 1 of 5" and DBLockedRetry then becomes 1.
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins with an empty body until DBLockedPause becomes False. The next
                            ' line re-arms it so the following failed attempt waits again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow lands in the outer Catch below, so a non-lock error is
                        ' logged under both the "(1)" and "(2)" tags and shown in a dialog. The
                        ' caller receives 0 instead of the exception.
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, whether it succeeded or failed, so each retry
                    ' reopens the connection unless KeepDBConnectionOpen holds it open.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared flags to their armed state for the next database call. This is
            ' skipped when an exception leaves the loop, but each function resets the other flags
            ' on entry anyway.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_LIEN_CA (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only while the error dialog is up, then
            ' lowered again.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        If DBLockedProceed Then
            ' The currency manager's Count is the number of rows now in the loaded table.
            Return BindingContext(If(parDSID = 2, DS_tbl_LIEN_CA2, DS_tbl_LIEN_CA1), "tbl_LIEN_CA").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Writes the pending edits of dataset 1 or 2 of tbl_LIEN_CA to the database. It returns False
    ''' only when the user stops waiting on a lock or a non-lock error occurs. A dataset with no
    ''' changes, or a parDSID other than 1 or 2, writes nothing and still returns True. Lock
    ''' handling matches Load_tbl_LIEN_CA.
    ''' </summary>
    Private Function Save_tbl_LIEN_CA(parDSID As Integer) As Boolean
        Try
            ' Reset Access Locked Semaphores
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Select Case parDSID
                        Case 1
                            ' Pushes a row still being edited in bound controls into the dataset;
                            ' without this, GetChanges would miss that edit.
                            BindingContext(DS_tbl_LIEN_CA1, "tbl_LIEN_CA").EndCurrentEdit()
                            Dim SS1 As New DS_tbl_LIEN_CA
                            ' GetChanges returns Nothing when no row was added, modified or
                            ' deleted, and then the database is not touched.
                            SS1 = DS_tbl_LIEN_CA1.GetChanges()
                            If Not SS1 Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' Update sends the copy's inserts, updates and deletes. Merge
                                    ' brings values set during the update back into the bound
                                    ' dataset, and AcceptChanges marks every row unchanged so the
                                    ' next save does not resend them.
                                    DA_tbl_LIEN_CA.Update(SS1)
                                    DS_tbl_LIEN_CA1.Merge(SS1)
                                    DS_tbl_LIEN_CA1.AcceptChanges()
                                Catch ex As Exception
                                    ' Rethrown after the Finally closes the connection, so the
                                    ' outer handler can decide between retry and error.
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            BindingContext(DS_tbl_LIEN_CA2, "tbl_LIEN_CA").EndCurrentEdit()
                            Dim SS2 As New DS_tbl_LIEN_CA
                            SS2 = DS_tbl_LIEN_CA2.GetChanges()
                            If Not SS2 Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_LIEN_CA.Update(SS2)
                                    DS_tbl_LIEN_CA2.Merge(SS2)
                                    DS_tbl_LIEN_CA2.AcceptChanges()
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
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
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_tbl_LIEN_CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Re-arms the shared lock flags for the next call, the same as in the Load functions.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_tbl_LIEN_CA (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        ' The result depends only on DBLockedProceed, so an empty change set counts as a
        ' successful save.
        Save_tbl_LIEN_CA = False
        If DBLockedProceed Then
            Save_tbl_LIEN_CA = True
        Else
            Save_tbl_LIEN_CA = False
        End If
    End Function

    ''' <summary>
    ''' Fills dataset 1 or 2 from tbl_LIEN_IN with DA_tbl_LIEN_IN and returns its row count, or 0 on
    ''' a declined wait or a non-lock error. It uses the same retry scheme and shared lock flags as
    ''' Load_tbl_LIEN_CA, and a parDSID other than 1 or 2 likewise returns dataset 1's current
    ''' count.
    ''' </summary>
    Private Function Load_tbl_LIEN_IN(parSQLWhereClause As String, parDSID As Integer) As Integer
        Try
            ' Reset Access Locked Semaphores
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' As for tbl_LIEN_CA, parSQLWhereClause must begin with its own space or be
                    ' empty to load all rows.
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN" & parSQLWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    Select Case parDSID
                        Case 1
                            ' Cleared first so the new query result replaces rather than adds to
                            ' earlier rows.
                            DS_tbl_LIEN_IN1.Clear()
                            DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                        Case 2
                            DS_tbl_LIEN_IN2.Clear()
                            DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN2)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Only errors that DBException accepts are retried; any other error ends the
                    ' loop at once.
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
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is False before the next attempt, then
                            ' re-arms it.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_LIEN_IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Caught by the outer handler, which logs it again, shows the dialog and
                        ' makes the function return 0.
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_LIEN_IN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        If DBLockedProceed Then
            ' Picks the same dataset that was filled when parDSID is 1 or 2.
            Return BindingContext(If(parDSID = 2, DS_tbl_LIEN_IN2, DS_tbl_LIEN_IN1), "tbl_LIEN_IN").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Saves the pending changes of dataset 1 or 2 of tbl_LIEN_IN through DA_tbl_LIEN_IN. It
    ''' returns True unless the user stops waiting on a lock or a non-lock error occurs, and it also
    ''' returns True when nothing changed or parDSID is neither 1 nor 2.
    ''' </summary>
    Private Function Save_tbl_LIEN_IN(parDSID As Integer) As Boolean
        Try
            ' Reset Access Locked Semaphores
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Select Case parDSID
                        Case 1
                            ' Commits an in-progress edit from bound controls so GetChanges
                            ' includes it.
                            BindingContext(DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()
                            Dim SS1 As New DS_tbl_LIEN_IN
                            ' GetChanges returns Nothing when there are no pending changes, which
                            ' skips the write.
                            SS1 = DS_tbl_LIEN_IN1.GetChanges()
                            If Not SS1 Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    ' The write happens first, then Merge copies back values set
                                    ' during the update, and AcceptChanges clears the change state
                                    ' so the rows are not sent twice.
                                    DA_tbl_LIEN_IN.Update(SS1)
                                    DS_tbl_LIEN_IN1.Merge(SS1)
                                    DS_tbl_LIEN_IN1.AcceptChanges()
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                        Case 2
                            BindingContext(DS_tbl_LIEN_IN2, "tbl_LIEN_IN").EndCurrentEdit()
                            Dim SS2 As New DS_tbl_LIEN_IN
                            SS2 = DS_tbl_LIEN_IN2.GetChanges()
                            If Not SS2 Is Nothing Then
                                Try
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_LIEN_IN.Update(SS2)
                                    DS_tbl_LIEN_IN2.Merge(SS2)
                                    DS_tbl_LIEN_IN2.AcceptChanges()
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                                End Try
                            End If
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A lock during Update leaves the changes pending, so the next loop pass
                    ' resends them.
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
                            System.Threading.Thread.Sleep(1000)
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_tbl_LIEN_IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Resets DBLocked, DBLockedPause and DBLockedRetry so the next database call starts
            ' armed.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_tbl_LIEN_IN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        Save_tbl_LIEN_IN = False
        ' Only DBLockedProceed decides the result; DBLockedFail is set alongside it but not read
        ' here.
        If DBLockedProceed Then
            Save_tbl_LIEN_IN = True
        Else
            Save_tbl_LIEN_IN = False
        End If
    End Function

    ''' <summary>
    ''' Start and Sync are usable only while the terms box is checked, and unchecking it disables
    ''' both again.
    ''' </summary>
    Private Sub chkTerms_CheckedChanged(sender As Object, e As EventArgs) Handles chkTerms.CheckedChanged
        If chkTerms.Checked Then
            btnStart.Enabled = True
            btnSync.Enabled = True
        Else
            btnStart.Enabled = False
            btnSync.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the fixed responsibility disclaimer in a modal OK-only box and changes no form state.
    ''' </summary>
    Private Sub lnkTerms_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkTerms.LinkClicked
        MsgBox("TALVETIA highly encourages everyone to perform regular backups of your data. Backing up and restoring your data is an integral part of any company's disaster recovery plan. The Tow Administrator Archive Feature ('Feature') is designed to assist you with archiving data to a local copy of your database. However, it is your responsibility to ensure the data is backed up regularly, stored in a safe place and can be restored back to normal operating conditions with no data loss." & vbCrLf & vbCrLf &
               "TALVETIA is not responsible for the use or inability to use the Feature and makes no warranty or guarantees, expressed or implied. In no event shall TALVETIA be liable for damages whatsoever (including, without limitation, damages for loss of business profits, business interruption, loss of business information, or other pecuniary loss) arising out of the use of or inability to use the Feature, even if TALVETIA has been advised of the possibility of such damages.", MsgBoxStyle.OkOnly, "Terms of Responsibility - Legal Disclaimer")
    End Sub

    Private Sub lvwInvoiceList_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvwInvoiceList.ItemChecked
        ' Recounted from CheckedItems on each check or uncheck, so the label always matches the
        ' list.
        lblSelected.Text = lvwInvoiceList.CheckedItems.Count.ToString & " Selected"
    End Sub

    Private Sub radCriteriaNoDate_CheckedChanged(sender As Object, e As EventArgs) Handles radCriteriaNoDate.CheckedChanged
        ' This handler also fires when the option is unchecked, so choosing another criterion
        ' re-enables both date pickers, and choosing "no date" disables them.
        If radCriteriaNoDate.Checked Then
            dtpEnd.Enabled = False
            dtpStart.Enabled = False
        Else
            dtpEnd.Enabled = True
            dtpStart.Enabled = True
        End If
    End Sub

End Class
