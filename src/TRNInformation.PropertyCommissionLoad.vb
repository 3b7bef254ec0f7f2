' Loads four datasets on the transaction form: active properties, standard tow and mileage
' commission rows for the current invoice, all commission rates, and calculated transport totals.
' Each loader uses the same retry loop around a DataAdapter Fill, driven by form-level flags that
' all four reset and share: DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and
' DBLockedPause. A failure that DBException classifies as a lock is retried, and after five
' retries the user is asked whether to keep waiting. Any other failure is logged, rethrown to the
' method's outer handler and shown in a message box. Only the commission rate loader acts on its
' result, by changing which rate selection controls are visible.
Imports System.Data.OleDb

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_PROPERTY1 and DS_tbl_PROPERTY2 with the active rows of tbl_PROPERTY, sorted by
    ''' name. Unlike the other three loaders, it opens the connection without first calling
    ''' CheckDBConnection.
    ''' </summary>
    Private Sub Load_tbl_PROPERTY()
        Try

            ' These flags are shared with the other loaders, so each loader sets them afresh
            ' instead of trusting what the previous call left behind. DBLocked keeps the loop
            ' running, DBLockedProceed records whether the user has given up, and DBLockedFail
            ' marks a load that ended without data.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass rebuilds the query and tries the fill once. The loop ends on success, when
            ' the user declines to keep waiting, or when a failure that is not a lock is rethrown.
            While DBLocked
                Try
                    ' The three queries list the same thirty columns and differ only in how the
                    ' inactive flag is compared. The "SQL" branch compares it with 0, while the
                    ' "MDE" branch and any unrecognised database type compare it with FALSE.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, " & _
                                                                        "PROPERTY_ADDRESS, " & _
                                                                        "PROPERTY_BILLING_CODE, " & _
                                                                        "PROPERTY_BILLING_NAME, " & _
                                                                        "PROPERTY_CITY, " & _
                                                                        "PROPERTY_COMMENTS, " & _
                                                                        "PROPERTY_COMPANY, " & _
                                                                        "PROPERTY_CONTRACT_TYPE, " & _
                                                                        "PROPERTY_COURT, " & _
                                                                        "PROPERTY_DAILY_RATE, " & _
                                                                        "PROPERTY_DESCRIPTION, " & _
                                                                        "PROPERTY_EFFECTIVE_DATE, " & _
                                                                        "PROPERTY_FAX, " & _
                                                                        "PROPERTY_HOURLY_RATE, " & _
                                                                        "PROPERTY_INACTIVE, " & _
                                                                        "PROPERTY_MAILING_ADDRESS, " & _
                                                                        "PROPERTY_MAILING_CITY, " & _
                                                                        "PROPERTY_MAILING_STATE, " & _
                                                                        "PROPERTY_MAILING_ZIP, " & _
                                                                        "PROPERTY_NAME, " & _
                                                                        "PROPERTY_OWNER_ADDRESS, " & _
                                                                        "PROPERTY_OWNER_CITY, " & _
                                                                        "PROPERTY_OWNER_NAME, " & _
                                                                        "PROPERTY_OWNER_PHONE, " & _
                                                                        "PROPERTY_OWNER_STATE, " & _
                                                                        "PROPERTY_OWNER_ZIP, " & _
                                                                        "PROPERTY_PHONE, " & _
                                                                        "PROPERTY_RENEWAL_DATE, " & _
                                                                        "PROPERTY_STATE, " & _
                                                                        "PROPERTY_ZIP " & _
                                                                        "FROM tbl_PROPERTY " & _
                                                                        "WHERE PROPERTY_INACTIVE = FALSE " & _
                                                                        "ORDER BY PROPERTY_NAME ASC"

                        ' The bit column is compared with 0 here because this branch uses numeric
                        ' flag syntax rather than the FALSE literal used for "MDE".
                        Case "SQL"
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, " & _
                                                                        "PROPERTY_ADDRESS, " & _
                                                                        "PROPERTY_BILLING_CODE, " & _
                                                                        "PROPERTY_BILLING_NAME, " & _
                                                                        "PROPERTY_CITY, " & _
                                                                        "PROPERTY_COMMENTS, " & _
                                                                        "PROPERTY_COMPANY, " & _
                                                                        "PROPERTY_CONTRACT_TYPE, " & _
                                                                        "PROPERTY_COURT, " & _
                                                                        "PROPERTY_DAILY_RATE, " & _
                                                                        "PROPERTY_DESCRIPTION, " & _
                                                                        "PROPERTY_EFFECTIVE_DATE, " & _
                                                                        "PROPERTY_FAX, " & _
                                                                        "PROPERTY_HOURLY_RATE, " & _
                                                                        "PROPERTY_INACTIVE, " & _
                                                                        "PROPERTY_MAILING_ADDRESS, " & _
                                                                        "PROPERTY_MAILING_CITY, " & _
                                                                        "PROPERTY_MAILING_STATE, " & _
                                                                        "PROPERTY_MAILING_ZIP, " & _
                                                                        "PROPERTY_NAME, " & _
                                                                        "PROPERTY_OWNER_ADDRESS, " & _
                                                                        "PROPERTY_OWNER_CITY, " & _
                                                                        "PROPERTY_OWNER_NAME, " & _
                                                                        "PROPERTY_OWNER_PHONE, " & _
                                                                        "PROPERTY_OWNER_STATE, " & _
                                                                        "PROPERTY_OWNER_ZIP, " & _
                                                                        "PROPERTY_PHONE, " & _
                                                                        "PROPERTY_RENEWAL_DATE, " & _
                                                                        "PROPERTY_STATE, " & _
                                                                        "PROPERTY_ZIP " & _
                                                                        "FROM tbl_PROPERTY " & _
                                                                        "WHERE PROPERTY_INACTIVE = 0 " & _
                                                                        "ORDER BY PROPERTY_NAME ASC"
                        ' An unrecognised SQL_DatabaseType falls back to the same text as the
                        ' "MDE" branch.
                        Case Else
                            DA_tbl_PROPERTY.SelectCommand.CommandText = "SELECT PROPERTY_ACCOUNT_NUMBER, " & _
                                                                        "PROPERTY_ADDRESS, " & _
                                                                        "PROPERTY_BILLING_CODE, " & _
                                                                        "PROPERTY_BILLING_NAME, " & _
                                                                        "PROPERTY_CITY, " & _
                                                                        "PROPERTY_COMMENTS, " & _
                                                                        "PROPERTY_COMPANY, " & _
                                                                        "PROPERTY_CONTRACT_TYPE, " & _
                                                                        "PROPERTY_COURT, " & _
                                                                        "PROPERTY_DAILY_RATE, " & _
                                                                        "PROPERTY_DESCRIPTION, " & _
                                                                        "PROPERTY_EFFECTIVE_DATE, " & _
                                                                        "PROPERTY_FAX, " & _
                                                                        "PROPERTY_HOURLY_RATE, " & _
                                                                        "PROPERTY_INACTIVE, " & _
                                                                        "PROPERTY_MAILING_ADDRESS, " & _
                                                                        "PROPERTY_MAILING_CITY, " & _
                                                                        "PROPERTY_MAILING_STATE, " & _
                                                                        "PROPERTY_MAILING_ZIP, " & _
                                                                        "PROPERTY_NAME, " & _
                                                                        "PROPERTY_OWNER_ADDRESS, " & _
                                                                        "PROPERTY_OWNER_CITY, " & _
                                                                        "PROPERTY_OWNER_NAME, " & _
                                                                        "PROPERTY_OWNER_PHONE, " & _
                                                                        "PROPERTY_OWNER_STATE, " & _
                                                                        "PROPERTY_OWNER_ZIP, " & _
                                                                        "PROPERTY_PHONE, " & _
                                                                        "PROPERTY_RENEWAL_DATE, " & _
                                                                        "PROPERTY_STATE, " & _
                                                                        "PROPERTY_ZIP " & _
                                                                        "FROM tbl_PROPERTY " & _
                                                                        "WHERE PROPERTY_INACTIVE = FALSE " & _
                                                                        "ORDER BY PROPERTY_NAME ASC"
                    End Select
                    ' The connection is opened only when it is closed, so a connection kept open
                    ' by KeepDBConnectionOpen is reused rather than opened a second time.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' Fill adds to whatever rows a dataset already holds. Without these Clear
                    ' calls, a reload would pile new rows on top of the old ones.
                    DS_tbl_PROPERTY1.Clear()
                    DS_tbl_PROPERTY2.Clear()
                    ' The same query fills both datasets, so they end up with identical rows held
                    ' in two separate objects, and each can be bound on its own.
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                    DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY2)
                    ' The success message is logged only when at least one lock retry came before
                    ' it, so a load that works the first time adds nothing to the log.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked is what ends the loop after a successful fill.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure counts
                    ' as a lock. A true result means a retry, and a false result means a hard
                    ' error.
                    If DBException(ex.Message.ToString) Then
                        ' The counter starts at 0 and goes up once per lock. The first five locks
                        ' are logged as "Retry 1 of 5" through "Retry 5 of 5", and the sixth lock
                        ' in a row reaches this prompt instead.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No stops the loop with DBLockedProceed False. No further
                            ' retry is made, and the datasets are left cleared or as they were.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The counter is reset after either answer, so answering Yes allows
                            ' five more retries before the user is asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' This is skipped only after the user answered No. Otherwise the next
                        ' retry number is logged before the counter goes up, so 0 is shown as
                        ' "Retry 1".
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This busy-wait returns only after DBLockedPause becomes False, and
                            ' none of these four methods ever sets it False. The wait therefore
                            ' depends on some other code clearing the flag while the UI thread
                            ' spins here.
                            While DBLockedPause
                                ' do nothing but wait 
                            End While
                            ' The pause is set again so that the next lock failure waits once
                            ' more.
                            DBLockedPause = True
                        End If
                    Else
                        ' A failure that is not a lock is logged here and then again by the outer
                        ' handler after the rethrow, so it appears twice in the log.
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' The rethrow skips the flag reset after the loop. DBLocked stays False
                        ' and DBLockedFail stays True until the next loader resets them.
                        Throw ex
                    End If
                Finally
                    ' Finally runs after every attempt, including successful ones and rethrows.
                    ' Unless KeepDBConnectionOpen is set, each pass ends with the connection
                    ' closed, and the next pass reopens it.
                    If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
            End While
            ' After a normal exit these three flags go back to their idle values, ready for the
            ' next loader. DBLockedProceed and DBLockedFail keep the outcome of this load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch y As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & y.Message)
            AppendSB("Stack: " & y.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only while the modal error box is open
            ' and are lowered once it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & y.Message & vbCrLf & y.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Loads the standard BASE TOW and MILEAGE commission rows for the invoice held in
    ''' TRNSQLCriteria into DS_tbl_COMMISSION1, with the same lock-retry handling as the property
    ''' loader.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Single quotes in TRNSQLCriteria are doubled before the value goes between
                    ' quotes. For example, an invoice value of AB'1 becomes 'AB''1'. The column
                    ' list comes from FieldList_tbl_COMMISSION, so it is not fixed here.
                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " " & _
                                                                  "FROM tbl_COMMISSION " & _
                                                                  "WHERE (COMMISSION_INVOICE = '" & Replace(TRNSQLCriteria, "'", "''") & "') " & _
                                                                  "AND (COMMISSION_TYPE = 'STD') " & _
                                                                  "AND ((COMMISSION_DESCRIPTION = 'BASE TOW') OR (COMMISSION_DESCRIPTION = 'MILEAGE'))"
                    ' CheckDBConnection(True) is consulted before the connection is touched. When
                    ' it returns False, no fill is attempted on this pass.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_COMMISSION1.Clear()
                        DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                    Else
                        ' This exception goes through the same catch as a real database error.
                        ' Whether it is retried as a lock or treated as a hard error depends on
                        ' how DBException reads its message.
                        Dim ex As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw ex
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
                            While DBLockedPause
                                ' do nothing but wait 
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The tag "Load_COMMISSION" is written both here and in the outer handler,
                        ' so a hard error leaves two entries that look the same.
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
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
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch y As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & y.Message)
            AppendSB("Stack: " & y.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & y.Message & vbCrLf & y.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then

        Else

        End If

    End Sub
    ''' <summary>
    ''' Loads every row of tbl_COMMISSION_RATE into DS_tbl_COMMISSION_RATE1 and then switches the
    ''' rate selection controls depending on whether any rates exist.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' There is no WHERE clause, so every configured rate is loaded, and the
                    ' columns come from FieldList_tbl_COMMISSION_RATE.
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " " & _
                                                                       "FROM tbl_COMMISSION_RATE"
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_COMMISSION_RATE1.Clear()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw ex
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
                            While DBLockedPause
                                ' do nothing but wait 
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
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
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch y As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & y.Message)
            AppendSB("Stack: " & y.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & y.Message & vbCrLf & y.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The control changes run only when the load was not abandoned. After a rethrown error or
        ' a No answer, the controls stay as they were.
        If DBLockedProceed Then
            ' The binding context's Count is the number of rows in tbl_COMMISSION_RATE as the form
            ' sees them. With one or more rates, only the label is hidden and the radio button and
            ' combo box stay visible.
            If BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
            Else
                ' With zero rates, the radio button and combo box are hidden, and the label is
                ' kept visible with text pointing to the Configuration Menu.
                MSCradRateSelect.Visible = False
                MSCcboRateSelect.Visible = False
                MSClblRateSelect.Text = "Custom rates can be set in the Configuration Menu"
            End If
        Else

        End If

    End Sub
    ''' <summary>
    ''' Loads ten total and charge columns from qry_TRANSPORT_INFO_CALC into
    ''' DS_qry_TRANSPORT_INFO_CALC1, filtered by a caller-supplied clause.
    ''' </summary>
    Private Sub Load_qry_TRANSPORT_INFO_CALC(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' WhereClause is appended directly after the view name with no space and no
                    ' escaping. The caller must therefore supply a leading space and correctly
                    ' quoted values, as in " WHERE INVOICE_NUMBER = 'X'". An empty string returns
                    ' every row.
                    DA_qry_TRANSPORT_INFO_CALC.SelectCommand.CommandText = "SELECT COMBINED_CHARGES, " & _
                                                                           "COMPANY_NAME, " & _
                                                                           "INVOICE_NUMBER, " & _
                                                                           "MILES_CHARGED, " & _
                                                                           "PAYMENT_BASE_AMOUNT, " & _
                                                                           "PAYMENT_TAX_PAID, " & _
                                                                           "PAYMENTS_TOTAL, " & _
                                                                           "TOTAL_ALL, " & _
                                                                           "TOTAL_CHARGE, " & _
                                                                           "TOTAL_TAX " & _
                                                                           "FROM qry_TRANSPORT_INFO_CALC" & WhereClause
                    ' A False result from CheckDBConnection is turned into an exception below
                    ' instead of silently skipping the fill.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_qry_TRANSPORT_INFO_CALC1.Clear()
                        DA_qry_TRANSPORT_INFO_CALC.Fill(DS_qry_TRANSPORT_INFO_CALC1)
                    Else
                        Dim ex As New Exception("Database is in use; LocalStack :" & Name & ": LoadDS")
                        Throw ex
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
                            While DBLockedPause
                                ' do nothing but wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The "(1)" tag marks the entry written inside the retry loop, and "(2)"
                        ' marks the entry the outer handler writes for the same rethrown error.
                        AppendSB(Me.Name.ToString & ": Load Calc (1)")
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
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch y As Exception
            ' This handler also catches the exception raised when CheckDBConnection fails,
            ' whenever DBException does not treat that exception as a lock.
            AppendSB(Me.Name.ToString & ": Load Calc (2)")
            AppendSB("Message: " & y.Message)
            AppendSB("Stack: " & y.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & y.Message & vbCrLf & y.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then

        Else

        End If

    End Sub
End Class
