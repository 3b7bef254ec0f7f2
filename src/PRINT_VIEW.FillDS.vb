' Loads the print form's typed datasets from the database, and saves or reloads impound rows while
' waiting out a locked database. FillDS picks a branch from PrintDS, builds adapter command text
' from SQLSelectClause, SQLWhereClause, StateSQL and RCReportNumber, and fills the datasets over
' OleDbConnection1. Save_Print_Update_Impounds and Load_tbl_IMPOUNDS run the same retry loop and
' share the DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause flags,
' setting them at entry and resetting them after the loop. Each failure is written with AppendSB
' and flushed with LogGSB, then shown in a message box while ProcessingPause and SplashPause are
' held True.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Text
Imports System.Data.Common
Imports Telerik.WinControls.UI
Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

#Region "DSO Methods"
    ''' <summary>
    ''' Opens OleDbConnection1 once for the whole branch and closes it in Finally. Each branch's
    ''' inner catch logs a numbered tag and rethrows; the outer catch logs it again as (7) and shows
    ''' a message box, so exceptions do not leave this method.
    ''' </summary>
    Friend Sub FillDS()
        Dim SB As New StringBuilder
        Try
            OleDbConnection1.Open()
            Select Case (PrintDS)
                Case "IMPDS"
                    DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = SQLSelectClause
                    ' The where clause is copied into SB and its INVOICE_NUMBER is qualified with
                    ' the query name, because tbl_IMPOUNDS in the join has the same column. Only
                    ' the SB copy changes; SQLWhereClause is left as it was. Because the match
                    ' needs a space on both sides, " WHERE INVOICE_NUMBER = 5" becomes " WHERE
                    ' qry_CHARGES_IMPOUND_TOTAL.INVOICE_NUMBER = 5", but "INVOICE_NUMBER=5" is not
                    ' rewritten.
                    SB.Insert(0, SQLWhereClause)
                    SB.Replace(" INVOICE_NUMBER ", " qry_CHARGES_IMPOUND_TOTAL.INVOICE_NUMBER ")
                    DA_qry_CHARGES_IMPOUND_TOTAL.SelectCommand.CommandText = "SELECT qry_CHARGES_IMPOUND_TOTAL.INVOICE_NUMBER, CHARGE_DESCRIPTION, " _
                        & "CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE, TOTAL_CHARGE, TOTAL_TAX, TOTAL_ALL, CHARGE_ID FROM (qry_CHARGES_IMPOUND_TOTAL " _
                        & "INNER JOIN tbl_IMPOUNDS ON qry_CHARGES_IMPOUND_TOTAL.INVOICE_NUMBER = tbl_IMPOUNDS.INVOICE_NUMBER)" _
                       & SB.ToString
                    ' SB is emptied and refilled from the untouched SQLWhereClause, so the
                    ' payments query gets its own qualifier and not the charges one.
                    SB.Remove(0, SB.Length)
                    SB.Insert(0, SQLWhereClause)
                    SB.Replace(" INVOICE_NUMBER ", " qry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBER ")
                    DA_qry_PAYMENTS_IMPOUND_TOTAL.SelectCommand.CommandText = "SELECT qry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, " _
                        & "PAYMENT_DATE, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CREDIT_CARD FROM (qry_PAYMENTS_IMPOUND_TOTAL " _
                        & "INNER JOIN tbl_IMPOUNDS ON qry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBER = tbl_IMPOUNDS.INVOICE_NUMBER)" _
                       & SB.ToString
                    SB.Remove(0, SB.Length)
                    SB.Insert(0, SQLWhereClause)
                    ' The interested parties table names its key IP_INVOICE_NUMBER, so here the
                    ' column name in the clause is swapped for that column rather than only
                    ' qualified.
                    SB.Replace(" INVOICE_NUMBER ", " tbl_INTERESTED_PARTIES.IP_INVOICE_NUMBER ")
                    DA_tbl_INTERESTED_PARTIES.SelectCommand.CommandText = "SELECT IP_ADDRESS, IP_CITY, IP_ID, IP_INVOICE_NUMBER, IP_NAME, IP_NOTES, " _
                        & "IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP FROM (tbl_INTERESTED_PARTIES INNER JOIN tbl_IMPOUNDS ON tbl_INTERESTED_PARTIES.IP_INVOICE_NUMBER = tbl_IMPOUNDS.INVOICE_NUMBER)" _
                       & SB.ToString
                    ' The inactive flag is written as FALSE for an Access database and as 0 for
                    ' SQL Server. Any other type falls back to the Access form.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE INACTIVE = FALSE"
                        Case "SQL"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE INACTIVE = 0"
                        Case Else
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE INACTIVE = FALSE"
                    End Select
                    ' Only CA and IN load lien data. Each fills both the shared print dataset and
                    ' its own lien dataset from StateSQL. FL, TX, WA and any other state skip this
                    ' step.
                    Select Case StateName
                        Case "FL", "TX", "WA"
                        Case "CA"
                            DA_tbl_LIEN_CA.SelectCommand.CommandText = StateSQL
                            DA_tbl_LIEN_CA.Fill(DS_IMP_Print_Data1)
                            DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                        Case "IN"
                            DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                            DA_tbl_LIEN_IN.Fill(DS_IMP_Print_Data1)
                            DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                        Case Else
                    End Select

                    Try
                        ' The main print data, charges, payments, parties and billing all fill one
                        ' dataset, DS_IMP_Print_Data1. RC data and versions are loaded after them.
                        DA_qry_IMPOUND_PRINT_DATA.Fill(DS_IMP_Print_Data1)
                        DA_qry_CHARGES_IMPOUND_TOTAL.Fill(DS_IMP_Print_Data1)
                        DA_qry_PAYMENTS_IMPOUND_TOTAL.Fill(DS_IMP_Print_Data1)
                        DA_tbl_INTERESTED_PARTIES.Fill(DS_IMP_Print_Data1)
                        DA_tbl_BILLING.Fill(DS_IMP_Print_Data1)

                        ' An empty report number passes no filter to Load_tbl_RC_DATA. Otherwise
                        ' the filter matches the impound invoice, with single quotes doubled, so
                        ' O'Neil is sent as 'O''Neil'.
                        If RCReportNumber = "" Then
                            Load_tbl_RC_DATA("", "RC_DATA")
                        Else
                            Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" & Replace(RCReportNumber, "'", "''") & "'", "RC_DATA")
                        End If

                        DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data1)
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillDS (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' The logged message and stack come from the original exception. The
                        ' rethrow sends it on to the outer catch, which logs it again and shows
                        ' it.
                        Throw ex
                    End Try
                Case "TRNDS"
                    ' Unlike the impound branch, the transport queries append SQLWhereClause
                    ' unchanged, with no column qualification.
                    DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = SQLSelectClause
                    DA_qry_CHARGES_TRANSPORT_TOTAL.SelectCommand.CommandText = "SELECT CHARGE_BASE_RATE, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, " _
                        & "CHARGE_TAX_RATE, qry_CHARGES_TRANSPORT_TOTAL.INVOICE_NUMBER, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX FROM (qry_CHARGES_TRANSPORT_TOTAL " _
                        & "INNER JOIN tbl_TRANSPORTS ON qry_CHARGES_TRANSPORT_TOTAL.INVOICE_NUMBER = tbl_TRANSPORTS.INVOICE_NUMBER)" & SQLWhereClause
                    DA_qry_PAYMENTS_TRANSPORT_TOTAL.SelectCommand.CommandText = "SELECT qry_PAYMENTS_TRANSPORT_TOTAL.INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, " _
                    & "PAYMENT_DATE, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CREDIT_CARD FROM (qry_PAYMENTS_TRANSPORT_TOTAL " _
                    & "INNER JOIN tbl_TRANSPORTS ON qry_PAYMENTS_TRANSPORT_TOTAL.INVOICE_NUMBER = tbl_TRANSPORTS.INVOICE_NUMBER)" & SQLWhereClause

                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE INACTIVE = FALSE"
                        Case "SQL"
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE INACTIVE = 0"
                        Case Else
                            DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING WHERE INACTIVE = FALSE"
                    End Select
                    Try
                        DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_TRN_Print_Data1)
                        DA_qry_CHARGES_TRANSPORT_TOTAL.Fill(DS_TRN_Print_Data1)
                        DA_qry_PAYMENTS_TRANSPORT_TOTAL.Fill(DS_TRN_Print_Data1)
                        DA_tbl_BILLING.Fill(DS_TRN_Print_Data1)
                        If RCReportNumber = "" Then
                            ' RCReportNumber is empty on this path, so this matches the
                            ' empty-filter call in the impound branch.
                            Load_tbl_RC_DATA(RCReportNumber, "RC_DATA")
                        Else
                            Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE = '" & Replace(RCReportNumber, "'", "''") & "'", "RC_DATA")
                        End If
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillDS (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        Throw ex
                    End Try
                Case "DSPDS"
                    DA_tbl_DISPATCH.SelectCommand.CommandText = SQLSelectClause
                    Try
                        ' The same dispatch query fills two datasets, so both hold the same rows.
                        DA_tbl_DISPATCH.Fill(DS_DSP_Details1)
                        DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                        If RCReportNumber = "" Then
                            Load_tbl_RC_DATA(RCReportNumber, "RC_DATA")
                        Else
                            Load_tbl_RC_DATA(" WHERE RC_DATA_DSP_CALL = '" & Replace(RCReportNumber, "'", "''") & "'", "RC_DATA")
                        End If
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillDS (3)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        Throw ex
                    End Try
                Case "PAMDS"
                    Try
                        ' The where clause is appended to the adapter's existing company-info
                        ' command text rather than replacing it. The property query is replaced
                        ' whole by SQLSelectClause.
                        DA_tbl_COMPANY_INFO.SelectCommand.CommandText = DA_tbl_COMPANY_INFO.SelectCommand.CommandText & SQLWhereClause
                        DA_tbl_PROPERTY.SelectCommand.CommandText = SQLSelectClause
                        DA_tbl_COMPANY_INFO.Fill(DS_tbl_PROPERTY1)
                        DA_tbl_PROPERTY.Fill(DS_tbl_PROPERTY1)
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillDS (4)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        Throw ex
                    End Try
                Case "RENEW"
                    Try
                        ' Both fills use the adapters' command text as it already stands; nothing
                        ' is rebuilt here.
                        DA_tbl_COMPANY_INFO.Fill(DS_Print_Renewal1)
                        DA_tbl_VERSIONS.Fill(DS_Print_Renewal1)
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillDS (5)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        Throw ex
                    End Try
                Case "CAMDS"
                    Try
                        ' SQLSelectClause replaces the billing command, so the inactive filter set
                        ' in the other branches does not apply here.
                        DA_tbl_BILLING.SelectCommand.CommandText = SQLSelectClause
                        DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillDS (6)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        Throw ex
                    End Try
                Case Else
                    ' An unknown PrintDS value shows this box, then throws. The outer catch logs
                    ' the error as (7) and shows a second box.
                    MsgBox("No known DS found. Unable to PrintDS", vbOKOnly, "Error Loading DataSet")
                    Dim tmpException As New Exception("No known DS found. Unable to PrintDS")
                    Throw tmpException
            End Select
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDS (7)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags stay True only while the error box is open and are cleared once it
            ' is dismissed.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & ControlChars.NewLine _
                   & ControlChars.NewLine _
                   & ex.Message & ControlChars.NewLine _
                   & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs on every path, including after the outer catch has handled an error.
            OleDbConnection1.Close()
            SB = Nothing
        End Try
    End Sub
#End Region
#Region "DSO & Grid Load & Save"
    ''' <summary>
    ''' Pushes pending edits in DS_Print_Update_Impounds1 to the database. It retries while
    ''' DBException reports a lock, and after each five retries asks the user whether to keep
    ''' waiting.
    ''' </summary>
    Private Sub Save_Print_Update_Impounds()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'use to code the lock retry procedure
            While DBLocked
                Try
                    ' Ending the current binding edit first means a field still being typed counts
                    ' as a change for GetChanges.
                    Me.BindingContext(DS_Print_Update_Impounds1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim tmpDS As New DS_Print_Update_Impounds
                    ' GetChanges returns Nothing when no rows changed, and then no database call
                    ' is made.
                    tmpDS = DS_Print_Update_Impounds1.GetChanges
                    If Not tmpDS Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' After the update, the saved copy is merged back and accepted, so the
                            ' main dataset no longer marks those rows as changed.
                            DA_Print_Update_Impounds.Update(tmpDS)
                            DS_Print_Update_Impounds1.Merge(tmpDS)
                            DS_Print_Update_Impounds1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' Clearing DBLocked ends the While loop after a successful pass, with or
                    ' without changes.
                    DBLocked = False
                Catch ex As Exception
                    ' Only errors that DBException recognises from their message enter the retry
                    ' path. Any other error is logged and rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' After five retries the user is asked. No clears DBLocked and sets
                        ' DBLockedFail, so the loop exits without saving. Yes resets the count to
                        ' 0 for another five tries.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            ' The count is shown before it is raised, so the first lock reports
                            ' "Retry 1 of 5".
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-waits as long as DBLockedPause is True. It is set back to True
                            ' afterwards so the next retry waits again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SavePUI (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ' Marks the save as failed and stops the loop before rethrowing to the
                        ' outer catch, which shows the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes the connection after every attempt, so a retry starts from a closed
                    ' connection.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags to their idle values for the next caller. This runs only
            ' when the loop ends without an escaping exception.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SavePUI (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & ControlChars.NewLine _
                   & ControlChars.NewLine _
                   & ex.Message & ControlChars.NewLine _
                   & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' parSelectClause is a complete SELECT statement used as the impounds adapter's command text.
    ''' Loading uses the same lock-retry loop as Save_Print_Update_Impounds.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(ByVal parSelectClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'use to code the lock retry procedure
            While DBLocked
                Try
                    DA_tbl_IMPOUNDS.SelectCommand.CommandText() = parSelectClause
                    ' Opens the connection only if it is closed, because the Finally below closes
                    ' it after every attempt.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' Clearing before Fill keeps rows from an earlier call or a failed attempt
                    ' from adding to the new result.
                    DS_tbl_IMPOUNDS1.Clear()
                    DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors wait and retry. After five tries the user can stop, which leaves
                    ' DS_tbl_IMPOUNDS1 cleared or partly filled.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ' A non-lock error ends the loop as a failure and is rethrown to the outer
                        ' catch below.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the idle flag values that both loops expect on entry.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & ControlChars.NewLine _
                   & ControlChars.NewLine _
                   & ex.Message & ControlChars.NewLine _
                   & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
#End Region
End Class
