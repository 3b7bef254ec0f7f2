Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' Dialog with one button per overdue band. Each button builds a date-bounded query for invoices
''' that still owe at least a cent, fills DS_306090_Over1 and prints one Crystal report. The printer
''' and tray come from row 0 of tbl_PRINT_CONFIG in the local database.
''' </summary>
Public Partial Class TRN3060Over
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form first appears. It raises the shared busy flags, points OleDbConnection1
    ''' at the main database, reads the print settings from the local database, applies the print
    ''' permission to the three report buttons and then releases the busy count. The print handlers
    ''' rely on DS_tbl_PRINT_CONFIG1 having been filled here, because they reload it only when it is
    ''' empty.
    ''' </summary>
    Private Sub TRN3060Over_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading and WorkingBit stay True until the end of this handler. The XProcessCount
        ' handling is the same as in the print handlers.
        SubFormLoading = True
        ' WorkingBit is shared state. It is set True at the start of each counted operation and
        ' set False only by whichever operation brings XProcessCount back to 0, so an operation
        ' still running elsewhere keeps it True.
        WorkingBit = True
        ' The count is raised before the test below, so a value of 1 after the increment means no
        ' other counted operation was running when the form loaded.
        XProcessCount = XProcessCount + 1
        ' A ClassXProcessing object is built on every load, but Start is reached only when this is
        ' the first counted operation. Otherwise this instance is never started.
        Dim nThreadA As New ClassXProcessing(10)
        ' The "<= 1" test also catches a count that had drifted to 0 or below before the
        ' increment, and the next line forces it back to exactly 1.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            ' Progress restarts at 1 of a maximum of 100 only for the first counted operation, so
            ' a load that overlaps a running print leaves that print's progress values alone.
            SplashProgressMax = 100
            SplashProgress = 1
            ' Start is called on the instance just built. The three print handlers follow the same
            ' build-then-start sequence.
            nThreadA.Start()
        End If

        ' Replaces the designer's connection string with one built from the global database
        ' settings before anything is read.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' Reads the print settings from the local database. The method swaps the connection string
        ' and, when done, restores the one set just above.
        Load_tbl_PRINT_CONFIG()

        ' With security active and printing not allowed, the three report buttons are disabled and
        ' Close stays enabled.
        If Security_Activate = True Then
            ' The inner test runs only under active security. With security off, the buttons keep
            ' whatever Enabled state they already have.
            If Security_Print = False Then
                ' The Click handlers contain no permission test of their own, so these three
                ' assignments are the only place in this form where print permission is enforced.
                btn3060Over.Enabled = False
                btn6090Over.Enabled = False
                btn90Over.Enabled = False
            End If
        End If

        ' SubFormLoading goes back to False only after the settings load and the button states are
        ' final, so the form counts as loading for the whole of that work.
        SubFormLoading = False
        ' LogGSB follows the AppendSB calls that Load_tbl_PRINT_CONFIG may have made, the same
        ' pairing the error paths in this form use after each group of AppendSB calls.
        LogGSB()
        ' Pairs with the increment at the top of this handler, which returns the count to its
        ' value from before the form loaded.
        XProcessCount = XProcessCount - 1
        ' 0 means no counted operation is left. The clamp below also repairs a count that has gone
        ' negative.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            ' WorkingBit falls back to False here only when this load was the last counted
            ' operation.
            WorkingBit = False
            ' nThreadA is a local, so this only drops this handler's reference to the object.
            nThreadA = Nothing
            ' Forces a full garbage collection once the last counted operation ends. The print
            ' handlers end the same way after disposing their report.
            System.GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Turns a stored tray number into a Crystal PaperSource, written into oRPT. The twelve cases
    ''' use the numbers of the System.Drawing.Printing.PaperSourceKind members of the same names.
    ''' Any other number is matched against the Kind of the printer's paper sources in the Case
    ''' Else. Callers ignore the return value and rely only on the ByRef argument.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As PaperSource, ByVal TrayValue As Integer) As PaperSource
        ' TrayValue is the tray number stored as text in tbl_PRINT_CONFIG, which the print
        ' handlers convert with CInt before calling. Example: a stored "2" arrives as 2 and sets
        ' Lower.
        Select Case TrayValue
            ' 7 is also the tray written into placeholder rows, so a fresh configuration lands
            ' here and yields Auto. The print handlers treat Auto as "leave the report's tray as
            ' it is".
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
                oRPT = PaperSource.TractorFeed
            Case 1
                oRPT = PaperSource.Upper
            ' Reached for any number not listed above, for example 12, 13, anything above 14,
            ' zero, or a negative number.
            Case Else
                'Check Every Paper Source for Matching Kind
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                ' A new PrintDocument reports the paper sources of the default printer, not of the
                ' printer named in tbl_PRINT_CONFIG. The first source whose Kind equals TrayValue
                ' is taken. If none matches, or the printer lists no sources, oRPT keeps the value
                ' it was passed with.
                Dim SettingsPD As New Printing.PrintDocument
                ' Holds each source in turn. This is System.Drawing.Printing.PaperSource, a
                ' different type from the Crystal enum written to oRPT.
                Dim PaperSources As Printing.PaperSource
                Dim PSIDX As Integer = 0
                ' The count is read once. PSMax serves both as the loop limit and as the value
                ' used to stop the loop early.
                Dim PSMax As Integer = SettingsPD.PrinterSettings.PaperSources.Count
                Dim FoundIt As Boolean = False
                ' With zero sources the loop is skipped and only the two closing log lines run.
                If SettingsPD.PrinterSettings.PaperSources.Count > 0 Then
                    ' Example: with three sources and a match at index 1, PSIDX is set to 3 at the
                    ' match and becomes 4 after the increment. The test 4 < 3 fails, so index 2 is
                    ' never examined.
                    Do While (PSIDX < PSMax)
                        AppendSB("Tray " & PSIDX.ToString & " of " & PSMax.ToString)
                        ' Sources are visited in the order the printer settings list them, so when
                        ' two sources share a Kind the one with the lower index is chosen.
                        PaperSources = SettingsPD.PrinterSettings.PaperSources(PSIDX)
                        ' TrayValue is compared with Kind, but RawKind is what gets stored. The
                        ' Crystal value written can therefore differ from TrayValue when the
                        ' printer reports its own raw number for that kind.
                        If TrayValue = PaperSources.Kind Then
                            ' The raw number is cast directly into the Crystal enum. The print
                            ' handlers pass that value on to the report's
                            ' PrintOptions.PaperSource.
                            oRPT = CType(PaperSources.RawKind, CrystalDecisions.Shared.PaperSource)
                            FoundIt = True
                            ' Logs the matched kind together with the source's display name, so
                            ' the log shows which physical tray was picked.
                            AppendSB(PaperSources.Kind & " = True (" & PaperSources.SourceName & ")")
                            ' Setting the index to PSMax, plus the increment below, ends the loop
                            ' after the first match.
                            PSIDX = PSMax
                        Else
                            ' Non-matching kinds are logged too, so the log lists every source
                            ' examined up to the match.
                            AppendSB(PaperSources.Kind)
                        End If
                        ' Also runs after a match. Together with the assignment to PSMax, it
                        ' pushes the index past the limit.
                        PSIDX = PSIDX + 1
                    Loop
                End If
                ' Logs oRPT after the search. It holds either the matched value or, when nothing
                ' matched, the value it was passed with.
                AppendSB("PSID " & TrayValue & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")
        End Select
        ' Returns oRPT after the Select, so the function result is always the ByRef argument's
        ' final value.
        Return oRPT
    End Function

    ''' <summary>
    ''' Prints the report for tows started 29 to 59 days ago that still owe money. Order matters:
    ''' the print settings are read first, then the printer count gates everything else. After that
    ''' the busy count is raised, the query text is chosen by database type, the dataset is refilled
    ''' and CR_XI_3060 is printed, and the busy count is released in the Finally after printing. The
    ''' other two report handlers follow the same sequence with different date bounds and report
    ''' classes.
    ''' </summary>
    Private Sub btn3060Over_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3060Over.Click
        ' Starting from an empty string means the report goes to an empty printer name if reading
        ' the settings throws before sPrint is assigned.
        Dim sPrint As String = ""
        Dim sPrintEnv As String = ""
        Dim sPrintLbl As String = ""
        ' PaperSource here is the Crystal enum from the imported CrystalDecisions.Shared
        ' namespace, the same type that SetTray writes and that PrintOptions.PaperSource holds.
        Dim xPaperSource As PaperSource
        Dim xPaperSource2 As PaperSource
        Dim xPaperSource3 As PaperSource
        Dim pdPrint As New Printing.PrintDocument
        ' Counted once, before the settings are read. A printer added or removed while the handler
        ' runs does not change the decision made below.
        Dim iPrinters As Integer = Printing.PrinterSettings.InstalledPrinters.Count
        'configure print settings
        Try
            ' Only row 0 of tbl_PRINT_CONFIG is ever read. When the table is empty, a row of
            ' placeholders is written first. In that row "." means no printer, and "7" is the tray
            ' number that SetTray maps to PaperSource.Auto.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count <= 0 Then
                'add place holders
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                ' The insert command leaves PRINT_ID to the database, so the table is read back to
                ' give the new row its key. The update and delete commands find rows by the
                ' PRINT_ID they were loaded with, so a row needs that key before it can be saved
                ' again.
                Save_tbl_PRINT_CONFIG()
                ' Must run after the save. Reading back replaces the keyless placeholder row in
                ' the dataset with the stored row that carries its PRINT_ID.
                Load_tbl_PRINT_CONFIG()
            End If
            ' The table can still be empty here if the save or reload failed, for example when the
            ' user stopped waiting on a locked database. The Else branch then uses an empty
            ' printer name and Auto for every tray.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' The column's text form is compared with "." exactly. Any other text is used as
                ' the printer name as it stands.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    sPrint = ""
                Else
                    sPrint = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                ' A tray of "." still goes through SetTray, passing the Auto member's number, so
                ' both branches write xPaperSource through the same ByRef path.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    SetTray(xPaperSource, PaperSource.Auto)
                Else
                    ' CInt throws on a tray value that is not a number. The Catch below then logs
                    ' the error, and printing goes on with what had been assigned by that point.
                    ' sPrint keeps its last value, and a tray not yet assigned keeps the enum's
                    ' default value.
                    SetTray(xPaperSource, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString))
                End If
                ' The envelope and label printer names and trays are read with the same "." rule
                ' as the default pair, each into its own variable.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    sPrintEnv = ""
                Else
                    sPrintEnv = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    SetTray(xPaperSource2, PaperSource.Auto)
                Else
                    SetTray(xPaperSource2, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    sPrintLbl = ""
                Else
                    sPrintLbl = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    SetTray(xPaperSource3, PaperSource.Auto)
                Else
                    SetTray(xPaperSource3, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString))
                End If
            Else
                ' With no settings row to read, all three printer names are empty and all three
                ' trays are set through SetTray from the Auto member.
                sPrint = ""
                SetTray(xPaperSource, PaperSource.Auto)
                sPrintEnv = ""
                SetTray(xPaperSource2, PaperSource.Auto)
                sPrintLbl = ""
                SetTray(xPaperSource3, PaperSource.Auto)
            End If
        Catch ex As Exception
            ' Errors while reading the settings are only logged. No message is shown, and the
            ' print step below still runs.
            AppendSB(Me.Name.ToString & ": VEH Print (0)")
            ' The exception text and stack trace go only to the log. Nothing from this step is
            ' shown to the user.
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        ' Only the number of installed printers is tested here. With none, nothing is queried or
        ' printed, and the user is told.
        If iPrinters > 0 Then
            ' XProcessCount counts the busy operations running at the same time. Only the
            ' operation that raises it to 1 resets SplashProgressMax and SplashProgress and starts
            ' nThreadA. Only the one that brings it back to 0 clears WorkingBit. The clamps keep
            ' the count at 1 or 0 if it has drifted.
            WorkingBit = True
            ' Raised only after the printer test passes, so the no-printer branch never touches
            ' the count and has nothing to release.
            XProcessCount = XProcessCount + 1
            ' Built on every print, but started only when this print is the first counted
            ' operation.
            Dim nThreadA As New ClassXProcessing(10)
            ' Same clamp as in the load handler: a count that had drifted below 1 is set back to
            ' 1.
            If XProcessCount <= 1 Then
                XProcessCount = 1
                ' Only the first counted operation resets the progress values, so a print that
                ' starts while another operation runs leaves that operation's progress as it is.
                SplashProgressMax = 100
                SplashProgress = 1
                nThreadA.Start()
            End If
            'Print Code Here
            Dim ssYear30 As String = DatePart(DateInterval.Year, DateAdd(DateInterval.Day, -59, Now))
            ' The 30-60 report takes tows started from 59 days ago through 29 days ago, both days
            ' included. DateAdd keeps the time of day, but only the year, month and day of each
            ' shifted date are used. Example: if 59 days back falls on month 3, day 7 of year Y,
            ' the lower key is Y followed by "0307".
            Dim ssMonth30 As String = DatePart(DateInterval.Month, DateAdd(DateInterval.Day, -59, Now))
            ' The month and day come from the shifted date, not from today, and so does the year.
            ' Example: if today is month 1, day 10 of year Y, 29 days back is month 12, day 12 of
            ' year Y-1, and the upper key is Y-1 followed by 1212.
            Dim ssDay30 As String = DatePart(DateInterval.Day, DateAdd(DateInterval.Day, -59, Now))
            Dim ssYear60 As String = DatePart(DateInterval.Year, DateAdd(DateInterval.Day, -29, Now))
            Dim ssMonth60 As String = DatePart(DateInterval.Month, DateAdd(DateInterval.Day, -29, Now))
            ' Example: if today is month 4, day 30, the lower date is month 3, day 2 and the upper
            ' date is month 4, day 1. The keys are then Y0302 and Y0401, and a tow started on
            ' month 3, day 15 falls between them.
            Dim ssDay60 As String = DatePart(DateInterval.Day, DateAdd(DateInterval.Day, -29, Now))
            ' These four hold the zero-padded text. The ss variables keep the unpadded DatePart
            ' results that they are built from.
            Dim sMonth30 As String
            Dim sDay30 As String
            Dim sMonth60 As String
            Dim sDay60 As String
            ' The date parts are held as String, and the comparison with 10 converts them to
            ' numbers. A month of "3" becomes "03", while "11" is left alone. This padding is what
            ' keeps the key at eight characters so it lines up with the database side.
            If ssMonth30 < 10 Then
                ' Only single-digit months get the leading zero, so every month ends up exactly
                ' two characters long.
                sMonth30 = "0" & ssMonth30
            Else
                sMonth30 = ssMonth30
            End If
            ' Days 1 to 9 get the leading zero, so day 7 becomes "07" while day 17 stays "17".
            If ssDay30 < 10 Then
                sDay30 = "0" & ssDay30
            Else
                sDay30 = ssDay30
            End If
            ' The upper key is padded the same way. Without padding, month 9 day 1 would give Y
            ' followed by 91, which sorts after Y followed by 1001 for month 10 day 1, although it
            ' is the earlier date.
            If ssMonth60 < 10 Then
                sMonth60 = "0" & ssMonth60
            Else
                sMonth60 = ssMonth60
            End If
            ' The last of the four pads. After it, both keys are year, two-digit month and
            ' two-digit day in that order.
            If ssDay60 < 10 Then
                sDay60 = "0" & ssDay60
            Else
                sDay60 = ssDay60
            End If

            ' Only "MDE" and "SQL" have their own branches. Every other SQL_DatabaseType value
            ' gets the Access text from Case Else.
            Select Case SQL_DatabaseType
                Case "MDE" 'MS Access
                    ' Access has no style-112 convert, so FORMAT builds an eight-character
                    ' yyyymmdd text from TOW_START. The '000#' format pads the year to four digits
                    ' and '0#' pads month and day to two. Comparing these keys as text only sorts
                    ' by date because both sides are fixed width with the year first. BETWEEN
                    ' includes both ends and needs the earlier key first, so the 59-day key comes
                    ' before the 29-day key.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " & _
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " & _
                     "FROM " & _
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" & _
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " & _
                     "WHERE" & _
                     " ((FORMAT(YEAR(qry_TRANSPORT_PRINT_DATA.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#')) BETWEEN '" & ssYear30 & sMonth30 & sDay30 & "' AND '" & ssYear60 & sMonth60 & sDay60 & "') " & _
                     "AND (((COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
                ' In every branch a row is kept only when COMBINED_CHARGES minus the sum of
                ' PAYMENTS_TOTAL and COLLECTIONS exceeds 0.0099999. Example: charges of 150.00
                ' with payments of 100.00 and collections of 49.99 leave 0.01, and the row is
                ' kept. With collections of 50.00 the balance is 0, and the row is dropped. If any
                ' of the three values is NULL the result is NULL and the row is dropped. The
                ' joined SUM_ columns play no part in this test.
                Case "SQL" 'SQL Server
                    ' CONVERT with style 112 turns TOW_START into the same yyyymmdd text that the
                    ' Access branch builds with FORMAT. That is why one pair of keys, built once
                    ' above, serves both database types.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " &
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " &
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " &
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " &
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " &
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " &
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " &
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " &
                     "qry_TRANSPORT_PRINT_DATA.BASE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.BASE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " &
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " &
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " &
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " &
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " &
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " &
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " &
                     "FROM " &
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" &
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " &
                     "WHERE" &
                     " ((CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & ssYear30 & sMonth30 & sDay30 & "' AND '" & ssYear60 & sMonth60 & sDay60 & "') " &
                     "AND (((COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
                ' All three branches fill the same DS_306090_Over1 and feed the same report, so a
                ' column added or renamed in one branch has to be changed in the other two. The
                ' SQL Server text names BASE_RATE and TAX_RATE without the bracketed table
                ' prefixes that the Access texts use.
                Case Else 'MS Access
                    ' Any SQL_DatabaseType other than "MDE" or "SQL" gets the Access syntax. This
                    ' text has to stay identical to the "MDE" case.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " & _
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " & _
                     "FROM " & _
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" & _
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " & _
                     "WHERE" & _
                     " ((FORMAT(YEAR(qry_TRANSPORT_PRINT_DATA.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#')) BETWEEN '" & ssYear30 & sMonth30 & sDay30 & "' AND '" & ssYear60 & sMonth60 & sDay60 & "') " & _
                     "AND (((COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
            End Select

            ' Fill adds to the rows the dataset already holds, so the dataset is emptied first.
            ' Otherwise a second print from this dialog would carry rows from the previous report.
            DS_306090_Over1.Clear()
            ' The fill has its own Try, so a query error is shown to the user and the print step
            ' after it still runs. The dataset then holds only whatever rows the fill added before
            ' failing, if any.
            Try
                ' Opened explicitly here. The Finally of this Try is where this handler closes it.
                OleDbConnection1.Open()
                ' The adapter's table mapping renames the result set "Table" to
                ' qry_TRANSPORT_PRINT_DATA, so that is the table in DS_306090_Over1 that receives
                ' the rows.
                OleDbDataAdapter1.Fill(DS_306090_Over1)
            Catch ex As Exception
                ' The "3060Over" tag in the log identifies which of the three report handlers
                ' failed to fill.
                AppendSB(Me.Name.ToString & ": 3060Over")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' ProcessingPause and SplashPause are True only while the modal message is open.
                ' After the message, execution goes on to the print step.
                ProcessingPause = True
                SplashPause = True
                ' The message shows the user the exception text and its full stack trace, the same
                ' details just written to the log.
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                ' The two pause flags are cleared in reverse order of being set, as soon as the
                ' message closes.
                SplashPause = False
                ProcessingPause = False
            Finally
                ' The connection was opened explicitly above, so it is closed here whether or not
                ' the fill succeeded.
                OleDbConnection1.Close()
            End Try

            'print reports
            Dim CrReport As New CR_XI_3060
            ' This Try has a Finally but no Catch. An exception from binding or printing runs the
            ' cleanup below and then still leaves the handler.
            Try
                ' The report is bound to the whole dataset as it stands after the fill, including
                ' an empty result when no tow matched.
                CrReport.SetDataSource(DS_306090_Over1)
                ' The report gets an empty printer name when no printer is configured or the stored
                ' name is ".".
                CrReport.PrintOptions.PrinterName = sPrint

                ' Example: a stored tray of "14" gives Cassette, which differs from Auto, so the
                ' report's tray is changed. The placeholder "7" gives Auto, and the report's tray
                ' stays as it is.
                If xPaperSource <> PaperSource.Auto Then
                    ' PrintOptions.PaperSource is a property, so VB passes it ByRef by copying it in
                    ' and writing the result back when SetTray returns. That write-back is what
                    ' changes the report's tray. For Auto the call is skipped and the report keeps its
                    ' own tray setting.
                    SetTray(CrReport.PrintOptions.PaperSource, xPaperSource)
                End If

                ' Prints one copy, collated. Start and end page 0 mean every page.
                CrReport.PrintToPrinter(1, True, 0, 0)
            Finally
                ' Dispose runs whether or not SetDataSource or PrintToPrinter threw.
                CrReport.Dispose()

                ' Pairs with the increment above. Reaching 0 means no other counted operation is still
                ' running.
                XProcessCount = XProcessCount - 1
                ' The decrement sits in the same Finally as Dispose, so the busy count is released
                ' whether the print succeeded or failed.
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    ' The local reference is cleared only in the last-operation case.
                    nThreadA = Nothing
                    ' A full collection follows the disposed report, the same ending as the load
                    ' handler.
                    System.GC.Collect()
                End If
            End Try
        Else
            ' DBLockedFail is the shared flag that the load and save routines set when they give
            ' up. Here it is set although no database call failed.
            DBLockedFail = True
            ' The missing printer is logged before the message is shown, in the same order as the
            ' error paths above.
            AppendSB(Me.Name.ToString & ": No Printer Detected")
            LogGSB()
            ' ProcessingPause and SplashPause bracket the modal message, as in the fill error
            ' path.
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

    End Sub

    ''' <summary>
    ''' Prints the report for tows started 60 to 89 days ago that still owe money, using CR_XI_6090.
    ''' The steps and their order are those of the 30-60 handler; only the two date bounds, the log
    ''' tag and the report class differ. A change to the shared steps therefore has to be made in
    ''' all three handlers.
    ''' </summary>
    Private Sub btn6090Over_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6090Over.Click
        Dim sPrint As String = ""
        Dim sPrintEnv As String = ""
        Dim sPrintLbl As String = ""
        Dim xPaperSource As PaperSource
        Dim xPaperSource2 As PaperSource
        Dim xPaperSource3 As PaperSource
        Dim pdPrint As New Printing.PrintDocument
        ' Counted before the settings step, so the printer decision does not depend on how that
        ' step ended.
        Dim iPrinters As Integer = Printing.PrinterSettings.InstalledPrinters.Count
        'configure print settings
        Try
            ' Same placeholder rule as the 30-60 report: an empty table gets a "." / "7" row,
            ' which is saved and then read back for its PRINT_ID.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count <= 0 Then
                'add place holders
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                ' The reload gives the inserted row the PRINT_ID that the database assigned.
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If
            ' When both the save and the reload succeed, this test passes with the row that was
            ' just stored.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    sPrint = ""
                Else
                    sPrint = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    SetTray(xPaperSource, PaperSource.Auto)
                Else
                    ' CInt turns stored text such as "14" into 14, which SetTray maps to Cassette.
                    ' Text that is not a number throws and skips every setting read after it.
                    SetTray(xPaperSource, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    sPrintEnv = ""
                Else
                    sPrintEnv = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    SetTray(xPaperSource2, PaperSource.Auto)
                Else
                    SetTray(xPaperSource2, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    sPrintLbl = ""
                Else
                    sPrintLbl = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    SetTray(xPaperSource3, PaperSource.Auto)
                Else
                    SetTray(xPaperSource3, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString))
                End If
            Else
                ' Same defaults as the 30-60 handler when no settings row is available.
                sPrint = ""
                SetTray(xPaperSource, PaperSource.Auto)
                sPrintEnv = ""
                SetTray(xPaperSource2, PaperSource.Auto)
                sPrintLbl = ""
                SetTray(xPaperSource3, PaperSource.Auto)
            End If
        Catch ex As Exception
            ' Errors while reading the settings are only logged, and printing still proceeds.
            AppendSB(Me.Name.ToString & ": VEH Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        ' Nothing after the settings step runs unless at least one printer is installed.
        If iPrinters > 0 Then
            ' Same busy-count rule as the 30-60 report: only the first counted operation starts
            ' nThreadA.
            WorkingBit = True
            ' Raised only once the printer test has passed. The Finally around the print releases
            ' it.
            XProcessCount = XProcessCount + 1
            Dim nThreadA As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                nThreadA.Start()
            End If
            'Print Code Here
            Dim ssYear90 As String = DatePart(DateInterval.Year, DateAdd(DateInterval.Day, -89, Now))
            ' The 60-90 report takes tows started from 89 days ago through 60 days ago, both days
            ' included. Padding and key format are the same as in the 30-60 report.
            Dim ssMonth90 As String = DatePart(DateInterval.Month, DateAdd(DateInterval.Day, -89, Now))
            ' Example: if today is month 12, day 31, 89 days back is month 10, day 3 and 60 days
            ' back is month 11, day 1, giving keys Y1003 and Y1101. 59 days back, month 11, day 2,
            ' already belongs to the 30-60 report, so the two bands meet without overlap.
            Dim ssDay90 As String = DatePart(DateInterval.Day, DateAdd(DateInterval.Day, -89, Now))
            ' As in the 30-60 handler, the year is taken from the shifted date, so a bound that
            ' reaches into the previous year gets that year's number.
            Dim ssYear60 As String = DatePart(DateInterval.Year, DateAdd(DateInterval.Day, -60, Now))
            Dim ssMonth60 As String = DatePart(DateInterval.Month, DateAdd(DateInterval.Day, -60, Now))
            Dim ssDay60 As String = DatePart(DateInterval.Day, DateAdd(DateInterval.Day, -60, Now))
            Dim sMonth90 As String
            Dim sDay90 As String
            Dim sMonth60 As String
            Dim sDay60 As String
            ' Months 10, 11 and 12 pass through unchanged, and months 1 to 9 gain a leading zero.
            If ssMonth90 < 10 Then
                sMonth90 = "0" & ssMonth90
            Else
                sMonth90 = ssMonth90
            End If
            If ssDay90 < 10 Then
                sDay90 = "0" & ssDay90
            Else
                sDay90 = ssDay90
            End If
            If ssMonth60 < 10 Then
                sMonth60 = "0" & ssMonth60
            Else
                sMonth60 = ssMonth60
            End If
            If ssDay60 < 10 Then
                sDay60 = "0" & ssDay60
            Else
                sDay60 = ssDay60
            End If

            ' The lower key here is 89 days back and the upper key 60 days back. Both keys are
            ' built once and used by whichever branch runs.
            Select Case SQL_DatabaseType
                Case "MDE" 'MS Access
                    ' BETWEEN needs the earlier key first, so the 89-day key comes before the
                    ' 60-day key. The balance condition is the same as in the other reports.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " & _
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " & _
                     "FROM " & _
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" & _
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " & _
                     "WHERE" & _
                     " ((FORMAT(YEAR(qry_TRANSPORT_PRINT_DATA.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#')) BETWEEN '" & ssYear90 & sMonth90 & sDay90 & "' AND '" & ssYear60 & sMonth60 & sDay60 & "') " & _
                     "AND (((COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
                ' Same yyyymmdd key through CONVERT style 112 as in the 30-60 report, with the
                ' 60-90 bounds.
                Case "SQL" 'SQL Server
                    ' Style 112 writes a datetime on month 3, day 7 of year Y, at any hour, as
                    ' Y0307, so the time of day plays no part in the comparison.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " &
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " &
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " &
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " &
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " &
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " &
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " &
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " &
                     "qry_TRANSPORT_PRINT_DATA.BASE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.BASE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " &
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " &
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " &
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " &
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " &
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " &
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " &
                     "FROM " &
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" &
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " &
                     "WHERE" &
                     " ((CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & ssYear90 & sMonth90 & sDay90 & "' AND '" & ssYear60 & sMonth60 & sDay60 & "') " &
                     "AND (((COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
                ' Fallback for any other database type. It must stay identical to the "MDE" case
                ' above it.
                Case Else 'MS Access
                    ' For the Access key, FORMAT gives year Y, "03" and "07" for month 3, day 7,
                    ' joined as Y0307, the same text that CONVERT style 112 produces in the SQL
                    ' branch.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " & _
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " & _
                     "FROM " & _
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" & _
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " & _
                     "WHERE" & _
                     " ((FORMAT(YEAR(qry_TRANSPORT_PRINT_DATA.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#')) BETWEEN '" & ssYear90 & sMonth90 & sDay90 & "' AND '" & ssYear60 & sMonth60 & sDay60 & "') " & _
                     "AND (((COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
            End Select

            ' Emptied first because Fill adds to the rows already held.
            DS_306090_Over1.Clear()
            ' As in the 30-60 handler, a fill error is shown and the print still follows.
            Try
                ' Opened explicitly. The Finally below closes it whether or not the fill
                ' succeeded.
                OleDbConnection1.Open()
                OleDbDataAdapter1.Fill(DS_306090_Over1)
            Catch ex As Exception
                ' The "6090Over" tag identifies this handler's fill in the log.
                AppendSB(Me.Name.ToString & ": 6090Over")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                ' The user sees the exception text and stack trace, the same details that were
                ' logged.
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' Closed here on both the success and the error path of the fill.
                OleDbConnection1.Close()
            End Try

            'print reports
            Dim CrReport As New CR_XI_6090
            Try
                ' The report is bound to the dataset as refilled for the 60-90 window.
                CrReport.SetDataSource(DS_306090_Over1)
                ' The default printer name from row 0, or an empty name when none is configured.
                CrReport.PrintOptions.PrinterName = sPrint

                ' The property is written back after SetTray returns. For Auto the report keeps its
                ' own tray.
                If xPaperSource <> PaperSource.Auto Then
                    ' Reached only for a tray other than Auto, such as Upper from a stored "1".
                    SetTray(CrReport.PrintOptions.PaperSource, xPaperSource)
                End If

                ' Prints one copy, collated. Start and end page 0 mean every page.
                CrReport.PrintToPrinter(1, True, 0, 0)
            Finally
                ' Disposed even when binding or printing throws. The exception then still leaves
                ' the handler.
                CrReport.Dispose()

                ' Released in the same Finally as Dispose, so a failed print does not leave the
                ' busy count raised.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    nThreadA = Nothing
                    System.GC.Collect()
                End If
            End Try
        Else
            ' Sets the shared failure flag, as in the 30-60 handler, although no database call
            ' failed.
            DBLockedFail = True
            AppendSB(Me.Name.ToString & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The same no-printer message as the other two report handlers.
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

    End Sub

    ''' <summary>
    ''' Prints the report for tows started 90 or more days ago that still owe money, using CR_XI_90.
    ''' Unlike the two bounded reports, its query has only an upper date key, so every older unpaid
    ''' tow is included however old it is.
    ''' </summary>
    Private Sub btn90Over_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn90Over.Click
        Dim sPrint As String = ""
        Dim sPrintEnv As String = ""
        Dim sPrintLbl As String = ""
        Dim xPaperSource As PaperSource
        Dim xPaperSource2 As PaperSource
        Dim xPaperSource3 As PaperSource
        Dim pdPrint As New Printing.PrintDocument
        ' Counted once before the settings step, as in the other handlers.
        Dim iPrinters As Integer = Printing.PrinterSettings.InstalledPrinters.Count
        'configure print settings
        Try
            ' Same placeholder rule as the 30-60 report: an empty table gets a "." / "7" row,
            ' which is saved and then read back for its PRINT_ID.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count <= 0 Then
                'add place holders
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                ' The reload gives the inserted row the PRINT_ID that the database assigned.
                Save_tbl_PRINT_CONFIG()
                ' Reloading after the save gives the new placeholder row its PRINT_ID in the
                ' dataset.
                Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    sPrint = ""
                Else
                    sPrint = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    SetTray(xPaperSource, PaperSource.Auto)
                Else
                    ' A stored tray of "2" becomes Lower and "1" becomes Upper through SetTray.
                    SetTray(xPaperSource, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_DEFAULT_TRAY.ToString))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString = "." Then
                    sPrintEnv = ""
                Else
                    sPrintEnv = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString = "." Then
                    SetTray(xPaperSource2, PaperSource.Auto)
                Else
                    SetTray(xPaperSource2, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_ENV_TRAY.ToString))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    sPrintLbl = ""
                Else
                    sPrintLbl = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString = "." Then
                    SetTray(xPaperSource3, PaperSource.Auto)
                Else
                    SetTray(xPaperSource3, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Item(0).PRINT_LABEL_TRAY.ToString))
                End If
            Else
                sPrint = ""
                SetTray(xPaperSource, PaperSource.Auto)
                sPrintEnv = ""
                SetTray(xPaperSource2, PaperSource.Auto)
                sPrintLbl = ""
                SetTray(xPaperSource3, PaperSource.Auto)
            End If
        Catch ex As Exception
            ' Errors while reading the settings are only logged, and printing still proceeds.
            AppendSB(Me.Name.ToString & ": VEH Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        ' As in the other handlers, the count, query, fill and print all sit inside this test.
        If iPrinters > 0 Then
            ' Same busy-count rule as the 30-60 report: only the first counted operation starts
            ' nThreadA.
            WorkingBit = True
            ' Raised only once a printer is known to exist. The Finally after printing releases
            ' it.
            XProcessCount = XProcessCount + 1
            Dim nThreadA As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                nThreadA.Start()
            End If
            'Print Code Here
            Dim ssYear90 As String = DatePart(DateInterval.Year, DateAdd(DateInterval.Day, -90, Now))
            ' The 90+ report has a single bound: tows started 90 or more days ago. Day 90 belongs
            ' here, while the 60-90 report stops at day 89.
            Dim ssMonth90 As String = DatePart(DateInterval.Month, DateAdd(DateInterval.Day, -90, Now))
            ' Example: if today is month 12, day 31, 90 days back is month 10, day 2, so the key
            ' is Y1002. A tow started on month 10, day 2 is included here, and one started on
            ' month 10, day 3 goes to the 60-90 report.
            Dim ssDay90 As String = DatePart(DateInterval.Day, DateAdd(DateInterval.Day, -90, Now))
            Dim sMonth90 As String
            Dim sDay90 As String
            ' There is only one date key here, so only one month and one day need padding.
            If ssMonth90 < 10 Then
                sMonth90 = "0" & ssMonth90
            Else
                sMonth90 = ssMonth90
            End If
            If ssDay90 < 10 Then
                sDay90 = "0" & ssDay90
            Else
                sDay90 = ssDay90
            End If

            ' The same three-way choice as the other handlers. Only the date test differs, using
            ' <= on a single key.
            Select Case SQL_DatabaseType
                Case "MDE" 'MS Access
                    ' Using <= on the yyyymmdd text keeps every tow on or before the 90-day date.
                    ' This report has no lower bound.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " & _
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " & _
                     "FROM " & _
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" & _
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " & _
                     "WHERE" & _
                     " ((FORMAT(YEAR(qry_TRANSPORT_PRINT_DATA.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#')) <= '" & ssYear90 & sMonth90 & sDay90 & "') " & _
                     "AND (((qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
                ' Same single-bound rule as the Access branch, with the key built by CONVERT style
                ' 112.
                Case "SQL" 'SQL Server
                    ' Because style-112 text holds no time, <= includes a tow started at any hour
                    ' of the key day.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " &
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " &
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " &
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " &
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " &
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " &
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " &
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " &
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " &
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " &
                     "qry_TRANSPORT_PRINT_DATA.BASE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.BASE_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TAX_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " &
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " &
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " &
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " &
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " &
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " &
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " &
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " &
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " &
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " &
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " &
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " &
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " &
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " &
                     "FROM " &
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" &
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " &
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " &
                     "WHERE" &
                     " ((CONVERT(VARCHAR, TOW_START, 112)) <= '" & ssYear90 & sMonth90 & sDay90 & "') " &
                     "AND (((qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
                ' Fallback for any other database type. It must stay identical to the "MDE" case
                ' above it.
                Case Else 'MS Access
                    ' Uses the same single <= test and the same qualified balance columns as the
                    ' "MDE" text.
                    OleDbSelectCommand1.CommandText = "SELECT qry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUCTION_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.AUTHORIZED_AGENT, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.BILLING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMENTS, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMMISSION, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_FAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.COMPANY_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.CONTACT_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.EMPLOYEE_CODE, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES, " & _
                     "qry_TRANSPORT_PRINT_DATA.EXTRA_MILES_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INACTIVE, " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.MAILING_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.MILEAGE_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_BASE_AMOUNT, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENT_TAX_PAID, " & _
                     "qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_LOCATION, " & _
                     "qry_TRANSPORT_PRINT_DATA.PO_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.RTTO, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.STREET_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.TAX_ID, " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.TAX_RATE], " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_ALL, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_CHARGE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOTAL_TAX, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.TOW_START, " & _
                     "qry_TRANSPORT_PRINT_DATA.TRUCK_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_BODY, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_COLOR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_DRIVER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_NUMBER, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MAKE, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_MODEL, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_VIN, " & _
                     "qry_TRANSPORT_PRINT_DATA.VEHICLE_YEAR, " & _
                     "qry_TRANSPORT_PRINT_DATA.COLLECTIONS, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_RATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_NAME, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ADDRESS, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_CITY, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_STATE, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_ZIP, " & _
                     "qry_TRANSPORT_PRINT_DATA.OWNER_PHONE, " & _
                     "qry_TRANSPORT_PRINT_DATA.CALL_TIME, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATED, " & _
                     "qry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUAL, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_END, " & _
                     "qry_TRANSPORT_PRINT_DATA.ODOMETER_START, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_BASE_AMOUNT AS SUM_PAYMENT_BASE, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENT_TAX_PAID AS SUM_PAYMENT_TAX, " & _
                     "qry_PAYMENTS_TRANSPORT_SUM.PAYMENTS_TOTAL AS SUM_PAYMENT_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_ALL AS SUM_CHARGES_TOTAL, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_CHARGE AS SUM_CHARGES_BASE, " & _
                     "qry_CHARGES_TRANSPORT_SUM.TOTAL_TAX AS SUM_CHARGES_TAX " & _
                     "FROM " & _
                     "(qry_TRANSPORT_PRINT_DATA LEFT OUTER JOIN qry_CHARGES_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_CHARGES_TRANSPORT_SUM.INVOICE_NUMBER)" & _
                     " LEFT OUTER JOIN qry_PAYMENTS_TRANSPORT_SUM ON " & _
                     "qry_TRANSPORT_PRINT_DATA.INVOICE_NUMBER = qry_PAYMENTS_TRANSPORT_SUM.INVOICE_NUMBER " & _
                     "WHERE" & _
                     " ((FORMAT(YEAR(qry_TRANSPORT_PRINT_DATA.TOW_START), '000#') & FORMAT(MONTH(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#') & FORMAT(DAY(qry_TRANSPORT_PRINT_DATA.TOW_START), '0#')) <= '" & ssYear90 & sMonth90 & sDay90 & "') " & _
                     "AND (((qry_TRANSPORT_PRINT_DATA.COMBINED_CHARGES)-((qry_TRANSPORT_PRINT_DATA.PAYMENTS_TOTAL)+(qry_TRANSPORT_PRINT_DATA.COLLECTIONS)))>0.0099999)"
            End Select

            ' Emptied first because Fill adds to the rows already held.
            DS_306090_Over1.Clear()
            ' Fill errors are shown and the print step still runs, as in the other two handlers.
            Try
                ' Opened explicitly. The Finally below closes it.
                OleDbConnection1.Open()
                OleDbDataAdapter1.Fill(DS_306090_Over1)
            Catch ex As Exception
                ' The "90Over" tag identifies this handler's fill in the log.
                AppendSB(Me.Name.ToString & ": 90Over")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                ' The user sees the exception text and stack trace after they are logged.
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' Closed on both the success and the error path.
                OleDbConnection1.Close()
            End Try

            'print reports
            Dim CrReport As New CR_XI_90
            Try
                ' The report is bound to the dataset refilled with tows started on or before the
                ' 90-day key.
                CrReport.SetDataSource(DS_306090_Over1)
                ' The default printer name from the settings, or an empty name when none is
                ' configured.
                CrReport.PrintOptions.PrinterName = sPrint

                ' The property is written back after SetTray returns. For Auto the report keeps its
                ' own tray.
                If xPaperSource <> PaperSource.Auto Then
                    ' Reached only for a tray other than Auto.
                    SetTray(CrReport.PrintOptions.PaperSource, xPaperSource)
                End If

                ' Prints one copy, collated. Start and end page 0 mean every page.
                CrReport.PrintToPrinter(1, True, 0, 0)
            Finally
                ' Disposed even when printing throws. The exception still leaves the handler
                ' afterwards.
                CrReport.Dispose()

                ' Released alongside Dispose, so the busy count falls back whether or not the
                ' print succeeded.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    nThreadA = Nothing
                    System.GC.Collect()
                End If
            End Try
        Else
            ' The same shared failure flag as in the other no-printer branches.
            DBLockedFail = True
            AppendSB(Me.Name.ToString & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The same message as the other two report handlers.
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

    End Sub

    ''' <summary>
    ''' Closing raises the Closed event, whose handler sets SubFormLoading back to True.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Me.Close lets the form's Closed handler run.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_PRINT_CONFIG1 from the local database and retries while the database is locked.
    ''' After every five retries the user is asked whether to keep waiting. A failed attempt can
    ''' leave the dataset empty, and the print handlers then create placeholders.
    ''' </summary>
    Private Sub Load_tbl_PRINT_CONFIG()
        'fill the print configuration records
        Try
            ' The current string is copied into the shared TempSQLConnection before the swap. The
            ' restore at the end rebuilds the string from the globals rather than reading this
            ' copy back.
            TempSQLConnection = OleDbConnection1.ConnectionString
            ' The print configuration always comes from the local Access database, whatever
            ' database the reports use. The Finally at the end rebuilds the main connection string
            ' from the globals, so the report queries go back to the main database even after an
            ' error.
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            ' These shared flags drive the retry loop. They are set to their starting values here
            ' and reset again after the loop.
            DBLockedRetry = 0
            ' With DBLockedProceed True, each lock failure leads to another attempt until the user
            ' answers No.
            DBLockedProceed = True
            ' DBLocked is the loop condition. Only a successful pass, a No answer or a non-lock
            ' error sets it False.
            DBLocked = True
            ' Starting False means a True value after the call comes from this call.
            DBLockedFail = False
            ' Each pass makes one attempt. A lock failure goes round again after the wait in the
            ' Catch.
            While DBLocked = True
                Try
                    ' When CheckDBConnection returns False, an exception is thrown on purpose, so
                    ' that case reaches the Catch below like any other failure.
                    If CheckDBConnection(True) = True Then
                        ' Opened only when closed. The Finally closes it after every pass of the
                        ' loop.
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            ' The state test avoids calling Open on a connection that is already
                            ' open, which OleDbConnection does not allow.
                            OleDbConnection1.Open()
                        End If
                        ' Cleared before each fill, so a retry after a fill that failed partway
                        ' does not add the same rows twice.
                        DS_tbl_PRINT_CONFIG1.Clear()
                        ' Only reached when the connection check passed and the connection is
                        ' open.
                        Me.DA_tbl_PRINT_CONFIG.Fill(DS_tbl_PRINT_CONFIG1)
                    Else
                        ' Whether DBException treats this message as a lock decides whether this
                        ' case is retried or ends the loop.
                        Dim eX As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw eX
                    End If
                    ' Logged only when at least one retry happened, so a success on the first try
                    ' writes nothing.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' A successful pass ends the loop here. The Finally still closes the
                    ' connection.
                    DBLocked = False

                Catch ex As Exception
                    ' DBException decides from the message whether the error is a lock to wait
                    ' out. Any other error ends the loop, sets DBLockedFail and is rethrown to the
                    ' outer Catch.
                    If DBException(ex.Message.ToString) = True Then
                        ' Every five retries the user chooses. Yes resets the count for five more
                        ' tries. No ends the loop with DBLockedFail set.
                        If DBLockedRetry >= 5 Then
                            ' Reached on the sixth lock failure in a row, when DBLockedRetry has
                            ' already counted five retries.
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' ProcessingPause is True while the question is open. SplashPause is
                            ' not set around this prompt, unlike the error messages elsewhere in
                            ' the form.
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                ' After No, the wait below is skipped, the loop ends and the
                                ' method returns normally. The dataset is left as the last attempt
                                ' left it, which after a Clear may be empty.
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' Reset after either answer. After Yes, the same pass goes on to log
                            ' "Retry 1 of 5" again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            ' Example: the first lock failure logs "Retry 1 of 5" and raises the
                            ' count to 1. The fifth logs "Retry 5 of 5" and raises it to 5. The
                            ' sixth reaches the question above.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause becomes False, then sets it back to True
                            ' for the next wait. Nothing in this method sets it False.
                            While DBLockedPause = True
                            End While
                            ' Set back to True right after the wait, so the next lock failure
                            ' waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged here and logged again by the outer Catch
                        ' after it is rethrown.
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown after the flags are set. The inner Finally closes the
                        ' connection first, and then the outer Catch shows the message.
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, successful or not, so no pass leaves the
                    ' connection open while the next retry waits.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared lock flags back to the values other callers start from.
            DBLocked = True
            ' These resets run only when the loop ends without an exception. A rethrown error goes
            ' straight to the outer Catch and leaves the flags as its Catch set them.
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached for non-lock errors rethrown from the loop and for errors raised by the
            ' connection-string swap before the loop.
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The user is shown the message and stack trace. The method then returns without
            ' rethrowing, so the caller carries on.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs on every way out of the Try, so once the method ends the connection string
            ' again points at the main database for the report queries.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
    End Sub
    ''' <summary>
    ''' Writes pending changes in DS_tbl_PRINT_CONFIG1 to the local database. It uses the same
    ''' connection swap and lock-retry rules as Load_tbl_PRINT_CONFIG.
    ''' </summary>
    Private Sub Save_tbl_PRINT_CONFIG()
        'Saves the current dataset to the database
        Try
            ' The same swap to the local Access database as in the load routine, so the settings
            ' are saved where they were read.
            TempSQLConnection = OleDbConnection1.ConnectionString
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
            ' The shared lock flags start from the same values as in the load routine, and the
            ' retry loop below uses the same rules.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False


            ' Each pass commits the current edit, collects the changes and sends them. A lock
            ' failure goes round again.
            While DBLocked = True
                Try
                    ' Commits any edit still open through the binding, so that GetChanges sees it.
                    Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()
                    Dim ds As New DS_tbl_PRINT_CONFIG

                    ' GetChanges returns Nothing when no row has been added, changed or deleted,
                    ' and the database is then not touched.
                    ds = CType(DS_tbl_PRINT_CONFIG1.GetChanges, DS_tbl_PRINT_CONFIG)

                    ' When nothing has changed, no connection is opened and the loop still ends
                    ' through the success path below.
                    If Not ds Is Nothing Then
                        Try
                            ' Opened inside the inner Try, so the inner Finally closes it even
                            ' when Update fails.
                            OleDbConnection1.Open()
                            ' The adapter runs the insert, update or delete command that matches
                            ' each row's state. Update and delete match PRINT_ID by its original
                            ' row version, so they only reach rows that came from a Fill.
                            Me.DA_tbl_PRINT_CONFIG.Update(ds)
                            ' The changes went out on a copy, so they are merged back and then
                            ' accepted. Without AcceptChanges the rows would stay Added and be
                            ' inserted again on the next save.
                            DS_tbl_PRINT_CONFIG1.Merge(ds)
                            DS_tbl_PRINT_CONFIG1.AcceptChanges()
                        Catch ex As Exception
                            ' Passes the error to the retry loop's Catch, which decides between
                            ' waiting on a lock and giving up.
                            Throw ex
                        Finally
                            ' Closes right after the update. The loop's Finally calls Close again,
                            ' which OleDbConnection allows on a closed connection.
                            OleDbConnection1.Close()
                        End Try
                    End If

                    ' Logged only when the save needed at least one retry.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Reached after a successful update or when there was nothing to save.
                    DBLocked = False
                Catch exh As Exception
                    ' Lock errors are waited out as in Load_tbl_PRINT_CONFIG. Other errors end the
                    ' loop and are rethrown to the outer Catch, which shows them.
                    If DBException(exh.Message.ToString) = True Then
                        ' As in the load routine, the question comes on the sixth lock failure in
                        ' a row.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' No ends the loop without saving. The pending changes stay in
                            ' DS_tbl_PRINT_CONFIG1.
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
                        ' Skipped after a No answer, so no wait happens once the user has given
                        ' up.
                        If DBLockedProceed = True Then
                            ' The retry number shown is one more than the count before the
                            ' increment, running from 1 to 5.
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            ' Spins until DBLockedPause becomes False, then sets it back to True
                            ' for the next wait.
                            While DBLockedPause = True
                            End While
                            ' Set back to True so the next lock failure waits again.
                            DBLockedPause = True
                        End If
                    Else
                        ' The "(1)" tag marks the inner log entry and "(2)" the outer one, so a
                        ' non-lock save error appears twice with different tags.
                        AppendSB(Me.Name.ToString & ": Save Print Config (1)")
                        AppendSB("Message: " & exh.Message)
                        AppendSB("Stack: " & exh.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer Catch after the inner Finally closes the
                        ' connection.
                        Throw exh
                    End If
                Finally
                    ' Closes after every pass, including the one that rethrows.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the shared lock flags back to the values other callers start from.
            DBLocked = True
            ' Reached only when the loop ends without an exception.
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached for non-lock errors and for errors from the connection swap before the loop.
            AppendSB(Me.Name.ToString & ": Save Print Config (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' Shows the save error to the user. The caller, for example the placeholder step in a
            ' print handler, then carries on.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Restores the main connection string on every way out, as the load routine does.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
    End Sub

    ''' <summary>
    ''' SubFormLoading is left True after the form closes. The next load of this form sets it False
    ''' again at the end of its Load handler.
    ''' </summary>
    Private Sub TRN3060Over_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The same flag the Load handler raises at its start.
        SubFormLoading = True
    End Sub


End Class
