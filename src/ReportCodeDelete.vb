' A confirmation form for deleting one report code (accident, collection, report or tow) or one
' commission rate, chosen by ReportCodeType and the filter in ReportCodeSQL. Load runs the
' matching loader, shows the first row's description, sets btnYes from the security settings and
' closes the form itself when nothing could be loaded. btnYes deletes that same row 0 and saves it
' through the matching Save method. All four load and save methods share one retry loop driven by
' the DBLocked, DBLockedRetry, DBLockedProceed, DBLockedPause and DBLockedFail flags. Only
' DBLockedFail, set by the last loader or saver to run, tells Load whether to close.
Public Partial Class ReportCodeDelete
    Private Sub ReportCodeDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These flags stay raised for the whole of Load and are lowered together near the end,
        ' once the labels and buttons are set.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount is a nesting counter. Only the outermost caller, where the count goes from
        ' 0 to 1, starts the progress display and resets the splash values. Nested loads only add
        ' to the count and take it away again at the end.
        XProcessCount += 1
        Dim XProcessing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Start Loading Dataset...")

        ' The connection string is rebuilt on every load, so the choice of database made through
        ' gvUseArchive is picked up each time the form opens.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        SplashProgress = 50

        ' Report, accident, collection and tow codes all live in tbl_REPORT_CODES and differ only
        ' in the filter. Commission rates use their own table. For any other ReportCodeType no
        ' loader runs here.
        Select Case ReportCodeType
            Case ReportCodeTypes.RC_Accident, ReportCodeTypes.RC_Collection, ReportCodeTypes.RC_Report, ReportCodeTypes.RC_Tow
                Load_tbl_REPORT_CODES(ReportCodeSQL)
            Case ReportCodeTypes.RC_Commission
                Load_tbl_COMMISSION_RATE()
        End Select
        SplashProgress = 70

        ' DBLockedProceed is left False by the loader either when the user gave up waiting on a
        ' lock or when a non-lock error occurred. Either way DBLockedFail is also True, so the
        ' form closes after this message.
        If DBLockedProceed Then
            Select Case ReportCodeType
                Case ReportCodeTypes.RC_Accident, ReportCodeTypes.RC_Collection, ReportCodeTypes.RC_Report, _
                    ReportCodeTypes.RC_Tow
                    ' Only row 0 is shown, and only row 0 is deleted by btnYes. ReportCodeSQL is
                    ' expected to select the single row in question. If the query returns no rows,
                    ' the form closes at the end of Load.
                    If DS_tbl_REPORT_CODES1.tbl_REPORT_CODES.Count > 0 Then
                        lblInvoiceNumber.Text = DS_tbl_REPORT_CODES1.tbl_REPORT_CODES(0).REPORT_CODES_DESCRIPTION.ToString
                    Else
                        DBLockedFail = True
                    End If
                Case ReportCodeTypes.RC_Commission
                    ' Only the commission case replaces the warning text; the report-code cases
                    ' keep the label's designer text.
                    lblWarning.Text = "YOU ARE ABOUT TO DELETE THIS RATE:"
                    If DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.Count > 0 Then
                        lblInvoiceNumber.Text = DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE(0).COMMISSION_RATE_DESCRIPTION.ToString
                    Else
                        DBLockedFail = True
                    End If
            End Select
        Else
            ProcessingPause = True
            MsgBox("Unable to Load from Database ()", MsgBoxStyle.OkOnly, "Load Database Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - ")
        End If

        ' When Security_Activate is False, btnYes keeps whatever enabled state the designer gave
        ' it. When it is True, the delete right enables the button. Otherwise it is enabled only
        ' for one named company and then only above level 5, for example level 6 enables it and
        ' level 5 does not.
        If Security_Activate Then
            If Security_Dispatch_Delete = True Then
                btnYes.Enabled = True
            Else
                If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                    If Security_Level > 5 Then btnYes.Enabled = True Else btnYes.Enabled = False
                Else
                    btnYes.Enabled = False
                End If
            End If
        End If

        ' This check comes after the security block so that an expired state disables deletion
        ' even for users with delete rights.
        If Not NotExpired Then
            btnYes.Enabled = False
        End If


        SplashProgress = 100
        AppendSB("End Loading Dataset")

        XProcessCount -= 1
        ' The count is clamped at zero so that an unbalanced decrement cannot leave it negative
        ' and block the next outermost load from starting the progress display.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
        ' Enter activates the No button, so a stray keypress cancels the delete instead of
        ' confirming it.
        AcceptButton = btnNo
        SubFormLoading = False
        NoEvents = False
        LogGSB()
        ' Close is the last step, after the shared flags and counters are restored, so closing
        ' from inside Load does not leave them raised.
        If DBLockedFail Then Close()
    End Sub

    ''' <summary>
    ''' Row 0 is the only row shown in Load, and Load closes the form when no row exists, so the
    ''' indexed row is present whenever this button can be pressed. The form closes even if the save
    ''' failed; the save methods report their own errors.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Select Case ReportCodeType
            Case ReportCodeTypes.RC_Accident, ReportCodeTypes.RC_Collection, ReportCodeTypes.RC_Report, ReportCodeTypes.RC_Tow
                ' Delete only marks the row as Deleted in the dataset. Nothing reaches the
                ' database until Save_tbl_REPORT_CODES sends the change through the adapter.
                DS_tbl_REPORT_CODES1.tbl_REPORT_CODES(0).Delete()
                Save_tbl_REPORT_CODES()
            Case ReportCodeTypes.RC_Commission
                DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE(0).Delete()
                Save_tbl_COMMISSION_RATE()
        End Select
        Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Close()
    End Sub


    ''' <summary>
    ''' WhereClause is appended directly after the table name, so it must begin with a space, or be
    ''' empty to load every row. For example, " WHERE REPORT_CODES_ID = 12" yields "... FROM
    ''' tbl_REPORT_CODES WHERE REPORT_CODES_ID = 12".
    ''' </summary>
    Private Sub Load_tbl_REPORT_CODES(ByVal WhereClause As String)
        Try
            ' These four shared flags are reset before every attempt loop so that state left
            ' behind by a previous load or save does not carry into this one.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass opens the connection, clears the dataset and refills it. The Finally block
            ' closes the connection after every pass, whether the pass succeeded or failed.
            While DBLocked
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES" & WhereClause
                    ' Clearing first keeps a retry from appending a second copy of rows that were
                    ' filled before the failure.
                    DS_tbl_REPORT_CODES1.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Per the existing comment, a message that DBException accepts is treated as a
                    ' lock. Any other failure is logged, marks the load as failed and is rethrown
                    ' to the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        'Locking error
                        If DBLockedRetry >= 5 Then
                            'Ask User if want to try again?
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Between retries the loop spins until DBLockedPause is set False
                            ' outside this method, then raises the flag again for the next wait.
                            While DBLockedPause = True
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
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' After the loop the shared flags are put back to their starting values, whether the
            ' loop ended through success or through the user answering No.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex_off As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex_off.Message)
            AppendSB("Stack: " & ex_off.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex_off.Message & ControlChars.CrLf & ex_off.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' The filter comes from the shared ReportCodeSQL, not from a parameter, and follows the same
    ''' leading-space rule as Load_tbl_REPORT_CODES. The column list comes from
    ''' FieldList_tbl_COMMISSION_RATE.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " FROM tbl_COMMISSION_RATE" & ReportCodeSQL
                    ' When CheckDBConnection returns False, the thrown message is sent through the
                    ' same DBException test as any other failure. Whether it is retried as a lock
                    ' depends on that test.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_COMMISSION_RATE1.Clear()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim ex1 As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex1
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex_DA_tbl_DISPATCH As Exception
                    If DBException(ex_DA_tbl_DISPATCH.Message.ToString) Then
                        'Locking error
                        If DBLockedRetry >= 5 Then
                            'Ask User if want to try again?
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                        AppendSB("Message: " & ex_DA_tbl_DISPATCH.Message)
                        AppendSB("Stack: " & ex_DA_tbl_DISPATCH.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex_DA_tbl_DISPATCH)
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex_off As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex_off.Message)
            AppendSB("Stack: " & ex_off.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex_off.Message & ControlChars.CrLf & ex_off.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub


    ''' <summary>
    ''' Retries use the same counter and prompt rules as the loaders. A non-lock failure is logged
    ''' twice, once in the inner handler and again in the outer one, and shown in a message box, and
    ''' it leaves DBLockedFail True.
    ''' </summary>
    Private Sub Save_tbl_REPORT_CODES()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' EndCurrentEdit commits any edit still pending in the bound controls so that
                    ' GetChanges sees it.
                    BindingContext(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").EndCurrentEdit()
                    Dim ds_update As New DS_tbl_REPORT_CODES
                    ' GetChanges returns Nothing when the dataset holds no pending change. In that
                    ' case no database call is made and the pass still counts as a success.
                    ds_update = CType(DS_tbl_REPORT_CODES1.GetChanges, DS_tbl_REPORT_CODES)
                    If Not ds_update Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update sends the pending row changes, here the Delete from
                                ' btnYes. Merge and AcceptChanges then bring the shown dataset in
                                ' line with what was written, so a retry or a later save does not
                                ' send the same delete again.
                                DA_tbl_REPORT_CODES.Update(ds_update)
                                DS_tbl_REPORT_CODES1.Merge(ds_update)
                                DS_tbl_REPORT_CODES1.AcceptChanges()
                            Else
                                Dim ex1 As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex1
                            End If
                        Catch ex_update As Exception
                            Throw ex_update
                        Finally
                            ' This inner Finally closes the connection as soon as the update
                            ' attempt ends. The outer Finally closes it again on every pass.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex_DA_tbl_DISPATCH As Exception
                    If DBException(ex_DA_tbl_DISPATCH.Message.ToString) Then
                        'Locking error
                        If DBLockedRetry >= 5 Then
                            'Ask User if want to try again?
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveReportCodes (1)")
                        AppendSB("Message: " & ex_DA_tbl_DISPATCH.Message)
                        AppendSB("Stack: " & ex_DA_tbl_DISPATCH.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex_DA_tbl_DISPATCH)
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex_off As Exception
            AppendSB(Me.Name.ToString & ": SaveReportCodes (2)")
            AppendSB("Message: " & ex_off.Message)
            AppendSB("Stack: " & ex_off.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex_off.Message & ControlChars.CrLf & ex_off.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' This has the same steps as Save_tbl_REPORT_CODES, but works on the commission-rate dataset
    ''' and adapter: commit pending edits, take only the changed rows, send them, then merge and
    ''' accept them locally.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION_RATE()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").EndCurrentEdit()
                    Dim ds_update As New DS_tbl_COMMISSION_RATE
                    ds_update = CType(DS_tbl_COMMISSION_RATE1.GetChanges, DS_tbl_COMMISSION_RATE)
                    ' With no pending change, the update block is skipped and the loop ends on its
                    ' first pass.
                    If Not ds_update Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_COMMISSION_RATE.Update(ds_update)
                                DS_tbl_COMMISSION_RATE1.Merge(ds_update)
                                DS_tbl_COMMISSION_RATE1.AcceptChanges()
                            Else
                                Dim ex1 As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex1
                            End If
                        Catch ex_update As Exception
                            Throw ex_update
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex_DA_tbl_DISPATCH As Exception
                    If DBException(ex_DA_tbl_DISPATCH.Message.ToString) Then
                        'Locking error
                        If DBLockedRetry >= 5 Then
                            'Ask User if want to try again?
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
                        ' DBLockedProceed is still True here unless the user just answered No.
                        ' That answer sets DBLocked False, so the While condition ends the loop
                        ' after the Finally runs.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION_RATE")
                        AppendSB("Message: " & ex_DA_tbl_DISPATCH.Message)
                        AppendSB("Stack: " & ex_DA_tbl_DISPATCH.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw (ex_DA_tbl_DISPATCH)
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' These resets run only when the loop ended normally. A rethrown error skips them and
            ' goes straight to the outer Catch.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex_off As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION_RATE")
            AppendSB("Message: " & ex_off.Message)
            AppendSB("Stack: " & ex_off.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex_off.Message & ControlChars.CrLf & ex_off.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

End Class
