' Builds the list of transport invoices that still owe money for a statement of account.
' FilterBalanceDue_TRN picks a SELECT for the chosen billing name, date window and database
' dialect, and fills DS_TRN_Print_Data3 through DA_TRN_Print_Data. It then walks every loaded row,
' prices it with AmountOfLien and BalanceDue, and copies rows owing more than half a cent into
' DS_TRN_Print_Data2. For each scanned row, VerifyRCData makes sure tbl_RC_DATA has a matching
' record, adding a placeholder row and saving when none exists. Progress and pause state is shared
' with a splash worker through WorkingBit, XProcessCount, SplashProgress and the pause flags.
Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

#Region " Filtering "

    ''' <summary>
    ''' BillingName "*" selects every billing name. The start and closing pickers set the TOW_START
    ''' window, and the result is left in DS_TRN_Print_Data2 for the caller. Errors are logged and
    ''' shown, then the method carries on with whatever data was loaded.
    ''' </summary>
    Private Sub FilterBalanceDue_TRN(ByVal BillingName As String)
        'Initialization and Thread Counters
        WorkingBit = True
        ' XProcessCount counts overlapping runs. Only the first run starts the splash worker, and
        ' only the last one to finish clears WorkingBit.
        XProcessCount = XProcessCount + 1

        ' A worker object is built on every call, but only the first concurrent run starts it.
        Dim myThread As New ClassXProcessing(10)
        ' The count is clamped to 1 here, so a count that had drifted to zero or below is reset
        ' before the worker starts.
        If XProcessCount <= 1 Then
            XProcessCount = 1

            'Let's tweak this process
            SplashProgressMax = 100
            ' The maximum of 100 only holds until the real row count is known after the fill, when
            ' SplashProgressMax is replaced by count + 1.
            SplashProgress = 1
            myThread.Start()
        End If

        'Handle Date Range Parsing
        SQLWhereClause = "" 'No filter
        ' DatePart returns plain numbers, so day 7 and month 3 come back as "7" and "3". These
        ' parts are later joined as year, month, day into an eight-character yyyymmdd text.
        Dim mystartdate As String = DatePart(DateInterval.Day, CDate(dtpStartingDate.Value), vbSunday, vbFirstJan1)
        Dim startmonth As String = DatePart(DateInterval.Month, CDate(dtpStartingDate.Value), vbSunday, vbFirstJan1)
        Dim startyear As String = DatePart(DateInterval.Year, CDate(dtpStartingDate.Value), vbSunday, vbFirstJan1)
        Dim myclosedate As String = DatePart(DateInterval.Day, CDate(dtpClosingDate.Value), vbSunday, vbFirstJan1)
        Dim closemonth As String = DatePart(DateInterval.Month, CDate(dtpClosingDate.Value), vbSunday, vbFirstJan1)
        Dim closeyear As String = DatePart(DateInterval.Year, CDate(dtpClosingDate.Value), vbSunday, vbFirstJan1)
        'Add leading zeros
        If CDbl(mystartdate) < 10 Then
            mystartdate = "0" & mystartdate
        End If
        If CDbl(startmonth) < 10 Then
            startmonth = "0" & startmonth
        End If
        If CDbl(myclosedate) < 10 Then
            myclosedate = "0" & myclosedate
        End If
        If CDbl(closemonth) < 10 Then
            closemonth = "0" & closemonth
        End If

        'SQL command changed to include filtering
        AppendSB("Searching for invoices with active balances...")
        ' DB_Record_Count stays 0 if the fill or the count fails, and then the scan loop below
        ' does not run at all.
        Dim DB_Record_Count As Integer = 0
        Dim AdaptLoopCounter As Integer = 0

        Try

            ' The billing name is passed through SQLStringPrepChr before it is spliced into the
            ' SQL text. The "*" test below is made on the prepared value.
            BillingName = SQLStringPrepChr(BillingName)
            ' When the starting picker shows today's date, the run is treated as a single date. It
            ' then keeps every unpaid invoice up to the closing date, with no lower bound.
            If BillingName = "*" Then   'Select All Billing Names
                'BETWEEN... statements are inclusive
                If FormatDateTime(dtpStartingDate.Text, vbShortDate) = FormatDateTime(Now, vbShortDate) Then 'Single Date
                    ' SQL_DatabaseType selects the dialect used to turn TOW_START into yyyymmdd
                    ' text, so it compares with the padded picker string.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ' Access FORMAT builds the text from four-digit year, two-digit month
                            ' and two-digit day parts. The comparison is then a plain string
                            ' comparison against closeyear & closemonth & myclosedate.
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case "SQL"
                            ' CONVERT style 112 already yields yyyymmdd, so SQL Server needs no
                            ' piecewise formatting.
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        ' Any other SQL_DatabaseType value falls back to the Access syntax.
                        Case Else   'Assume MDE syntax
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                    End Select

                Else    'Date Range
                    ' A date range uses BETWEEN on the yyyymmdd texts, which includes both ends. A
                    ' start of 20240301 and a close of 20240331 keeps tows on both the 1st and the
                    ' 31st.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & startyear & startmonth & mystartdate & "' AND '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case "SQL"
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & startyear & startmonth & mystartdate & "' AND '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case Else   'Assume MDE syntax
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & startyear & startmonth & mystartdate & "' AND '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                    End Select
                End If
            Else        'Select a Billing Name
                'BETWEEN... statements are inclusive
                If FormatDateTime(dtpStartingDate.Text, vbShortDate) = FormatDateTime(Now, vbShortDate) Then 'Single Date
                    ' These four queries repeat the ones above with an added BILLING_NAME equality
                    ' test on the prepared name.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & BillingName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case "SQL"
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & BillingName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) <= '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case Else   'Assume MDE syntax
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & BillingName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) <= '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                    End Select

                Else    'Date Range
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & BillingName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & startyear & startmonth & mystartdate & "' AND '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case "SQL"
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = 0 AND (BILLING_NAME = '" & BillingName & "') AND (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & startyear & startmonth & mystartdate & "' AND '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                        Case Else   'Assume MDE syntax
                            DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = FALSE AND (BILLING_NAME = '" & BillingName & "') AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & startyear & startmonth & mystartdate & "' AND '" & closeyear & closemonth & myclosedate & "' ORDER BY INVOICE_NUMBER"
                    End Select
                End If
            End If

            AppendSB("Initializing the Database...")
            ' The connection is opened just for the fill. The Finally below closes it whether or
            ' not the fill succeeded.
            OleDbConnection1.Open()
            ' Clearing first stops rows from an earlier run from piling up with the new result.
            DS_TRN_Print_Data3.Clear()
            DA_TRN_Print_Data.Fill(DS_TRN_Print_Data3)
            ' This runs before the scan loop, whose VerifyRCData calls look up rows in
            ' DS_tbl_RC_DATA1.
            Load_tbl_RC_DATA("", True)

        Catch ex As Exception
            ' Errors are logged to the status buffer and then shown in a modal box. The processing
            ' and splash pause flags are raised while the box is open and dropped when it closes.
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected:" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            AppendSB("Initialization Complete")
            OleDbConnection1.Close()
        End Try

        Try
            KeepDBConnectionOpen = True
            ' The binding position is reset to the first row, and the count is read through the
            ' same binding context.
            BindingContext(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA").Position = 0
            DB_Record_Count = BindingContext(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA").Count
            If DB_Record_Count > 0 Then
                ' The maximum is one more than the row count because SplashProgress starts at 1
                ' and rises once per row.
                SplashProgressMax = DB_Record_Count + 1
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected:" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            AppendSB("Initialization Complete")
            OleDbConnection1.Close()
        End Try
        ' DS_TRN_Print_Data2 is emptied so it ends up holding only the rows that pass the balance
        ' test in this run.
        DS_TRN_Print_Data2.Clear()

        AppendSB("Scanning Invoices...")
        Try
            ' Rows are visited by index from 0 to DB_Record_Count - 1, in the INVOICE_NUMBER order
            ' of the query.
            While AdaptLoopCounter < DB_Record_Count
                ' Each row gets its own Try, so a row that fails is reported and the scan moves
                ' on. AmountOfLien receives TOTAL_CHARGE, then a tax figure, base rate, 0, the
                ' mileage charge and COMPANY_TAX_RATE. The tax figure is TOTAL_TAX plus base rate
                ' × TRANSPORT_TAX_RATE/100 plus the mileage charge × that same rate/100. With base
                ' 100, 10 extra miles at 2 and a rate of 8, that adds 8 + 1.6. BalanceDue then
                ' receives that lien amount with PAYMENTS_TOTAL and COLLECTIONS.
                Try
                    'Determine if the transport has Balance Due
                    If BalanceDue(AmountOfLien(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).TOTAL_CHARGE, _
                                                DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).TOTAL_TAX + _
                                                     (CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).TRANSPORT_BASE_RATE) * (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).TRANSPORT_TAX_RATE / 100)) + _
                                                    ((DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).EXTRA_MILES * CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).EXTRA_MILES_RATE)) + _
                                                     (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).PICKUP_DISTANCE * CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).PICKUP_RATE)) + _
                                                     (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).DROP_DISTANCE * CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).DROP_RATE))) * _
                                                     (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).TRANSPORT_TAX_RATE / 100), _
                                            CDbl(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).TRANSPORT_BASE_RATE), _
                                            0, _
                                            (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).EXTRA_MILES * CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).EXTRA_MILES_RATE)) + _
                                                     (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).PICKUP_DISTANCE * CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).PICKUP_RATE)) + _
                                                     (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).DROP_DISTANCE * CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).DROP_RATE)), _
                                            DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).COMPANY_TAX_RATE), _
                                    CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).PAYMENTS_TOTAL), _
                                    CSng(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).COLLECTIONS)) > 0.005 Then

                        ' Only balances above 0.005 count, so rounding leftovers below half a cent
                        ' are not treated as owing. ImportRow copies the row into the second
                        ' dataset's table.
                        DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA.ImportRow(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter))

                    End If

                    ' RC data is checked for every scanned row, whether or not it has a balance
                    ' due.
                    VerifyRCData(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).INVOICE_NUMBER.ToString, "STD")

                Catch ex As Exception
                    ' Reading the invoice number can fail for the same reason the row failed, so
                    ' it is wrapped in its own Try with a fallback text.
                    Dim tempInvoice As String = ""
                    Try
                        tempInvoice = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(AdaptLoopCounter).INVOICE_NUMBER.ToString
                    Catch exx As Exception
                        tempInvoice = "Unable to determine Invoice Number"
                    End Try
                    AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (3)")
                    AppendSB("Invoice: " & tempInvoice)
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected on Invoice " & tempInvoice & ":" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False

                Finally
                    ' The connection is closed and the keep-open flag cleared after each row.
                    KeepDBConnectionOpen = False
                    OleDbConnection1.Close()
                End Try
                ' The counter and progress move on outside the inner Try, so a failing row still
                ' advances and the loop cannot spin on it.
                AdaptLoopCounter = AdaptLoopCounter + 1
                SplashProgress = SplashProgress + 1

            End While

        Catch ex As Exception
            ' This outer handler only logs and shows no message box. It catches anything that
            ' escapes the per-row handling and ends the scan.
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_IMP (4)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally
            KeepDBConnectionOpen = False
        End Try
        AppendSB("Scan Complete")
        LogGSB()

        'Cleanup
        XProcessCount = XProcessCount - 1
        ' Only the last run still active clears WorkingBit and drops its worker reference. A
        ' negative count is reset to 0.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myThread = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Makes sure tbl_RC_DATA holds a row for the invoice, matching on RC_DATA_IMP_INVOICE for
    ''' "IMP" and RC_DATA_STD_INVOICE for "STD". Any other parType does nothing. A missing row is
    ''' added with "." text fields, False flags, a fixed date and 0, then saved.
    ''' </summary>
    Private Sub VerifyRCData(ByVal parInvoiceNumber As String, ByVal parType As String)
        ' bProceed is set only after a row has actually been added, so a save happens only when
        ' something changed.
        Dim bProceed As Boolean = False
        Try
            Select Case parType
                Case "IMP"
                    ' Single quotes are doubled for the DataTable.Select expression, so invoice
                    ' A'1 is matched as 'A''1'.
                    If DS_tbl_RC_DATA1.Tables("tbl_RC_DATA").Select("RC_DATA_IMP_INVOICE = '" & Replace(parInvoiceNumber, "'", "''") & "'").Length > 0 Then
                        'RCData exists
                    Else
                        ' For "IMP" the invoice number goes in the sixth argument, the slot that
                        ' the RC_DATA_IMP_INVOICE lookup above checks.
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        False, _
                                                                        parInvoiceNumber, _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        CDate("1/1/1901"), _
                                                                        False, _
                                                                        ".", _
                                                                        ".", _
                                                                        0)
                        bProceed = True
                    End If

                Case "STD"
                    If DS_tbl_RC_DATA1.Tables("tbl_RC_DATA").Select("RC_DATA_STD_INVOICE = '" & Replace(parInvoiceNumber, "'", "''") & "'").Length > 0 Then
                        'RCData exists
                    Else
                        ' For "STD" the invoice number goes in the ninth argument instead, and the
                        ' sixth stays ".".
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        False, _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        parInvoiceNumber, _
                                                                        ".", _
                                                                        CDate("1/1/1901"), _
                                                                        False, _
                                                                        ".", _
                                                                        ".", _
                                                                        0)
                        bProceed = True
                    End If

            End Select

        Catch ex As Exception
            ' A failed lookup or add is logged only. bProceed is still False in that case, so no
            ' save follows.
            AppendSB(Me.Name.ToString & ": VerifyRCData")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

        ' The save is outside the Try, so an exception from it reaches the caller. In the scan
        ' loop, that is the per-row handler.
        If bProceed Then Save_tbl_RC_DATA()

    End Sub

#End Region

End Class
