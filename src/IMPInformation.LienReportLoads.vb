' Loads invoice totals, report codes, RC data, lien-sale rows and security-log rows into the
' form's datasets through OLE DB adapters that share OleDbConnection1. Every loader wraps its
' fills in the same retry loop, driven by the form-level flags DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail and DBLockedPause. Each loader resets those flags on entry and
' re-arms them when its loop ends, so two loaders must not run at the same time. After a
' successful load, the invoice-totals loader hands off to SetLienSaleInfo, and the other functions
' report how many rows they loaded through the form's BindingContext.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Imports System.Data.OleDb

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when DBLockedFail ends up True, meaning the user declined to keep waiting
    ''' or a non-lock error occurred. Otherwise it returns True, and SetLienSaleInfo has already run
    ''' on the freshly filled dataset.
    ''' </summary>
    Private Function Load_qry_IMPOUND_INFO_CALC(ByVal WhereClause As String) As Boolean
        Try
            ' Starts from a clean state: no retries yet, proceeding allowed, and DBLocked True so
            ' the While loop below runs at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass is one attempt. Only success, the user declining to wait, or a non-lock
            ' error sets DBLocked to False and ends the loop.
            While DBLocked
                Try
                    ' WhereClause is appended right after the view name, so it must start with a
                    ' space (for example " WHERE ..."). An empty string selects every row.
                    DA_qry_IMPOUND_INFO_CALC.SelectCommand.CommandText = "SELECT COMPANY_NAME, INVOICE_NUMBER, MILES_CHARGED, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM qry_IMPOUND_INFO_CALC" & WhereClause
                    ' When CheckDBConnection returns False, the thrown message goes to the Catch
                    ' below, where DBException decides whether it counts as a lock to retry or as
                    ' a fatal error.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State() = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing before Fill stops rows from an earlier call with a different
                        ' where clause from piling up in the same dataset.
                        DS_qry_IMPOUND_INFO_CALC1.Clear()
                        DA_qry_IMPOUND_INFO_CALC.Fill(DS_qry_IMPOUND_INFO_CALC1)
                    Else
                        Throw New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                    End If
                    ' The "resolved" note is logged only if at least one retry came before this
                    ' success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the message text. A True result takes the
                    ' wait-and-retry path, and anything else is treated as a real failure.
                    If DBException(ex.Message.ToString) Then
                        ' Trace: the first lock failure finds DBLockedRetry at 0, logs "Retry 1 of
                        ' 5" and bumps the counter to 1. The sixth failure finds it at 5 and
                        ' prompts the user first.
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
                            ' The counter is reset after the prompt whichever answer was given. A
                            ' "Yes" therefore grants five more silent retries, starting again at
                            ' "Retry 1 of 5".
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' This is skipped after a "No", because DBLockedProceed is False by then
                        ' and the loop exits on its next check.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause is False. This loop never changes the flag
                            ' itself, so the retry waits right here.
                            While DBLockedPause
                                ' wait
                            End While
                            ' Re-arms the pause so the next lock failure also waits before trying
                            ' again.
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Calc (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error marks the load as failed and stops the loop before the
                        ' exception is rethrown.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                        ' The rethrown exception lands in the outer Catch. That skips the flag
                        ' re-arming after the loop, and the user sees a second error dialog.
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, retries included. The connection stays open
                    ' between calls only when KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared flags back into their armed state, ready for the next loader to
            ' call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Catches the rethrown non-lock error. DBLockedFail is already True, so the function
            ' still returns False.
            AppendSB(Me.Name.ToString & ": Load Calc (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the modal dialog is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' SetLienSaleInfo runs only when the user did not give up and no fatal error occurred. A
        ' declined wait leaves the dataset cleared or stale, and it is not processed.
        If DBLockedProceed Then
            SetLienSaleInfo()
        Else
        End If

        If DBLockedFail Then
            Load_qry_IMPOUND_INFO_CALC = False
        Else
            Load_qry_IMPOUND_INFO_CALC = True
        End If

    End Function
    ''' <summary>
    ''' Fills four datasets from tbl_REPORT_CODES: types 1, 2, 3 and 4 go into DS_tbl_REPORT_CODES1
    ''' through 4. Only active codes are loaded, each sorted by code.
    ''' </summary>
    Private Sub Load_tbl_REPORT_CODES()
        Try
            ' Uses the same shared-flag reset and retry scheme as the invoice-totals loader.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    Dim InActiveString As String
                    ' The inactive filter is written to match the backend. "SQL" compares with 0,
                    ' while "MDE" and any unrecognised value use the FALSE literal.
                    Select Case SQL_DatabaseType
                        Case Is = "MDE"
                            InActiveString = " AND REPORT_CODES_INACTIVE = FALSE"
                        Case Is = "SQL"
                            InActiveString = " AND REPORT_CODES_INACTIVE = 0"
                        Case Else
                            InActiveString = " AND REPORT_CODES_INACTIVE = FALSE"
                    End Select

                    ' Unlike the other loaders here, this one opens the connection directly,
                    ' without a CheckDBConnection gate first.
                    If OleDbConnection1.State() = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' One adapter serves all four queries by swapping CommandText between fills.
                    ' The order matters only in that each Fill uses whatever text was set just
                    ' before it.
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 1" & InActiveString & " ORDER BY REPORT_CODES_CODE ASC"
                    DS_tbl_REPORT_CODES1.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 2" & InActiveString & " ORDER BY REPORT_CODES_CODE ASC"
                    DS_tbl_REPORT_CODES2.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES2)
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 3" & InActiveString & " ORDER BY REPORT_CODES_CODE ASC"
                    DS_tbl_REPORT_CODES3.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES3)
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 4" & InActiveString & " ORDER BY REPORT_CODES_CODE ASC"
                    DS_tbl_REPORT_CODES4.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES4)
                    ' Reaching this point means all four fills succeeded within one attempt. A
                    ' lock on any of them repeats all four on the next pass.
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
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Blocks here until DBLockedPause is False, then re-arms the flag for
                            ' the next failure.
                            While DBLockedPause
                                ' wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrown error is caught by the outer handler, which shows the error
                        ' dialog. Any dataset filled before the failure keeps its rows.
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every attempt unless KeepDBConnectionOpen is
                    ' set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Re-arms the shared lock flags for the next loader.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are held True only while the error dialog is shown.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then

        Else

        End If

    End Sub

    ''' <summary>
    ''' Returns the number of tbl_RC_DATA rows loaded for parWhereClause. It returns 0 when the user
    ''' gives up waiting or a non-lock error occurs.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer
        Dim oldNoEvents As Boolean

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Saves NoEvents and sets it True for the duration of the fill. The Finally block
            ' restores the saved value on every exit path.
            oldNoEvents = NoEvents
            NoEvents = True

            While DBLocked
                Try
                    ' FieldList_tbl_RC_DATA supplies the column list. parWhereClause must start
                    ' with a space, or be empty to load all rows.
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_RC_DATA() & " FROM tbl_RC_DATA" & parWhereClause
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State() = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_RC_DATA1.Clear()
                        DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' A successful fill ends the retry loop.
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five lock retries, the user chooses whether to keep waiting or to
                        ' give up.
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Holds the retry here until DBLockedPause is False.
                            While DBLockedPause
                                ' wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' For a non-lock error, DBLockedProceed goes False, so the row count at
                        ' the end comes out as 0.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after each attempt unless KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Re-arms the shared flags once the loop ends normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Restores NoEvents even when an error dialog was shown, so the caller's event
            ' suppression state is unchanged.
            NoEvents = oldNoEvents
        End Try

        If DBLockedProceed Then
            ' The count comes from the BindingContext manager for the tbl_RC_DATA table in
            ' DS_tbl_RC_DATA1, which reflects the rows just filled.
            Load_tbl_RC_DATA = Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            Load_tbl_RC_DATA = 0
        End If

    End Function
    ''' <summary>
    ''' Returns -1 on a non-lock error, 0 when the user declines to keep waiting, and otherwise the
    ''' number of lien-sale rows whose invoice matches IMPSQLCriteria.
    ''' </summary>
    Private Function Load_tbl_LIEN_SALE(ByVal parUseExisting As Boolean, ByVal parAuctionWriteOffIsChecked As Boolean, ByVal parReleaseWriteOffIsChecked As Boolean) As Integer
        Dim LoadWithoutError As Boolean
        Dim oldNoEvents As Boolean

        ' LoadWithoutError tells a real error (-1) apart from a user cancel (0), since
        ' DBLockedProceed is False in both cases.
        LoadWithoutError = True
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            oldNoEvents = NoEvents
            ' Suppresses events during the fill. The saved value is restored in Finally.
            NoEvents = True

            While DBLocked
                Try
                    ' The invoice is passed as an OLE DB positional parameter, so the "?"
                    ' placeholder is filled by the single parameter added below.
                    DA_tbl_LIEN_SALE.SelectCommand.CommandText = "SELECT LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_DATE, LIEN_SALE_ID, LIEN_SALE_INVOICE, LIEN_SALE_REASON, LIEN_SALE_WRITEOFF FROM tbl_LIEN_SALE WHERE LIEN_SALE_INVOICE = ?"
                    ' Parameters are cleared first, because each retry pass adds the parameter
                    ' again.
                    DA_tbl_LIEN_SALE.SelectCommand.Parameters.Clear()
                    ' When IMPSQLCriteria is Nothing, an empty string is bound instead, which
                    ' matches only rows whose invoice is empty.
                    DA_tbl_LIEN_SALE.SelectCommand.Parameters.AddWithValue("LIEN_SALE_INVOICE", If(IMPSQLCriteria, String.Empty))
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State() = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_LIEN_SALE1.Clear()
                        DA_tbl_LIEN_SALE.Fill(DS_tbl_LIEN_SALE1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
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
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits until DBLockedPause is False before the next attempt, then
                            ' re-arms the flag.
                            While DBLockedPause
                                ' wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Flags the error before rethrowing, so the result is -1 even though the
                        ' outer Catch sets it again.
                        LoadWithoutError = False
                        AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_SALE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after each attempt unless KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Re-arms the shared flags for the next loader.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Also covers any exception raised outside the retry loop, so every fatal path returns
            ' -1.
            LoadWithoutError = False
            AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_SALE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Restores the caller's NoEvents value on every exit.
            NoEvents = oldNoEvents
        End Try
        'for skip create bill to carry value, set check box on
        If parUseExisting Then
            ' The checkboxes are set from the caller's values whether or not the load succeeded.
            STOchkAuctionWriteOff.Checked = parAuctionWriteOffIsChecked
            STOchkReleaseWriteOff.Checked = parReleaseWriteOffIsChecked
        End If
        If LoadWithoutError Then
            If DBLockedProceed Then
                ' The count comes from the binding manager for tbl_LIEN_SALE in DS_tbl_LIEN_SALE1.
                Load_tbl_LIEN_SALE = Me.BindingContext(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count
            Else
                Load_tbl_LIEN_SALE = 0
            End If
        Else
            Load_tbl_LIEN_SALE = -1
        End If

    End Function
    ''' <summary>
    ''' Loads the tbl_SECLOG rows with SECLOG_ID = 0 into DS_tbl_SECLOG1 and returns their count. It
    ''' returns 0 when the user gives up waiting or a non-lock error occurs.
    ''' </summary>
    Private Function Load_tbl_SECLOG() As Integer

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    If CheckDBConnection(True) Then
                        ' The query is built inside the connection check. When the check fails,
                        ' the old CommandText is kept and the thrown message goes through
                        ' DBException.
                        DA_tbl_SECLOG.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECLOG() & " FROM tbl_SECLOG WHERE SECLOG_ID = 0"
                        If OleDbConnection1.State() = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clears the previous contents, so the count reflects only this fill.
                        DS_tbl_SECLOG1.Clear()
                        DA_tbl_SECLOG.Fill(DS_tbl_SECLOG1)
                    Else
                        Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    End If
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
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits for DBLockedPause to become False, then re-arms it for the
                            ' next retry.
                            While DBLockedPause
                                ' wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error stops the loop and turns the final result into 0.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after each attempt unless KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' Re-arms the shared lock flags when the loop ends normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            ' The result is the row count of the tbl_SECLOG binding manager over DS_tbl_SECLOG1.
            Load_tbl_SECLOG = Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").Count
        Else
            Load_tbl_SECLOG = 0
        End If

    End Function

End Class
