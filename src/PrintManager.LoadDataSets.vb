' Each Load method refills one typed DataSet from the form's OleDbConnection1. It sets the select
' text of the matching data adapter, clears the target, opens the connection if it is closed,
' calls Fill, and closes the connection again in a Finally block. All of the methods share one
' retry protocol kept in form-level fields: DBLockedRetry counts attempts, DBLocked keeps the loop
' running, DBLockedProceed and DBLockedFail record whether the data may be used, and DBLockedPause
' gates each retry. Failures that DBException accepts as lock errors are retried, with a yes/no
' prompt after five, and any other failure is logged through AppendSB and LogGSB. Because these
' fields are shared, the loads must run one after another, and the functions return the bound row
' count, or 0 when the load was given up.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

#Region "load ds"
    ''' <summary>
    ''' Fills the caller's dataset, passed ByRef, from tbl_PRINT_MGR. MyWhere is appended straight
    ''' after the table name, so it must be empty (all rows) or start with a space, as in " WHERE
    ''' PRINT_MGR_STATUS = 0". Unlike the Impound, Transport, Interested Parties and Company loads,
    ''' a non-lock failure here is only logged and not rethrown, so no error box appears; the caller
    ''' must read DBLockedFail or DBLockedProceed to know the load failed.
    ''' </summary>
    Private Sub Load_tbl_PRINT_MGR(ByRef MyDS As DS_tbl_PRINT_MGR, ByVal MyWhere As String)
        Try
            ' Resets the shared retry state at entry, so whatever an earlier load left behind (for
            ' example DBLocked left False after an error) does not stop this loop from running.
            ' DBLockedPause is not reset here.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass is one attempt. Only a successful Fill, a "No" at the wait prompt, or a
            ' non-lock error sets DBLocked to False and ends the loop.
            While DBLocked = True
                Dim DBStep As Integer = 1
                Try
                    DA_tbl_PRINT_MGR.SelectCommand.CommandText = "SELECT PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_MGR_STATUS, PRINT_MGR_DATE FROM tbl_PRINT_MGR" & MyWhere
                    ' The table is cleared before Fill so that a reload replaces the rows rather
                    ' than adding them to what the dataset already holds.
                    MyDS.Clear()
                    ' The Finally block closes the connection after every attempt, so on a retry
                    ' this check normally finds it closed and reopens it.
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    DA_tbl_PRINT_MGR.Fill(MyDS)
                    ' A retry count above zero means at least one earlier attempt hit a lock, so
                    ' the success is reported as the lock clearing.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As System.Exception
                    ' DBException decides from the message text alone whether the failure counts
                    ' as a lock. True leads to the retry path; False leads to the logged, final
                    ' failure below.
                    If DBException(ex.Message.ToString) Then
                        ' Trace: the first five lock failures log "Retry 1 of 5" through "Retry 5
                        ' of 5" and leave DBLockedRetry at 5. The sixth failure reaches this
                        ' prompt. "Yes" sets the count back to 0, so the next message is "Retry 1
                        ' of 5" again. "No" ends the loop with DBLockedFail True.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the modal prompt is open and
                            ' is cleared whichever answer is given.
                            ProcessingPause = True
                            Dim MsgBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If MsgBoxResult = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The count is reset after either answer. After "No", DBLockedProceed
                            ' is already False, so the retry block below is skipped.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits here until DBLockedPause reads False. These methods only ever
                            ' set it True, so the retry goes ahead only after the flag has been
                            ' cleared elsewhere.
                            Do While DBLockedPause = True

                            Loop
                            ' The gate is set again straight away, so each later retry must be
                            ' released separately.
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load PrintMGR (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error is final. DBLockedProceed False tells callers the data
                        ' is not usable, and DBLocked False ends the loop after the Finally block
                        ' closes the connection.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    ' Runs on success, on each failed attempt, and before any rethrow, so the
                    ' connection is never left open between attempts.
                    Me.OleDbConnection1.Close()
                End Try
            End While
            ' Puts DBLocked, DBLockedPause and DBLockedRetry back to their starting values for the
            ' next load. These lines are skipped when the outer Catch is reached.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load PrintMGR (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            ' SplashPause is True only while this modal error box is open.
            SplashPause = True : MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error") : SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Loads the distinct invoice and report ID pairs from tbl_PRINT_LOG into DS_tbl_PRINT_LOG1,
    ''' ordered by invoice. It returns how many pairs were found, so an invoice printed twice with
    ''' the same report counts once.
    ''' </summary>
    Private Function Load_tbl_PRINT_LOG(ByVal MyWhere As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Dim DBStep As Integer = 1
                Try
                    ' MyWhere sits between the table name and ORDER BY, so it may hold only a
                    ' leading-space WHERE clause or nothing at all.
                    DA_tbl_PRINT_LOG.SelectCommand.CommandText = "SELECT DISTINCT PRINT_LOG_INVOICE,PRINT_LOG_REPORT_ID FROM tbl_PRINT_LOG" & MyWhere & " ORDER BY PRINT_LOG_INVOICE ASC"
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    ' Here the clear comes after the connection is opened. Either order gives the
                    ' same result, because nothing reads the dataset until Fill.
                    DS_tbl_PRINT_LOG1.Clear()
                    DA_tbl_PRINT_LOG.Fill(DS_tbl_PRINT_LOG1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim MsgBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If MsgBoxResult = MsgBoxResult.No Then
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
                            DBLockedRetry += 1
                            Do While DBLockedPause = True

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load PrintLOG (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load PrintLOG (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True : MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error") : SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False after a "No" at the prompt or after a non-lock error, and the
        ' result is then 0 whatever rows the dataset may hold. A successful empty result also
        ' returns 0, so 0 alone does not tell failure from no rows.
        If DBLockedProceed = True Then
            ' The count comes from the currency manager bound to the dataset's tbl_PRINT_LOG
            ' table, so it reflects the rows that binding sees after Fill.
            Return BindingContext.Item(DS_tbl_PRINT_LOG1, "tbl_PRINT_LOG").Count
        Else
            Return 0
        End If 'catches proceed error
    End Function
    ''' <summary>
    ''' Loads tbl_IMPOUNDS into DS_tbl_IMPOUNDS1, selecting the columns named by
    ''' FieldList_tbl_IMPOUNDS. It returns the bound row count, or 0 if the load was given up.
    ''' </summary>
    Private Function Load_tbl_IMPOUNDS(ByVal parWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Dim DBStep As Integer = 1
                Try
                    ' The column list is built on every attempt, so each retry uses whatever
                    ' FieldList_tbl_IMPOUNDS returns at that moment.
                    DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & parWhereClause
                    DS_tbl_IMPOUNDS1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim MsgBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If MsgBoxResult = MsgBoxResult.No Then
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
                            DBLockedRetry += 1
                            Do While DBLockedPause = True

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrowing sends this error through Finally, which closes the
                        ' connection, and then to the outer Catch, where it is logged a second
                        ' time and shown to the user. DBLockedProceed is already False, so the
                        ' function still returns 0.
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True : MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error") : SplashPause = False
            ProcessingPause = False
        End Try
        ' The Return sits after the Try, so it also runs after the outer Catch has handled an
        ' error. In that case DBLockedProceed decides the result.
        If DBLockedProceed = True Then
            Return BindingContext.Item(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count
        Else
            Return 0
        End If 'catches proceed error
    End Function
    ''' <summary>
    ''' Same flow as the impound load, applied to tbl_TRANSPORTS and DS_tbl_TRANSPORTS1, with the
    ''' column list taken from FieldList_tbl_TRANSPORTS.
    ''' </summary>
    Private Function Load_tbl_TRANSPORTS(ByVal parWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Dim DBStep As Integer = 1
                Try
                    DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & parWhereClause
                    DS_tbl_TRANSPORTS1.Clear()
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim MsgBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If MsgBoxResult = MsgBoxResult.No Then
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
                            DBLockedRetry += 1
                            Do While DBLockedPause = True

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' As in the impound load, a non-lock failure is rethrown to the outer
                        ' Catch after the connection is closed, so the user sees it as well as
                        ' having it logged.
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True : MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error") : SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
            Return BindingContext.Item(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
        Else
            Return 0
        End If 'catches proceed error
    End Function
    ''' <summary>
    ''' Loads the interested parties rows into DS_tbl_INTERESTED_PARTIES1. This is the only load
    ''' that asks CheckDBConnection(True) before opening the connection.
    ''' </summary>
    Private Function Load_tbl_INTERESTED_PARTIES(ByVal parWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Dim DBStep As Integer = 1
                Try
                    DA_tbl_INTERESTED_PARTIES.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER FROM tbl_INTERESTED_PARTIES" & parWhereClause
                    DBStep = 3
                    ' If the check fails, nothing is cleared or filled. The dataset keeps its
                    ' previous rows and the attempt fails with the exception raised below.
                    If CheckDBConnection(True) = True Then
                        DBStep = 34
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then
                            Me.OleDbConnection1.Open()
                        End If
                        DBStep = 5
                        DS_tbl_INTERESTED_PARTIES1.Clear()
                        DBStep = 6
                        DA_tbl_INTERESTED_PARTIES.Fill(DS_tbl_INTERESTED_PARTIES1)
                    Else
                        ' This exception is caught by the Catch of the same Try. Whether it is
                        ' retried as a lock or treated as a final error depends on how DBException
                        ' reads its message.
                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If

                    ' Reached only when the check passed and Fill completed, because the
                    ' failed-check branch has already thrown.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim MsgBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If MsgBoxResult = MsgBoxResult.No Then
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
                            DBLockedRetry += 1
                            Do While DBLockedPause = True

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_IP (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' A non-lock error here, including a failed connection check that
                        ' DBException does not accept as a lock, is rethrown to the outer Catch
                        ' and shown to the user.
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load_IP (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True : MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error") : SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
            ' The count uses the "tbl_INTERESTED_PARTIES" table of the dataset, which is the same
            ' table Fill populated.
            Return BindingContext.Item(DS_tbl_INTERESTED_PARTIES1, "tbl_INTERESTED_PARTIES").Count
        Else
            Return 0
        End If 'catches proceed error
    End Function
    ''' <summary>
    ''' Refreshes the company information table inside DS_xds_ADDRESS1. The adapter's select text is
    ''' left exactly as configured; nothing in this method changes it. As a Sub it returns nothing,
    ''' so callers learn the outcome only from DBLockedProceed and DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_COMPANY_INFO(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Dim DBStep As Integer = 1
                Try
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                        Me.OleDbConnection1.Open()
                    End If
                    ' Only the tbl_COMPANY_INFO table is cleared, so any other tables in
                    ' DS_xds_ADDRESS1 keep their rows while this one is reloaded.
                    DS_xds_ADDRESS1.tbl_COMPANY_INFO.Clear()
                    DA_tbl_COMPANY_INFO.Fill(DS_xds_ADDRESS1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As System.Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim MsgBoxResult As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If MsgBoxResult = MsgBoxResult.No Then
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
                            DBLockedRetry += 1
                            Do While DBLockedPause = True

                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer Catch, which logs it again under the same "Load
                        ' Company" tag and shows the error box.
                        Throw ex
                    End If
                Finally
                    Me.OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True : MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error") : SplashPause = False
            ProcessingPause = False
        End Try
        ' After the outer handler runs, DBLockedProceed still holds the outcome of the load, and
        ' callers can check it there.
        If DBLockedProceed = True Then
        Else
        End If 'catches proceed error
    End Sub
#End Region
End Class
