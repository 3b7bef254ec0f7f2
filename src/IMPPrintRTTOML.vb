' Prints or previews a log of impound records for a chosen date range, optionally filtered by
' agency and sorted by impound start or invoice number, using Crystal Reports. On load the form
' points its connection at the configured database, reads printer settings from a local database,
' and fills the company info and agency list. Print and View both build the same query from the
' two date pickers, place it in OleDbSelectCommand1 and call FillDS. Print then sends two reports
' to the configured report printer, while View hides the form and opens a viewer form. The data
' methods share global lock-retry flags (DBLocked, DBLockedRetry, DBLockedPause, DBLockedProceed,
' DBLockedFail) and reset them when they finish. Long operations bracket themselves with the
' shared XProcessCount counter, so only the outermost one starts XPT10 and clears WorkingBit.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Public Partial Class IMPPrintRTTOML

    ''' <summary>
    ''' Order matters: the connection string must be set before any fill, and SubFormLoading stays
    ''' True until setup is done.
    ''' </summary>
    Private Sub IMPPrintRTTOML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        ' Nesting counter: if another operation is already running, the count goes from 1 to 2 and
        ' everything after Else is skipped, so the splash values are not reset and this XPT10 is
        ' never started.
        XProcessCount += 1 : Dim XPT10 As New ClassXProcessing(10)
        If XProcessCount > 1 Then  Else XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : XPT10.Start()

        ' Load_tbl_PRINT_CONFIG saves this string, switches to the local database, and restores it
        ' in its Finally block, so the agency load below still uses this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        Load_tbl_PRINT_CONFIG()
        ' Filling a fresh dataset first and merging only after Clear leaves the bound
        ' DS_Company_Info1 untouched if the fill fails; both failures are logged and rethrown, so
        ' the form does not finish loading.
        Dim DS_Company_Info As New DS_Company_Info
        Try
            OleDbDataAdapter2.Fill(DS_Company_Info)
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": Load (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        Try
            DS_Company_Info1.Clear()
            DS_Company_Info1.Merge(DS_Company_Info)
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        ' An empty WhereClause loads every agency, ordered by name.
        Load_tbl_AGENCY("")
        BindLists(Me)
        ' With no agency selected, cboAgency.Text is empty, and the query builders then add no
        ' agency filter.
        cboAgency.SelectedIndex = -1 : cboAgency.SelectedText = ""
        ' Print is disabled only when security is active and the print right is False; View stays
        ' usable.
        If Security_Activate = True Then
            If Security_Print = False Then btnPrint.Enabled = False
        End If

        ' Timer1 only gets its interval here and starts when View hides the form; Timer2 starts
        ' now and checks CloseSubForms every two seconds.
        Timer1.Interval = 1000
        Timer2.Interval = 2000 : Timer2.Start()
        SubFormLoading = False


        ' The decrement mirrors the increment: only when the count falls to zero (values below
        ' zero are clamped to zero) is WorkingBit cleared and XPT10 released.
        LogGSB()
        XProcessCount -= 1 : If XProcessCount > 0 Then Else XProcessCount = 0 : WorkingBit = False : XPT10 = Nothing : GC.Collect()
    End Sub

    ''' <summary>
    ''' Maps a stored tray number to a Crystal PaperSource and writes it through the ByRef argument
    ''' as well as returning it; the callers here use only the ByRef write. For example, 7 gives
    ''' Auto and 2 gives Lower.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As CrystalDecisions.Shared.PaperSource, ByVal TrayValue As Integer) As CrystalDecisions.Shared.PaperSource
        Select Case TrayValue
            Case 7 : oRPT = CrystalDecisions.Shared.PaperSource.Auto
            Case 14 : oRPT = CrystalDecisions.Shared.PaperSource.Cassette
            Case 5 : oRPT = CrystalDecisions.Shared.PaperSource.Envelope
            Case 6 : oRPT = CrystalDecisions.Shared.PaperSource.EnvManual
            Case 11 : oRPT = CrystalDecisions.Shared.PaperSource.LargeCapacity
            Case 10 : oRPT = CrystalDecisions.Shared.PaperSource.LargeFormat
            Case 2 : oRPT = CrystalDecisions.Shared.PaperSource.Lower
            Case 4 : oRPT = CrystalDecisions.Shared.PaperSource.Manual
            Case 3 : oRPT = CrystalDecisions.Shared.PaperSource.Middle
            Case 9 : oRPT = CrystalDecisions.Shared.PaperSource.SmallFormat
            Case 8 : oRPT = CrystalDecisions.Shared.PaperSource.Tractor
            Case 1 : oRPT = CrystalDecisions.Shared.PaperSource.Upper
            ' Values without a fixed case (12, 13, above 14, zero or negative) are looked up among
            ' the paper sources of a new PrintDocument, which uses the default printer.
            Case Else
                AppendSB("Matching PSID " & CStr(TrayValue) & " to Tray")
                Dim oPrintDocument As New System.Drawing.Printing.PrintDocument
                Dim PrinterTray As System.Drawing.Printing.PaperSource
                Dim PrintSourceCT As Integer = 0
                Dim PrintSourceTotal As Integer = oPrintDocument.PrinterSettings.PaperSources.Count
                Dim PrinterTrayFound As Boolean = False
                If oPrintDocument.PrinterSettings.PaperSources.Count > 0 Then
                    Do While PrintSourceCT < PrintSourceTotal
                        AppendSB("Tray " & PrintSourceCT.ToString & " of " & PrintSourceTotal.ToString)
                        PrinterTray = oPrintDocument.PrinterSettings.PaperSources.Item(PrintSourceCT)
                        ' On a match, the printer's RawKind is cast to the Crystal enum. If
                        ' nothing matches or the printer reports no sources, oRPT keeps the value
                        ' it came in with.
                        If TrayValue = PrinterTray.Kind Then
                            oRPT = CType(PrinterTray.RawKind, CrystalDecisions.Shared.PaperSource)
                            PrinterTrayFound = True
                            AppendSB(PrinterTray.Kind & " = True (" & PrinterTray.SourceName & ")")
                            ' Setting the counter to the total, followed by the += 1 below, ends
                            ' the loop at the first match; with 4 sources and a match at index 1,
                            ' the counter becomes 5 and the loop exits.
                            PrintSourceCT = PrintSourceTotal
                        Else
                            AppendSB(PrinterTray.Kind)
                        End If
                        PrintSourceCT += 1
                    Loop
                End If
                AppendSB("PSID " & CStr(TrayValue) & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")
        End Select
        SetTray = oRPT
    End Function

    ''' <summary>
    ''' Reads the printer settings, checks that a printer is installed, runs the date-range query
    ''' and prints both report pages.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrinterNameLBL As String = ""
        Dim PrinterTrayLBL As CrystalDecisions.Shared.PaperSource
        Dim PrinterNameENV As String = ""
        Dim PrinterTrayENV As CrystalDecisions.Shared.PaperSource
        Dim PrinterNameRPT As String = ""
        Dim PrinterTrayRPT As CrystalDecisions.Shared.PaperSource
        Try
            ' With no config row, one is created with "." for every printer and "7" for every
            ' tray. "." means no named printer, and 7 maps to Auto. The row is saved and reloaded
            ' so the reads below see it.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG() : Load_tbl_PRINT_CONFIG()
            End If
            ' This second check covers a save or reload that still left the table empty; all three
            ' outputs then fall back to an empty printer name and tray 7, which is Auto.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' Only the first config row is read. A "." tray becomes Auto; any other tray text
                ' goes through CInt and SetTray, so non-numeric text throws into the Catch below.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then PrinterNameRPT = "" Else PrinterNameRPT = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then PrinterTrayRPT = CrystalDecisions.Shared.PaperSource.Auto Else SetTray(PrinterTrayRPT, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY))
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then PrinterNameENV = "" Else PrinterNameENV = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then PrinterTrayENV = CrystalDecisions.Shared.PaperSource.Auto Else SetTray(PrinterTrayENV, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY))
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then PrinterNameLBL = "" Else PrinterNameLBL = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then PrinterTrayLBL = CrystalDecisions.Shared.PaperSource.Auto Else SetTray(PrinterTrayLBL, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY))
            Else
                PrinterNameRPT = "" : SetTray(PrinterTrayRPT, 7) : PrinterNameENV = "" : SetTray(PrinterTrayENV, 7) : PrinterNameLBL = "" : SetTray(PrinterTrayLBL, 7)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": VEH Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Dim oPrintDocument As New System.Drawing.Printing.PrintDocument
        ' With no installed printers, the query is never run and the user gets a message instead.
        Dim PrintSourceTotal As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        If PrintSourceTotal > 0 Then
            WorkingBit = True
            XProcessCount += 1 : Dim XPT10 As New ClassXProcessing(10)
            If XProcessCount > 1 Then  Else XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : XPT10.Start()

            ' DatePart returns integers kept as strings. The comparison with 10 converts them back
            ' to numbers, so day 5 becomes "05" and 12 stays "12"; the year is not padded.
            Dim Print_Document_Start_Day As String = DatePart(DateInterval.Day, DateTimePicker1.Value)
            Dim Print_Document_Start_Month As String = DatePart(DateInterval.Month, DateTimePicker1.Value)
            Dim Print_Document_Start_Year As String = DatePart(DateInterval.Year, DateTimePicker1.Value)
            Dim Print_Document_End_Day As String = DatePart(DateInterval.Day, DateTimePicker2.Value)
            Dim Print_Document_End_Month As String = DatePart(DateInterval.Month, DateTimePicker2.Value)
            Dim Print_Document_End_Year As String = DatePart(DateInterval.Year, DateTimePicker2.Value)
            Dim Print_Document_Company As String = lblCompanyNameData.Text

            If Print_Document_Start_Day < 10 Then Print_Document_Start_Day = "0" & Print_Document_Start_Day
            If Print_Document_Start_Month < 10 Then Print_Document_Start_Month = "0" & Print_Document_Start_Month
            If Print_Document_End_Day < 10 Then Print_Document_End_Day = "0" & Print_Document_End_Day
            If Print_Document_End_Month < 10 Then Print_Document_End_Month = "0" & Print_Document_End_Month

            Dim SortBy As String
            If radSortDate.Checked = True Then SortBy = " ORDER BY IMPOUND_START ASC" Else SortBy = " ORDER BY INVOICE_NUMBER ASC"
            Dim AgencyFilter As String = ""
            ' The agency name is passed through SQLStringPrepSQL before it is quoted into the
            ' filter.
            If Not cboAgency.Text = "" Then AgencyFilter = " AND AGENCY_NAME = '" & SQLStringPrepSQL(cboAgency.Text) & "'"

            ' The built SQL is kept in the shared SQLSelectClause and must be placed in
            ' OleDbSelectCommand1 before FillDS reads through OleDbDataAdapter1.
            SQLSelectClause = PrintCompanyDateRangeSQL(Print_Document_Start_Day, _
                                                       Print_Document_Start_Month, _
                                                       Print_Document_Start_Year, _
                                                       Print_Document_End_Day, _
                                                       Print_Document_End_Month, _
                                                       Print_Document_End_Year, _
                                                       Print_Document_Company, _
                                                       SortBy, _
                                                       AgencyFilter)
            OleDbSelectCommand1.CommandText = SQLSelectClause
            FillDS()
            ' Both reports are bound to the same filled dataset and printed in landscape on the
            ' report printer. The tray is set only when it is not Auto.
            Dim CRRTTO_Master_1 As New CR_WA_RTTOML1
            CRRTTO_Master_1.SetDataSource(DS_IMP_Print_Data1)
            CRRTTO_Master_1.PrintOptions.PrinterName = PrinterNameRPT
            If Not PrinterTrayRPT = CrystalDecisions.Shared.PaperSource.Auto Then SetTray(CRRTTO_Master_1.PrintOptions.PaperSource, PrinterTrayRPT)
            CRRTTO_Master_1.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            ' Prints one collated copy; a start and end page of 0 mean all pages.
            CRRTTO_Master_1.PrintToPrinter(1, True, 0, 0)

            Dim CRRTTO_Master_2 As New CR_WA_RTTOML2
            CRRTTO_Master_2.SetDataSource(DS_IMP_Print_Data1)
            CRRTTO_Master_2.PrintOptions.PrinterName = PrinterNameRPT
            If Not PrinterTrayRPT = CrystalDecisions.Shared.PaperSource.Auto Then SetTray(CRRTTO_Master_2.PrintOptions.PaperSource, PrinterTrayRPT)
            CRRTTO_Master_2.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            CRRTTO_Master_2.PrintToPrinter(1, True, 0, 0)

            ' ProcessingPause is held True only while the completion message is open.
            ProcessingPause = True : MsgBox("Print RTTO Master Log Complete!", MsgBoxStyle.OkOnly, "Print RTTO Master Log") : ProcessingPause = False

            XProcessCount -= 1 : If XProcessCount > 0 Then Else XProcessCount = 0 : WorkingBit = False : XPT10 = Nothing : GC.Collect()

        Else

            ' DBLockedFail is set here even though no database call failed, so code that reads
            ' that flag sees this path as a failure.
            DBLockedFail = True
            AppendSB(Me.Name.ToString() & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True : SplashPause = True : MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error") : SplashPause = False : ProcessingPause = False

        End If

    End Sub

    ''' <summary>
    ''' Runs the same query as Print, then hands control to the viewer form while this form stays
    ''' hidden.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        WorkingBit = True
        XProcessCount += 1 : Dim XPT10 As New ClassXProcessing(10)
        If XProcessCount > 1 Then  Else XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : XPT10.Start()

        Dim Print_Document_Start_Day As String = DatePart(DateInterval.Day, DateTimePicker1.Value)
        Dim Print_Document_Start_Month As String = DatePart(DateInterval.Month, DateTimePicker1.Value)
        Dim Print_Document_Start_Year As String = DatePart(DateInterval.Year, DateTimePicker1.Value)
        Dim Print_Document_End_Day As String = DatePart(DateInterval.Day, DateTimePicker2.Value)
        Dim Print_Document_End_Month As String = DatePart(DateInterval.Month, DateTimePicker2.Value)
        Dim Print_Document_End_Year As String = DatePart(DateInterval.Year, DateTimePicker2.Value)
        Dim Print_Document_Company As String = lblCompanyNameData.Text

        If Print_Document_Start_Day < 10 Then Print_Document_Start_Day = "0" & Print_Document_Start_Day
        If Print_Document_Start_Month < 10 Then Print_Document_Start_Month = "0" & Print_Document_Start_Month
        If Print_Document_End_Day < 10 Then Print_Document_End_Day = "0" & Print_Document_End_Day
        If Print_Document_End_Month < 10 Then Print_Document_End_Month = "0" & Print_Document_End_Month

        Dim SortBy As String
        If radSortDate.Checked = True Then SortBy = " ORDER BY IMPOUND_START ASC" Else SortBy = " ORDER BY INVOICE_NUMBER ASC"
        Dim AgencyFilter As String = ""
        If Not cboAgency.Text = "" Then AgencyFilter = " AND AGENCY_NAME = '" & SQLStringPrepSQL(cboAgency.Text) & "'"

        SQLSelectClause = PrintCompanyDateRangeSQL(Print_Document_Start_Day, _
                                                   Print_Document_Start_Month, _
                                                   Print_Document_Start_Year, _
                                                   Print_Document_End_Day, _
                                                   Print_Document_End_Month, _
                                                   Print_Document_End_Year, _
                                                   Print_Document_Company, _
                                                   SortBy, _
                                                   AgencyFilter)
        OleDbSelectCommand1.CommandText = SQLSelectClause
        ' FillDS must finish before the counter is released and the viewer opens, so the dataset
        ' is already filled.
        FillDS()
        XProcessCount -= 1 : If XProcessCount > 0 Then Else XProcessCount = 0 : WorkingBit = False : XPT10 = Nothing : GC.Collect()

        ' The form hides and TimerFlag2 is raised; Timer1 shows it again and stops itself once
        ' TimerFlag2 is False again.
        Me.Hide()
        TimerFlag2 = True : Timer1.Start()
        Dim PRTTOML As New Print_WA_RTTOML
        PRTTOML.Show()

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_PRINT_CONFIG1 from the local database inside the shared lock-retry loop, then
    ''' restores the main connection string.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        Try
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            ' These flags are global, so they are reset here before the loop starts.
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' When CheckDBConnection fails, the synthetic exception goes through the same
                    ' DBException check as any real error.
                    If CheckDBConnection(True) = True Then
                        ' The inner Finally closes the connection after every attempt, so each
                        ' retry opens it again.
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_PRINT_CONFIG1.Clear() : DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        Dim EX As New System.Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw EX
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors are retried. Failures 1 to 5 log "Retry 1 of 5" through "Retry 5
                    ' of 5". The sixth failure asks the user: Yes resets the count to zero and
                    ' retries, and No ends the loop with DBLockedFail set.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is False, then sets it True again so the
                            ' next retry waits as well.
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Any other error stops the loop and is rethrown to the outer Catch, which
                        ' shows it to the user rather than passing it to the caller.
                        AppendSB(Me.Name.ToString() & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            Loop
            ' Restores the resting state of the shared flags for the next data method.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        Finally
            ' The main connection string is restored on both success and error, so later fills go
            ' to the configured database.
            OleDbConnection1.ConnectionString = TempSQLConnection
        End Try
        If DBLockedProceed = True Then
        Else 'Error encountered

        End If
    End Sub

    ''' <summary>
    ''' Writes pending edits in DS_tbl_PRINT_CONFIG1 to the local database with the same retry
    ''' protocol and connection swap as the load.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()
        Try
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False

            Do While DBLocked = True
                Try
                    ' EndCurrentEdit commits any pending edit in the bound row, such as the row
                    ' added by btnPrint, so GetChanges can see it.
                    Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()
                    Dim DS_TEMP As New DS_tbl_PRINT_CONFIG : DS_TEMP = DS_tbl_PRINT_CONFIG1.GetChanges()
                    ' GetChanges returns Nothing when nothing changed; the database is then not
                    ' touched and the loop ends at once.
                    If Not DS_TEMP Is Nothing Then
                        Try
                            ' After Update, the changed rows are merged back and accepted so they
                            ' are marked unchanged and are not sent again on the next save.
                            OleDbConnection1.Open() : DA_tbl_PRINT_CONFIG.Update(DS_TEMP) : DS_tbl_PRINT_CONFIG1.Merge(DS_TEMP) : DS_tbl_PRINT_CONFIG1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Same lock classification, prompt after six failures, and rethrow of other
                    ' errors as in Load_tbl_PRINT_CONFIG.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString() & ": Save Print Config (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the resting state of the shared flags for the next data method.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            ' Save errors are shown to the user and not rethrown, so btnPrint goes straight on to
            ' reload the config.
            AppendSB(Me.Name.ToString() & ": Save Print Config (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        Finally
            OleDbConnection1.ConnectionString = TempSQLConnection
        End Try
    End Sub

    ''' <summary>
    ''' Clearing first keeps rows from an earlier query out of the result. The versions table is
    ''' loaded into the same dataset the reports are bound to.
    ''' </summary>
    Friend Sub FillDS()
        Try
            DS_IMP_Print_Data1.Clear()
            OleDbDataAdapter1.Fill(DS_IMP_Print_Data1)
            DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' WhereClause is inserted between the table name and ORDER BY, so a non-empty value must begin
    ''' with a space and WHERE. This load uses the main connection, not the local one.
    ''' </summary>
    Private Sub Load_tbl_AGENCY(ByVal WhereClause As String)
        Try
            DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
            Do While DBLocked = True
                Try
                    ' The command text is rebuilt on every attempt, so retries run the same query.
                    OleDbSelectCommand4.CommandText = "SELECT AGENCY_ADDRESS, AGENCY_CITY, AGENCY_CODE, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, INACTIVE FROM tbl_AGENCY" & WhereClause & " ORDER BY AGENCY_NAME ASC"
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_AGENCY1.Clear() : DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Same retry protocol: six failures lead to the prompt, and other errors stop
                    ' the loop and are rethrown to the outer Catch.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString() & ": Load Agency")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the resting state of the shared flags for the next data method.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": Load Agency")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else 'Error encountered

        End If
    End Sub

    ''' <summary>
    ''' Stops both timers so a closed form no longer reacts to TimerFlag2 or CloseSubForms.
    ''' </summary>
    Private Sub IMPPrintRTTOML_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        TimerFlag1 = False : Timer1.Stop() : Timer2.Stop() : SubFormLoading = True
    End Sub

    ''' <summary>
    ''' Shows the hidden form again once the viewer has set TimerFlag2 back to False.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TimerFlag2 = False Then Me.Show() : Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Closes this form whenever CloseSubForms is set.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If CloseSubForms = True Then Me.Close()
    End Sub

End Class
