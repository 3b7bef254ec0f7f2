' Loads rows into the report form's typed datasets through OleDbConnection1, and waits and retries
' whenever the database reports a lock. Every method runs the same loop on shared form fields:
' DBLocked keeps the loop going, DBLockedRetry counts waits, DBLockedPause gates each wait, and
' DBLockedProceed and DBLockedFail record the outcome for the caller. Each pass sets the adapter's
' SelectCommand, opens the connection if it is closed, clears the target table and calls Fill.
' Lock errors, as judged by DBException, lead to another pass; any other error is logged with
' AppendSB and LogGSB, rethrown and shown in a MsgBox. Each method resets the shared flags when it
' starts, so two of these methods running at once would overwrite each other's counters.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb


Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adapter used by Load_tbl_IMPOUNDS, which rewrites its SelectCommand text and parameter on
    ''' every call. It must already hold an adapter with a SelectCommand before that method runs.
    ''' </summary>
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter

#Region "LoadAllSets"

#Region "Load_tbl"

    ''' <summary>
    ''' Runs the lock-retry loop with no query in its body. On the first pass it clears DBLocked,
    ''' the Finally closes OleDbConnection1, and the shared flags are reset for the next caller.
    ''' </summary>
    Private Sub Load_tbl()
        Try
            ' Sets the starting state for one load: no waits yet, proceed assumed, and DBLocked
            ' True so the loop body runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass is one attempt. A pass ends the loop only by clearing DBLocked, which
            ' happens on success, when the user declines to wait, or on a non-lock error.
            While DBLocked
                Try
                    ' Logs "Lock Resolved" only when an earlier pass had to wait, so a first-try
                    ' success adds nothing to the log.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exDB As System.Exception
                    ' DBException decides from the message text alone whether this error counts as
                    ' a lock, and so whether it is retried or treated as fatal.
                    If DBException(exDB.Message.ToString) Then
                        ' Worked count: the first five lock errors find DBLockedRetry at 0 to 4,
                        ' log "Retry 1 of 5" to "Retry 5 of 5" and raise it to 5. The sixth lock
                        ' error reaches this test and asks the user.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' "No" ends the loop with DBLockedFail True. "Yes" keeps
                            ' DBLockedProceed True, so the wait below runs and a new round of five
                            ' starts.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Resetting to 0 after "Yes" makes the retry message count from 1
                            ' again. The user is therefore asked once after every five waits.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Skipped after a "No", so no retry message is logged and no wait happens
                        ' once the user has given up.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause turns False. Nothing in this loop clears
                            ' it, so the wait ends only when DBLockedPause is set False outside
                            ' this method.
                            While DBLockedPause
                            End While
                            ' Sets the gate again so the next lock error waits as well, instead of
                            ' retrying at once.
                            DBLockedPause = True
                        End If
                    Else
                        ' Handles non-lock errors. It logs the form name, message and stack,
                        ' flushes the log with LogGSB and marks the load failed before rethrowing.
                        AppendSB(Me.Name.ToString + ": xxx")
                        AppendSB("Message: " + exDB.Message)
                        AppendSB("Stack: " + exDB.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow goes to the outer Catch and skips the flag resets after the
                        ' loop. DBLocked is left False and DBLockedFail True.
                        Throw exDB
                    End If
                Finally
                    ' Runs after every pass, including the ones that fail and wait, so each retry
                    ' starts with a closed connection.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the default flag state after a normal exit. DBLockedPause is True again, so
            ' the next wait in any loader will block.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString + ": xxx")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the modal error box is open and
            ' are cleared once it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString() + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

#End Region

#Region "Load_tbl_AGENCY"

    ''' <summary>
    ''' Loads the agencies that are not marked INACTIVE into DS_tbl_AGENCY1, sorted by AGENCY_NAME,
    ''' using the shared retry loop.
    ''' </summary>
    Private Sub Load_tbl_AGENCY()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The boolean test is written to suit the database type. "SQL" compares
                    ' INACTIVE with 0, while "MDE" and any other value, unknown or empty, use the
                    ' FALSE literal.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " _
                                                                     + FieldList_tbl_AGENCY() _
                                                                     + " FROM tbl_AGENCY" _
                                                                     + " WHERE (INACTIVE = FALSE)" _
                                                                     + " ORDER BY AGENCY_NAME" _
                                                                     + " ASC"

                        Case "SQL"
                            DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " _
                                                                        + FieldList_tbl_AGENCY() _
                                                                        + " FROM tbl_AGENCY" _
                                                                        + " WHERE (INACTIVE = 0)" _
                                                                        + " ORDER BY AGENCY_NAME" _
                                                                        + " ASC"

                        Case Else
                            DA_tbl_AGENCY.SelectCommand.CommandText = "SELECT " _
                                                                        + FieldList_tbl_AGENCY() _
                                                                        + " FROM tbl_AGENCY" _
                                                                        + " WHERE (INACTIVE = FALSE)" _
                                                                        + " ORDER BY AGENCY_NAME" _
                                                                        + " ASC"

                    End Select

                    ' CheckDBConnection(True) must pass before the connection is used. If it
                    ' fails, the thrown "Database is in use" error goes through the same Catch,
                    ' and DBException's reading of that message decides whether it is retried.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing the whole dataset first stops rows from an earlier load from
                        ' staying beside the freshly filled ones.
                        DS_tbl_AGENCY1.Clear()
                        DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
                    Else
                        Dim ex As New System.Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                        Throw ex
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exDB As System.Exception
                    If DBException(exDB.Message.ToString) Then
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The method name in the log line shows which loader failed, because all
                        ' the loaders share the same handling code.
                        AppendSB(Me.Name.ToString + ": Load_tbl_AGENCY")
                        AppendSB("Message: " + exDB.Message)
                        AppendSB("Stack: " + exDB.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exDB
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString + ": Load_tbl_AGENCY")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString() + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
#End Region

#Region "Load_tbl_RC_DATA"
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Fills tbl_RC_DATA in two datasets using a caller-built filter, and returns the number of
    ''' rows loaded into DS_tbl_RC_DATA1. It returns 0 when the load was abandoned or failed.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer
#Enable Warning IDE1006 ' Naming Styles
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' parWhereClause is added verbatim right after the table name with no space
                    ' between, so the caller must supply the leading space and the WHERE keyword.
                    ' Passing an empty string selects every row.
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " _
                      + FieldList_tbl_RC_DATA() _
                      + " FROM tbl_RC_DATA" _
                      + parWhereClause

                    ' Opens the connection directly, without the CheckDBConnection test that the
                    ' other loaders make.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                    ' Clears all of DS_tbl_RC_DATA1 before filling, so the returned count covers
                    ' only this query's rows.
                    DS_tbl_RC_DATA1.Clear()
                    DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)

                    ' The same query runs a second time against DS_tbl_DISPATCH1. Only that
                    ' dataset's tbl_RC_DATA table is cleared first, and its other tables are left
                    ' as they are.
                    DS_tbl_DISPATCH1.tbl_RC_DATA.Clear()
                    DA_tbl_RC_DATA.Fill(DS_tbl_DISPATCH1)

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exDB As System.Exception
                    If DBException(exDB.Message.ToString) Then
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load_tbl_RC_DATA")
                        AppendSB("Message: " + exDB.Message)
                        AppendSB("Stack: " + exDB.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exDB
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString + ": Load_tbl_RC_DATA")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString() + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' Counts the rows through the form's CurrencyManager for that table. For example, a
            ' filter matching 3 rows returns 3.
            Return BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            ' Reached after the user declines to wait or after a non-lock error. A 0 here cannot
            ' be told apart from an empty result without checking DBLockedFail.
            Return 0
        End If
    End Function
#End Region

#Region "Load_tbl_LIEN_SALE"
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Loads the lien-sale rows for one invoice into DS_tbl_LIEN_SALE1 and returns how many were
    ''' loaded, or 0 when the load was abandoned or failed.
    ''' </summary>
    Private Function Load_tbl_LIEN_SALE(ByVal parInvoiceNumber As String) As Integer
#Enable Warning IDE1006 ' Naming Styles
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The invoice is bound through the positional "?" placeholder that OleDb uses,
                    ' not spliced into the SQL text.
                    DA_tbl_LIEN_SALE.SelectCommand.CommandText = "SELECT " _
                        + "LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, LIEN_SALE_ID, LIEN_SALE_INVOICE, LIEN_SALE_REASON, LIEN_SALE_WRITEOFF" _
                        + " FROM tbl_LIEN_SALE" _
                        + " WHERE LIEN_SALE_INVOICE = ?"
                    ' The same SelectCommand object is reused on every call and every retry.
                    ' Clearing it first keeps exactly one parameter to match the single
                    ' placeholder.
                    DA_tbl_LIEN_SALE.SelectCommand.Parameters.Clear()
                    ' A Nothing invoice number is sent as an empty string rather than as a null
                    ' parameter value.
                    DA_tbl_LIEN_SALE.SelectCommand.Parameters.AddWithValue("?", If(parInvoiceNumber, String.Empty))

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Only tbl_LIEN_SALE is cleared, so any other tables in DS_tbl_LIEN_SALE1
                        ' keep their rows.
                        DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Clear()
                        DA_tbl_LIEN_SALE.Fill(DS_tbl_LIEN_SALE1)
                    Else
                        Dim ex As New System.Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                        Throw ex
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exDB As System.Exception
                    If DBException(exDB.Message.ToString) Then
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load_tbl_LIEN_SALE")
                        AppendSB("Message: " + exDB.Message)
                        AppendSB("Stack: " + exDB.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exDB
                    End If
                Finally
                    ' Unlike the other loaders, this one leaves the connection open when
                    ' KeepDBConnectionOpen is set, so that flag's owner decides when it is closed.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString + ": Load_tbl_LIEN_SALE")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString() + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' Counts through the form's CurrencyManager in the same way as Load_tbl_RC_DATA, and
            ' returns 0 on the failure paths.
            Return BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count
        Else
            Return 0
        End If
    End Function
#End Region

#Region "Load_tbl_IMPOUNDS"

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Loads the impound rows for one call number into DS_tbl_IMPOUNDS1.tbl_IMPOUNDS with the
    ''' shared retry loop. A caller learns of failure only through DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(ByVal parCallNumber As String)
#Enable Warning IDE1006 ' Naming Styles
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Uses the same positional-parameter pattern as Load_tbl_LIEN_SALE. The column
                    ' list comes from FieldList_tbl_IMPOUNDS, so the query's columns change
                    ' whenever that list changes.
                    DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " _
                                                         + FieldList_tbl_IMPOUNDS() _
                                                         + " FROM tbl_IMPOUNDS" _
                                                         + " WHERE CALL_NUMBER = ?"
                    ' Clearing the parameters keeps exactly one value bound to the single "?" when
                    ' the command is reused across calls and retries. A Nothing call number is
                    ' sent as an empty string.
                    DA_tbl_IMPOUNDS.SelectCommand.Parameters.Clear()
                    DA_tbl_IMPOUNDS.SelectCommand.Parameters.AddWithValue("?", If(parCallNumber, String.Empty))

                    ' If the connection check fails, this method throws an error with its own name
                    ' in it. That error goes through the same lock test as a Fill failure.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Clear()
                        DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    Else
                        Dim ex As New System.Exception("Database is in use; LocalStack:" + Me.Name + ": Load_tbl_IMPOUNDS")
                        Throw ex
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exDB As System.Exception
                    If DBException(exDB.Message.ToString) Then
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The tags (1) and (2) tell apart the log lines from the inner Catch and
                        ' the outer Catch. A non-lock error writes both sets, one after the other.
                        AppendSB(Me.Name.ToString + ": Load_tbl_IMPOUNDS (1)")
                        AppendSB("Message: " + exDB.Message)
                        AppendSB("Stack: " + exDB.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exDB
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString + ": Load_tbl_IMPOUNDS (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString() + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub
#End Region

#End Region

#Region "Save_tbl"

    ''' <summary>
    ''' Runs the same lock-retry loop as Load_tbl with no database statement in its body. A single
    ''' pass clears DBLocked, closes OleDbConnection1 and resets the shared flags.
    ''' </summary>
    Private Sub Save_tbl()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch exDB As System.Exception
                    If DBException(exDB.Message.ToString) Then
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
                            AppendSB("Database is Locked, Retry " + CStr(DBLockedRetry + 1) + " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": xxx")
                        AppendSB("Message: " + exDB.Message)
                        AppendSB("Stack: " + exDB.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exDB
                    End If
                Finally
                    ' The connection is closed on every pass here as well, so OleDbConnection1 is
                    ' closed when this method returns.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the same default flag state as the loaders, so a following load starts with
            ' its wait gate armed.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            ' Logs and shows the error instead of passing it on, so callers see a normal return
            ' and must read DBLockedFail to learn the outcome.
            AppendSB(Me.Name.ToString + ": xxx")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString() + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

#End Region

End Class
