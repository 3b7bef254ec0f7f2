' Prints a date-range tow log to the configured printer through Crystal Reports, as either the
' standard transport log or the impound log. On load the form reads the local print configuration
' and the company info into bound datasets. On print it takes the printer and tray from the first
' config row, seeding a default row if the table is empty. It then builds a SQL date-range query,
' fills the matching dataset and prints one landscape copy. XProcessCount, WorkingBit and the
' splash XProcess form a busy count: each entry adds one and each exit subtracts one, only a count
' of 1 starts the splash, and only a count of 0 clears WorkingBit. Config load and save switch
' OleDbConnection1 to a local MDE connection, retry while the database is locked, and restore the
' main connection string in Finally.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms


Public Partial Class TRNPrintTransportLog

    ''' <summary>
    ''' Raises SubFormLoading and the busy count, then starts the splash only when this is the sole
    ''' active process. The count is forced to 1 there in case it had drifted below zero.
    ''' </summary>
    Private Sub TRNPrintTransportLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SubFormLoading = True
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XProcess As ClassXProcessing = New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        ' Must run before Load_tbl_PRINT_CONFIG, which swaps this connection to the local database
        ' and rebuilds it from the same globals when it finishes.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        Load_tbl_PRINT_CONFIG()

        ' Company info is filled into a temporary dataset and merged afterwards, so the bound
        ' dataset is not cleared when the fill fails.
        Dim myDSTemp As DS_Company_Info = New DS_Company_Info
        Try
            DA_tbl_COMPANY_INFO.Fill(myDSTemp)

        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": Load (1)")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ' A failed company fill releases the busy count and rethrows, so the form load fails.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
            End If
            Throw myException
        End Try

        Try
            DS_tbl_COMPANY_INFO1.Clear()
            DS_tbl_COMPANY_INFO1.Merge(myDSTemp)
            BindLists(Me)

        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            Throw myException
        End Try

        ' The print button is disabled only when security is active and the print right is
        ' missing. With security off it always stays enabled.
        If Security_Activate Then
            If Not Security_Print Then
                btnPrint.Enabled = False
            End If
        End If

        SubFormLoading = False
        LogGSB()


        ' Matches the increment made on entry. The count is clamped at zero, so an extra decrement
        ' cannot leave it negative and block the next splash start.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Maps a stored tray number to a Crystal PaperSource, writing it into oRPT by reference and
    ''' also returning it. For example, 7 gives Auto and 1 gives Upper. Any other number is matched
    ''' against the Kind of each paper source of a new PrintDocument's printer, and a match is cast
    ''' from RawKind. When nothing matches, oRPT keeps the value it came in with.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As PaperSource, ByVal TrayValue As Integer) As PaperSource
        Select Case TrayValue
            Case 7
                oRPT = PaperSource.Auto
            Case 14
                oRPT = PaperSource.Cassette
            Case 5
                oRPT = PaperSource.Envelope
            Case 6
                oRPT = PaperSource.EnvManual
            Case 11
                oRPT = PaperSource.LargeCapacity
            Case 10
                oRPT = PaperSource.LargeFormat
            Case 2
                oRPT = PaperSource.Lower
            Case 4
                oRPT = PaperSource.Manual
            Case 3
                oRPT = PaperSource.Middle
            Case 9
                oRPT = PaperSource.SmallFormat
            Case 8
                oRPT = PaperSource.Tractor
            Case 1
                oRPT = PaperSource.Upper
            Case Else
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                Dim myPrintDoc As New System.Drawing.Printing.PrintDocument
                Dim myCounter As Integer = 0
                Dim mySources As Integer = myPrintDoc.PrinterSettings.PaperSources.Count
                Dim myMatchFound As Boolean = False
                If myPrintDoc.PrinterSettings.PaperSources.Count > 0 Then
                    Do While myCounter < mySources
                        AppendSB("Tray " & myCounter.ToString & " of " & mySources.ToString)
                        Dim myTray As System.Drawing.Printing.PaperSource = myPrintDoc.PrinterSettings.PaperSources.Item(myCounter)
                        ' On a match, myCounter is set to the source count so the loop ends after
                        ' the increment. For example, with 3 sources and a match at index 1, the
                        ' counter goes to 3, then 4, and the loop stops.
                        If TrayValue = myTray.Kind Then
                            oRPT = CType(myTray.RawKind, CrystalDecisions.Shared.PaperSource)
                            myMatchFound = True
                            AppendSB(myTray.Kind & " = True (" & myTray.SourceName & ")")
                            myCounter = mySources
                        Else
                            AppendSB(CInt(myTray.Kind))
                        End If
                        myCounter += 1
                    Loop
                End If
                ' Logged whether or not a tray matched, so the log shows the value that stays in
                ' oRPT.
                AppendSB("PSID " & TrayValue & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")
        End Select
        Return oRPT
    End Function

    ''' <summary>
    ''' Resolves printer and tray from the config, checks that a printer is installed, builds
    ''' zero-padded date parts, fills the chosen dataset and prints one landscape copy on the
    ''' default printer and tray.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        '' Output Constraints
        Dim DefaultPrinter As String = ""
        Dim oPaperSourceDefault As PaperSource

        Dim EnvPrinter As String = ""
        Dim oPaperSourceEnv As PaperSource

        Dim LabelPrinter As String = ""
        Dim oPaperSourceLabel As PaperSource

        Try
            ' An empty config table gets a row with "." for each printer and "7" for each tray,
            ' which is then saved locally and reloaded so the next check finds it.
            If Not Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' "." is the stored placeholder for no chosen printer and becomes an empty printer
                ' name.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then DefaultPrinter = "" Else DefaultPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString

                ' A tray of "." becomes Auto. Any other value is converted to an integer and
                ' passed to SetTray, so the seeded "7" also gives Auto.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then oPaperSourceDefault = PaperSource.Auto Else SetTray(oPaperSourceDefault, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY)

                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then EnvPrinter = "" Else EnvPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString

                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then oPaperSourceEnv = PaperSource.Auto Else SetTray(oPaperSourceEnv, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY)

                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then LabelPrinter = "" Else LabelPrinter = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString

                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then oPaperSourceLabel = PaperSource.Auto Else SetTray(oPaperSourceLabel, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY)
            Else
                ' Reached only if the table is still empty after seeding. Every printer is then
                ' empty and every tray is set through code 7, which maps to Auto.
                DefaultPrinter = ""
                SetTray(oPaperSourceDefault, 7)
                EnvPrinter = ""
                SetTray(oPaperSourceEnv, 7)
                LabelPrinter = ""
                SetTray(oPaperSourceLabel, 7)
            End If
        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": VEH Print (0)")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
        End Try

        '' End Output Constraints
        Dim myPrintDoc As New System.Drawing.Printing.PrintDocument
        ' A count of zero skips printing and goes to the no-printer message below.
        Dim myPrinterCount As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count


        If myPrinterCount > 0 Then

            ' The busy count is raised here; the Finally of the print Try releases it on success
            ' and on failure.
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcess As ClassXProcessing = New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            ' DatePart returns an Integer that is stored as a String. The "< 10" tests convert it
            ' back to a number.
            Dim iStartDay As String = DatePart(DateInterval.Day, dtpStart.Value)
            Dim iStartMonth As String = DatePart(DateInterval.Month, dtpStart.Value)
            Dim iStartYear As String = DatePart(DateInterval.Year, dtpStart.Value)

            Dim iEndDay As String = DatePart(DateInterval.Day, dtpEnd.Value)
            Dim iEndMonth As String = DatePart(DateInterval.Month, dtpEnd.Value)
            Dim iEndYear As String = DatePart(DateInterval.Year, dtpEnd.Value)

            Dim iCompany As String = lblCompanyNameData.Text

            ' Pads one-digit days and months, for example day 5 becomes "05" while 12 stays "12".
            ' Years are not padded.
            If iStartDay < 10 Then iStartDay = "0" + iStartDay
            If iStartMonth < 10 Then iStartMonth = "0" + iStartMonth
            If iEndDay < 10 Then iEndDay = "0" + iEndDay
            If iEndMonth < 10 Then iEndMonth = "0" + iEndMonth

            ' The impound log reads qry_IMPOUND_PRINT_DATA and tbl_VERSIONS through
            ' DS_IMP_Print_Data1. The standard log reads qry_TRANSPORT_PRINT_DATA through
            ' DS_TRN_Print_Data1.
            ' A failed print is shown and ends the click; the busy count is released either way.
            Try
                ' For the impound log, a checked lien box adds " AND COLLECTIONS > 0" to the
                ' query, so only rows with collections are printed.
                If radImpound.Checked Then
                    Dim mySelection As String
                    If chkLienReport.Checked Then
                        mySelection = " AND COLLECTIONS > 0"
                    Else
                        mySelection = ""
                    End If
                    SQLSelectClause = PrintCompanyDateRangeSQL(iStartDay, iStartMonth, iStartYear, iEndDay, iEndMonth, iEndYear, iCompany, mySelection, "")
                    OleDbDataAdapter1.SelectCommand.CommandText = SQLSelectClause
                    FillDSImp()

                    ' Using disposes the report document once printing returns.
                    Using oRPT As New CR_XI_IMP_LOG()
                        oRPT.SetDataSource(DS_IMP_Print_Data1)

                        oRPT.PrintOptions.PrinterName = DefaultPrinter

                        ' The tray is applied only when it is not Auto. The resolved PaperSource
                        ' is passed back into SetTray as an integer, so its enum value goes
                        ' through the same Select before being copied into
                        ' PrintOptions.PaperSource.
                        If oPaperSourceDefault <> PaperSource.Auto Then
                            With oRPT.PrintOptions
                                SetTray(.PaperSource, oPaperSourceDefault)
                            End With
                        End If

                        oRPT.PrintOptions.PaperOrientation = PaperOrientation.Landscape

                        ' One copy, collated, with start and end page 0, which Crystal treats as
                        ' all pages.
                        oRPT.PrintToPrinter(1, True, 0, 0)
                    End Using
                Else
                    ' The standard log filters only by date range and company, with no extra
                    ' selection.
                    SQLSelectClause = TRNPrintDateRange(iStartDay, iStartMonth, iStartYear, iEndDay, iEndMonth, iEndYear, iCompany)
                    DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = SQLSelectClause
                    FillDS()

                    Using oRPT As New CR_XI_TRANSPORT_LOG()
                        oRPT.SetDataSource(DS_TRN_Print_Data1)

                        oRPT.PrintOptions.PrinterName = DefaultPrinter

                        If oPaperSourceDefault <> PaperSource.Auto Then
                            With oRPT.PrintOptions
                                SetTray(.PaperSource, oPaperSourceDefault)
                            End With
                        End If

                        oRPT.PrintOptions.PaperOrientation = PaperOrientation.Landscape

                        oRPT.PrintToPrinter(1, True, 0, 0)
                    End Using
                End If
            Catch myException As Exception
                AppendSB(Me.Name.ToString & ": Print (1)")
                AppendSB("Message: " & myException.Message)
                AppendSB("Stack: " & myException.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & myException.Message & vbNewLine & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
                Exit Sub
            Finally
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    XProcess = Nothing
                    GC.Collect()
                End If
            End Try

            ' Reached only when the print finished without an exception.
            ProcessingPause = True
            SplashPause = True
            MsgBox("Print Tow Log Complete!", MsgBoxStyle.OkOnly, "Print Transport Log")
            SplashPause = False
            ProcessingPause = False
        Else
            ' The busy count was never raised on this branch, so nothing needs releasing before
            ' Exit Sub.
            DBLockedFail = True
            AppendSB(Me.Name.ToString & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Exit Sub
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes the current form
        Me.Close()

    End Sub

    ''' <summary>
    ''' The print config lives in the local MDE database, not the main one. The connection is
    ''' switched for the fill and restored in the outer Finally.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()

        Try
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Loops until a fill succeeds, the user declines to wait, or a non-lock error is
            ' rethrown.
            Do While DBLocked
                Try
                    ' A failed connection check is thrown as "Database is in use", so it goes
                    ' through the same catch and DBException test as a real lock.
                    If (CheckDBConnection(True)) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_PRINT_CONFIG1.Clear()
                        DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        Dim myCorruptException As Exception = New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw myCorruptException
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As Exception
                    If DBException(myException.Message.ToString) Then
                        ' After five retries the user is asked. No ends the loop with DBLockedFail
                        ' set. Yes resets the counter for another five tries.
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
                        ' Busy-waits until DBLockedPause turns False, then re-arms it for the next
                        ' retry.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that are not lock errors are logged, end the loop and are
                        ' rethrown to the outer catch, which shows them. The caller then
                        ' continues.
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw myException
                    End If
                Finally
                    ' The connection is closed after every attempt, so the next retry opens it
                    ' fresh.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Resets the lock flags to their idle state for the next database call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & myException.Message & vbNewLine & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally
            ' Rebuilds the main connection string from the globals rather than from
            ' TempSQLConnection.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
        If DBLockedProceed Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Saves the print config to the local database with the same lock-retry pattern as the load.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()

        Try
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' EndCurrentEdit commits pending edits from the bound controls, so GetChanges
                    ' sees them.
                    Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()
                    Dim DS_tbl_PRINT_CONFIG2 As DS_tbl_PRINT_CONFIG = New DS_tbl_PRINT_CONFIG
                    ' GetChanges returns Nothing when no row changed, in which case no update runs
                    ' and the loop simply ends.
                    DS_tbl_PRINT_CONFIG2 = DS_tbl_PRINT_CONFIG1.GetChanges
                    If Not DS_tbl_PRINT_CONFIG2 Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_PRINT_CONFIG.Update(DS_tbl_PRINT_CONFIG2)
                            ' Merging the updated rows back and then accepting changes marks them
                            ' unchanged, so the same rows are not sent again on the next save.
                            DS_tbl_PRINT_CONFIG1.Merge(DS_tbl_PRINT_CONFIG2)
                            DS_tbl_PRINT_CONFIG1.AcceptChanges()
                        Catch myException As Exception
                            Throw myException
                        Finally
                            OleDbConnection1.Close()
                        End Try

                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch myException As Exception
                    If DBException(myException.Message.ToString) Then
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
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save Print Config (1)")
                        AppendSB("Message: " & myException.Message)
                        AppendSB("Stack: " & myException.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw myException
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": Save Print Config (2)")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & myException.Message & vbNewLine & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally
            ' Restores the main connection whether the save succeeded or failed.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the transport dataset using the command text set just before the call. Errors are
    ''' shown but not rethrown, so the report can still print from a cleared, empty dataset.
    ''' </summary>
    Friend Sub FillDS()
        Try
            DS_TRN_Print_Data1.Clear()
            DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_TRN_Print_Data1)
        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": FillDS")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & myException.Message & vbNewLine & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Both adapters fill the same dataset: first the impound query rows, then the versions table,
    ''' which the impound report reads.
    ''' </summary>
    Friend Sub FillDSImp()
        Try
            DS_IMP_Print_Data1.Clear()
            OleDbDataAdapter1.Fill(DS_IMP_Print_Data1)
            DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data1)

        Catch myException As Exception
            AppendSB(Me.Name.ToString & ": FillDS")
            AppendSB("Message: " & myException.Message)
            AppendSB("Stack: " & myException.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & myException.Message & vbNewLine & myException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Sets SubFormLoading back to True when the form closes; the next load sets it again anyway.
    ''' </summary>
    Private Sub TRNPrintTransportLog_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        SubFormLoading = True

    End Sub
End Class
