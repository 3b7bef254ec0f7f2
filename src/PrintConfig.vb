' Lets a user choose the printer and paper tray for reports, envelopes and labels, kept in the
' one-row tbl_PRINT_CONFIG table. The bound *Data labels hold a printer name, or "." for the
' default printer, and a tray stored as the number of a Crystal Reports PaperSource member. Load,
' Save_Print_Config and the post-save reload wrap database work in the same lock-retry loop, built
' on the shared DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause globals.
' LoadDS calls CleanConfig on each load, so the table is trimmed or seeded to one row. Picking a
' change menu, then a printer, then a tray feeds DefinePaperSource on Save, and DecodePaperSource
' turns the stored numbers back into tray names. Two further options are kept in PrintParam.txt in
' the current directory, and busy sections share the XProcessCount counter, so only the outermost
' one starts and ends the processing object.
Public Partial Class PrintConfig

    ''' <summary>
    ''' Loads the config inside the lock-retry loop, fills the printer list and the Current Settings
    ''' labels, logs every printer's trays, then reads PrintParam.txt; any path that sets
    ''' DBLockedFail closes the form instead of reading the file.
    ''' </summary>
    Private Sub PrintConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SubFormLoading = True
        NoEvents = True
        Me.Size = New System.Drawing.Size(464, 257)
        WorkingBit = True
        ' XProcessCount counts nested busy sections. Example: from 0 it becomes 1 and this handler
        ' starts XProcess; if another section already holds it at 1, it becomes 2, the start is
        ' skipped, and the decrement at the end brings it back to 1, so WorkingBit stays on.
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' A count that had gone below zero is pulled back to 1, so the matching decrement at
            ' the end returns it to 0.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If
        ' The load uses a connection string built from fixed local arguments; the Finally further
        ' down always puts back the one built from the global SQL settings, whether the load
        ' worked or not.
        OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
        ' When TAClosing is set, the form only makes sure the table holds one row, then marks the
        ' load failed so the form closes at the end.
        If TAClosing Then
            CleanConfig(True)
            DBLockedFail = True
        Else
            Try

                ' The flags are shared globals, so they are set fresh before the loop. It repeats
                ' LoadDS until it succeeds, until a non-lock error, or until the user declines to
                ' keep waiting.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                Do While DBLocked
                    Try

                        ' LoadDS catches and shows its own open and fill errors, so only a refused
                        ' CheckDBConnection throws to the Catch below. LoadDS also runs
                        ' CleanConfig, whose save reuses these same flags. If the user declines a
                        ' wait in that nested save, DBLockedProceed ends False, and this load then
                        ' counts as failed.
                        Call LoadDS()
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        ' Set after LoadDS returns, so it overrides the DBLocked = True that a
                        ' nested save inside CleanConfig leaves behind, and the loop ends.
                        DBLocked = False
                    Catch eX As Exception
                        ' DBException judges from the message alone whether the failure is a lock
                        ' worth retrying.
                        If DBException(eX.Message.ToString) Then
                            ' Worked count: failures with DBLockedRetry at 0 to 4 log Retry 1 of 5
                            ' through Retry 5 of 5. The sixth failure finds 5 and asks the user.
                            ' Yes resets the counter to 0 for five more tries; No ends the loop
                            ' and marks the load failed.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ' ProcessingPause is held True only while the question is on
                                ' screen.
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
                                ' Waits while DBLockedPause is True, then sets it True again so
                                ' the next retry also waits before calling LoadDS.
                                Do While DBLockedPause
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            ' Any other error is logged with its stack trace and ends the loop as
                            ' a failure; no dialog is shown for it here.
                            AppendSB(Me.Name.ToString & ": Load (1)")
                            AppendSB("Message: " & eX.Message)
                            AppendSB("Stack: " & eX.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Loop
                ' Leaves the shared lock flags at their resting values for the next retry loop:
                ' locked, pause armed, no retries counted.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch eX As Exception
                AppendSB(Me.Name.ToString & ": Load (2)")
                AppendSB("Message: " & eX.Message)
                AppendSB("Stack: " & eX.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eX.Message & vbCrLf & eX.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            End Try
            ' DBLockedProceed is False only after a declined wait or a non-lock error, including
            ' one raised in the nested save.
            If DBLockedProceed Then

                ' With security active, a user without print rights can view the settings but
                ' cannot open the change menu.
                If Security_Activate Then
                    If Security_Print = False Then
                        mnuChange.Enabled = False
                    End If
                End If

                'Check for Printer Config
                If Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").Count > 0 Then
                    ' At least one config row exists, so the installed printers are added to the
                    ' picker in their index order and the Current Settings labels are filled from
                    ' the stored values.
                    Dim dp As New System.Drawing.Printing.PrintDocument
                    Dim i As Integer
                    'Get Installed Printers
                    For i = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
                        ' Printer names go in as plain strings. Selecting one later drives
                        ' LoadPaperSource through cboPrintersInstalled_SelectedIndexChanged.
                        cboPrintersInstalled.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(i).ToString)
                    Next
                    ' The change panel stays disabled until one of the change menus names the area
                    ' to edit.
                    pnlChangeSettings.Enabled = False

                    'Populate Current Settings fields
                    If lblReportsPrinterData.Text = "." Then
                        ' A stored printer of "." means the default printer and is shown as Use
                        ' Default Printer; any other value is shown as stored. The same rule
                        ' repeats for envelopes and labels.
                        lblReportsPrinter.Text = "Use Default Printer"
                    Else
                        lblReportsPrinter.Text = lblReportsPrinterData.Text
                    End If


                    If lblEnvelopesPrinterData.Text = "." Then
                        lblEnvelopesPrinter.Text = "Use Default Printer"
                    Else
                        lblEnvelopesPrinter.Text = lblEnvelopesPrinterData.Text
                    End If

                    If lblLabelsPrinterData.Text = "." Then
                        lblLabelsPrinter.Text = "Use Default Printer"
                    Else
                        lblLabelsPrinter.Text = lblLabelsPrinterData.Text
                    End If

                    ' Turns the three stored tray numbers into names for the Current Settings
                    ' labels.
                    Call DecodePaperSource()
                Else
                    ' Even after CleanConfig there is no row, so only a notice is shown. The
                    ' printer picker and the labels stay empty.
                    ProcessingPause = True
                    MsgBox("The Tow Administrator was unable to detect the default printer configuraton. Please contact TALVETIA if this problem persists.", MsgBoxStyle.OkOnly, "Missing Printer Configuration")
                    ProcessingPause = False
                End If


                'Collect Paper Sources

                Call LoadPaperSource("", 0)
            Else
                DBLockedFail = True
            End If
            LogGSB()
        End If

        XProcessCount -= 1
        ' The outermost section ends here: WorkingBit drops, the processing object is released and
        ' a collection is forced.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If

        ' A failed load closes the form at once; PrintParam.txt is read only when the load went
        ' through.
        If DBLockedFail Then
            Me.Close()
        Else
            Dim smReader As System.IO.StreamReader
            Dim smWriter As System.IO.StreamWriter

            Try
                ' PrintParam.txt in the current directory holds two lines. The first is the
                ' portrait-envelope flag and the second is the print-manager switch, each as True
                ' or False.
                If System.IO.File.Exists(CurDir() & "\PrintParam.txt") Then
                    smReader = New System.IO.StreamReader(CurDir() & "\PrintParam.txt")
                    ' CBool converts each line; a line it cannot convert throws to the Catch below
                    ' before the menu checks are set.
                    PortraitEnv = CBool(smReader.ReadLine)
                    gvDisablePrintMGR = CBool(smReader.ReadLine)
                    smReader.Close()


                    mnuPortaitEnvelopes.Checked = PortraitEnv
                    mnuDisablePrintMGR.Checked = gvDisablePrintMGR
                Else
                    ' With no file, portrait envelopes are turned off and a file with False on
                    ' both lines is written, so the next load finds it.
                    PortraitEnv = False
                    mnuPortaitEnvelopes.Checked = False

                    smWriter = New System.IO.StreamWriter(CurDir() & "\PrintParam.txt")
                    smWriter.WriteLine("False")
                    smWriter.WriteLine("False")
                    smWriter.Close()
                End If
            Catch eX As Exception
                ' A read or write failure is only logged; the form stays open.
                TestMode = False
                AppendSB(Me.Name.ToString & ": Load Portrait Env")
                AppendSB("Message: " & eX.Message)
                AppendSB("Stack: " & eX.StackTrace)
                LogGSB()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Appends a heading and the twelve generic tray names that DefinePaperSource maps straight
    ''' onto Crystal PaperSource members. They follow the selected printer's own trays in the list.
    ''' </summary>
    Private Sub AddPaperSources()
        ' This heading is not among DefinePaperSource's heading cases. Choosing it goes to the
        ' printer lookup and comes back Auto unless a tray carries that very name.
        cboPaperTray.Items.Add("TYPICAL SOURCES:")
        cboPaperTray.Items.Add("Auto")
        cboPaperTray.Items.Add("Cassette")
        cboPaperTray.Items.Add("Envelope")
        cboPaperTray.Items.Add("EnvManual")
        cboPaperTray.Items.Add("LargeCapacity")
        cboPaperTray.Items.Add("LargeFmt")
        cboPaperTray.Items.Add("Lower")
        cboPaperTray.Items.Add("Manual")
        cboPaperTray.Items.Add("Middle")
        cboPaperTray.Items.Add("SmallFmt")
        cboPaperTray.Items.Add("Tractor")
        cboPaperTray.Items.Add("Upper")
    End Sub

    ''' <summary>
    ''' Turns the text of cboPaperTray into a Crystal PaperSource for the given printer. Generic
    ''' names map directly, and headings or the separator give Auto. Any other text is taken as one
    ''' of that printer's tray names and looked up among its trays.
    ''' </summary>
    Private Function DefinePaperSource(ByVal parPrinterName As String) As CrystalDecisions.Shared.PaperSource
        DefinePaperSource = Nothing
        ' Matching is on the displayed text. A printer tray whose own name is one of these generic
        ' words maps to the generic member, not to that tray's kind.
        Select Case cboPaperTray.Text
            Case "Auto"
                Return CrystalDecisions.Shared.PaperSource.Auto
            Case "Cassette"
                Return CrystalDecisions.Shared.PaperSource.Cassette
            Case "Envelope"
                Return CrystalDecisions.Shared.PaperSource.Envelope
            Case "EnvManual"
                Return CrystalDecisions.Shared.PaperSource.EnvManual
            Case "LargeCapacity"
                Return CrystalDecisions.Shared.PaperSource.LargeCapacity
            Case "LargeFmt"
                Return CrystalDecisions.Shared.PaperSource.LargeFormat
            Case "Lower"
                Return CrystalDecisions.Shared.PaperSource.Lower
            Case "Manual"
                Return CrystalDecisions.Shared.PaperSource.Manual
            Case "Middle"
                Return CrystalDecisions.Shared.PaperSource.Middle
            Case "SmallFmt"
                Return CrystalDecisions.Shared.PaperSource.SmallFormat
            Case "Tractor"
                Return CrystalDecisions.Shared.PaperSource.Tractor
            Case "Upper"
                Return CrystalDecisions.Shared.PaperSource.Upper

            ' Choosing a heading or the separator stores Auto rather than failing.
            Case "UNDEFINED SOURCES:", "IDENTIFIED SOURCES:", "(FOR REFERENCE ONLY)", "-"
                Return CrystalDecisions.Shared.PaperSource.Auto
        End Select

        Dim bFound As Boolean
        AppendSB("Matching Tray " & cboPaperTray.Text & " to PSID")
        Dim dp As New System.Drawing.Printing.PrintDocument
        Dim ps As System.Drawing.Printing.PaperSource

        ' The lookup runs against the printer chosen in the picker, not the default printer.
        dp.PrinterSettings.PrinterName = parPrinterName
        Dim i As Integer
        i = 0
        With dp.PrinterSettings.PaperSources
            Dim maxT As Integer = dp.PrinterSettings.PaperSources.Count
            bFound = False

            If dp.PrinterSettings.PaperSources.Count > 0 Then
                ' Every tray is scanned with no early exit, so if two trays share the name, the
                ' later one's kind wins. Example: with 3 trays and the match at index 1, the log
                ' shows Tray 0 of 3, then Tray 1 of 3 with the match, then Tray 2 of 3, and the
                ' result is tray 1's Kind.
                Do Until i >= maxT
                    AppendSB("Tray " & i.ToString & " of " & maxT.ToString)
                    ps = dp.PrinterSettings.PaperSources(i)
                    If cboPaperTray.Text = ps.SourceName Then
                        ' The System.Drawing PaperSourceKind is stored in the Crystal PaperSource
                        ' result by its underlying number.
                        DefinePaperSource = dp.PrinterSettings.PaperSources(i).Kind
                        bFound = True
                        AppendSB(ps.SourceName & " = True (" & DefinePaperSource & ")")
                    Else
                        AppendSB(ps.SourceName)
                    End If
                    i += 1
                Loop
            End If
            ' No match gives Auto. That includes a printer reporting no trays, where the loop
            ' never runs.
            If bFound = True Then
                AppendSB("Tray " & cboPaperTray.Text & " = PSID " & DefinePaperSource)
                AppendSB("End Matching Tray to PSID")
            Else
                AppendSB("Tray " & cboPaperTray.Text & " = PSID " & CrystalDecisions.Shared.PaperSource.Auto)
                AppendSB("End Matching Tray to PSID")
                Return CrystalDecisions.Shared.PaperSource.Auto
            End If


        End With
    End Function

    ''' <summary>
    ''' Turns each area's stored tray number back into a name for its Current Settings label. A
    ''' number equal to a Crystal PaperSource member gets that generic name. Any other number is
    ''' looked up among the default printer's trays by kind, giving that tray's name or Unknown. The
    ''' same steps repeat for reports, envelopes and labels.
    ''' </summary>
    Private Sub DecodePaperSource()

        ' The label text is compared as a number against each member. A value saved from a generic
        ' choice, or the Auto written by Reset, therefore lands in its named case.
        Select Case lblReportsTrayData.Text
            Case CrystalDecisions.Shared.PaperSource.Auto
                lblReportsTray.Text = "Auto"
            Case CrystalDecisions.Shared.PaperSource.Cassette
                lblReportsTray.Text = "Cassette"
            Case CrystalDecisions.Shared.PaperSource.Envelope
                lblReportsTray.Text = "Envelope"
            Case CrystalDecisions.Shared.PaperSource.EnvManual
                lblReportsTray.Text = "EnvManual"
            Case CrystalDecisions.Shared.PaperSource.LargeCapacity
                lblReportsTray.Text = "LargeCapacity"
            Case CrystalDecisions.Shared.PaperSource.LargeFormat
                lblReportsTray.Text = "LargeFmt"
            Case CrystalDecisions.Shared.PaperSource.Lower
                lblReportsTray.Text = "Lower"
            Case CrystalDecisions.Shared.PaperSource.Manual
                lblReportsTray.Text = "Manual"
            Case CrystalDecisions.Shared.PaperSource.Middle
                lblReportsTray.Text = "Middle"
            Case CrystalDecisions.Shared.PaperSource.SmallFormat
                lblReportsTray.Text = "SmallFmt"
            Case CrystalDecisions.Shared.PaperSource.Tractor
                lblReportsTray.Text = "Tractor"
            Case CrystalDecisions.Shared.PaperSource.Upper
                lblReportsTray.Text = "Upper"
            Case Else
                Dim bFound As Boolean
                AppendSB("Matching PSID " & lblReportsTrayData.Text & " to Tray (Reports)")
                ' This PrintDocument's printer name is not set, so the lookup uses the default
                ' printer's trays whatever printer the area is stored with.
                Dim dp As New System.Drawing.Printing.PrintDocument
                Dim ps As System.Drawing.Printing.PaperSource

                Dim i As Integer
                i = 0
                With dp.PrinterSettings.PaperSources
                    Dim maxT As Integer = dp.PrinterSettings.PaperSources.Count
                    bFound = False

                    If dp.PrinterSettings.PaperSources.Count > 0 Then
                        Do Until i >= maxT
                            AppendSB("Tray " & i.ToString & " of " & maxT.ToString)
                            ps = dp.PrinterSettings.PaperSources(i)
                            ' CDbl makes the stored text comparable with the tray's kind; text
                            ' that is not a number throws out of this method.
                            If CDbl(lblReportsTrayData.Text) = ps.Kind Then
                                lblReportsTray.Text = dp.PrinterSettings.PaperSources(i).SourceName
                                bFound = True
                                AppendSB(ps.Kind & " = True (" & ps.SourceName & ")")
                                ' Setting i to maxT ends the loop after the first match, unlike
                                ' DefinePaperSource, which scans every tray.
                                i = maxT
                            Else
                                AppendSB(ps.Kind)
                            End If
                            i += 1
                        Loop
                    End If
                    If bFound = False Then
                        ' Unknown is shown when the default printer has no tray of that kind, or
                        ' no trays at all.
                        lblReportsTray.Text = "Unknown"
                    End If
                    AppendSB("PSID " & lblReportsTrayData.Text & " = Tray " & lblReportsTray.Text)
                    AppendSB("End Matching PSID to Tray (Reports)")

                End With
        End Select

        ' Same decoding for the envelopes area, writing into lblEnvelopesTray.
        Select Case lblEnvelopesTrayData.Text
            Case CrystalDecisions.Shared.PaperSource.Auto
                lblEnvelopesTray.Text = "Auto"
            Case CrystalDecisions.Shared.PaperSource.Cassette
                lblEnvelopesTray.Text = "Cassette"
            Case CrystalDecisions.Shared.PaperSource.Envelope
                lblEnvelopesTray.Text = "Envelope"
            Case CrystalDecisions.Shared.PaperSource.EnvManual
                lblEnvelopesTray.Text = "EnvManual"
            Case CrystalDecisions.Shared.PaperSource.LargeCapacity
                lblEnvelopesTray.Text = "LargeCapacity"
            Case CrystalDecisions.Shared.PaperSource.LargeFormat
                lblEnvelopesTray.Text = "LargeFmt"
            Case CrystalDecisions.Shared.PaperSource.Lower
                lblEnvelopesTray.Text = "Lower"
            Case CrystalDecisions.Shared.PaperSource.Manual
                lblEnvelopesTray.Text = "Manual"
            Case CrystalDecisions.Shared.PaperSource.Middle
                lblEnvelopesTray.Text = "Middle"
            Case CrystalDecisions.Shared.PaperSource.SmallFormat
                lblEnvelopesTray.Text = "SmallFmt"
            Case CrystalDecisions.Shared.PaperSource.Tractor
                lblEnvelopesTray.Text = "Tractor"
            Case CrystalDecisions.Shared.PaperSource.Upper
                lblEnvelopesTray.Text = "Upper"
            Case Else
                Dim bFound As Boolean
                AppendSB("Matching PSID " & lblEnvelopesTrayData.Text & " to Tray (Envelopes)")
                Dim dp As New System.Drawing.Printing.PrintDocument
                Dim ps As System.Drawing.Printing.PaperSource

                Dim i As Integer
                i = 0
                With dp.PrinterSettings.PaperSources
                    Dim maxT As Integer = dp.PrinterSettings.PaperSources.Count
                    bFound = False

                    If dp.PrinterSettings.PaperSources.Count > 0 Then
                        Do Until i >= maxT
                            AppendSB("Tray " & i.ToString & " of " & maxT.ToString)
                            ps = dp.PrinterSettings.PaperSources(i)
                            If CDbl(lblEnvelopesTrayData.Text) = ps.Kind Then
                                lblEnvelopesTray.Text = dp.PrinterSettings.PaperSources(i).SourceName
                                bFound = True
                                AppendSB(ps.Kind & " = True (" & ps.SourceName & ")")
                                i = maxT
                            Else
                                AppendSB(ps.Kind)
                            End If
                            i += 1
                        Loop
                    End If
                    If bFound = False Then
                        lblEnvelopesTray.Text = "Unknown"
                    End If
                    AppendSB("PSID " & lblEnvelopesTrayData.Text & " = Tray " & lblEnvelopesTray.Text)
                    AppendSB("End Matching PSID to Tray (Envelopes)")

                End With
        End Select

        ' Same decoding for the labels area, writing into lblLabelsTray.
        Select Case lblLabelsTrayData.Text
            Case CrystalDecisions.Shared.PaperSource.Auto
                lblLabelsTray.Text = "Auto"
            Case CrystalDecisions.Shared.PaperSource.Cassette
                lblLabelsTray.Text = "Cassette"
            Case CrystalDecisions.Shared.PaperSource.Envelope
                lblLabelsTray.Text = "Envelope"
            Case CrystalDecisions.Shared.PaperSource.EnvManual
                lblLabelsTray.Text = "EnvManual"
            Case CrystalDecisions.Shared.PaperSource.LargeCapacity
                lblLabelsTray.Text = "LargeCapacity"
            Case CrystalDecisions.Shared.PaperSource.LargeFormat
                lblLabelsTray.Text = "LargeFmt"
            Case CrystalDecisions.Shared.PaperSource.Lower
                lblLabelsTray.Text = "Lower"
            Case CrystalDecisions.Shared.PaperSource.Manual
                lblLabelsTray.Text = "Manual"
            Case CrystalDecisions.Shared.PaperSource.Middle
                lblLabelsTray.Text = "Middle"
            Case CrystalDecisions.Shared.PaperSource.SmallFormat
                lblLabelsTray.Text = "SmallFmt"
            Case CrystalDecisions.Shared.PaperSource.Tractor
                lblLabelsTray.Text = "Tractor"
            Case CrystalDecisions.Shared.PaperSource.Upper
                lblLabelsTray.Text = "Upper"
            Case Else
                Dim bFound As Boolean
                AppendSB("Matching PSID " & lblLabelsTrayData.Text & " to Tray (Labels)")
                Dim dp As New System.Drawing.Printing.PrintDocument
                Dim ps As System.Drawing.Printing.PaperSource

                Dim i As Integer
                i = 0
                With dp.PrinterSettings.PaperSources
                    Dim maxT As Integer = dp.PrinterSettings.PaperSources.Count
                    bFound = False

                    If dp.PrinterSettings.PaperSources.Count > 0 Then
                        Do Until i >= maxT
                            AppendSB("Tray " & i.ToString & " of " & maxT.ToString)
                            ps = dp.PrinterSettings.PaperSources(i)
                            If CDbl(lblLabelsTrayData.Text) = ps.Kind Then
                                lblLabelsTray.Text = dp.PrinterSettings.PaperSources(i).SourceName
                                bFound = True
                                AppendSB(ps.Kind & " = True (" & ps.SourceName & ")")
                                i = maxT
                            Else
                                AppendSB(ps.Kind)
                            End If
                            i += 1
                        Loop
                    End If
                    If bFound = False Then
                        lblLabelsTray.Text = "Unknown"
                    End If
                    AppendSB("PSID " & lblLabelsTrayData.Text & " = Tray " & lblLabelsTray.Text)
                    AppendSB("End Matching PSID to Tray (Labels)")

                End With
        End Select
    End Sub

    ''' <summary>
    ''' With FillCBO True, refills the tray picker from the named printer: a heading, each of its
    ''' trays as a PaperSource object, a separator and the generic names. With FillCBO False it only
    ''' logs each installed printer's trays as kind = name. Callers pass 0 and 1, which VB converts
    ''' to False and True.
    ''' </summary>
    Private Sub LoadPaperSource(ByVal parPrinterName As String, ByVal FillCBO As Boolean)
        'Load Paper Sources

        Dim dp As New System.Drawing.Printing.PrintDocument
        Dim ps As System.Drawing.Printing.PaperSource

        ' Tray entries are PaperSource objects, so the picker shows their SourceName, and
        ' cboPaperTray.Text yields that name for DefinePaperSource.
        cboPaperTray.DisplayMember = "SourceName"
        If FillCBO Then
            cboPaperTray.Enabled = True
            Dim i As Integer
            ' An empty name (the picker cleared) keeps the default printer, as .NET does; Mono would refuse it.
            If parPrinterName <> "" Then dp.PrinterSettings.PrinterName = parPrinterName
            ' A printer reporting no trays leaves the list as it was, but enabled.
            If dp.PrinterSettings.PaperSources.Count > 0 Then
                ' Clearing first drops the trays of a printer chosen earlier.
                cboPaperTray.Items.Clear()
                cboPaperTray.Items.Add("IDENTIFIED SOURCES:")
                'Collect printer identified paper sources
                For i = 0 To dp.PrinterSettings.PaperSources.Count - 1
                    ps = dp.PrinterSettings.PaperSources.Item(i)
                    ' The object itself is added, not its name, so DisplayMember decides what is
                    ' shown.
                    cboPaperTray.Items.Add(ps)
                Next

                'Add paper sources
                cboPaperTray.Items.Add("-")
                AddPaperSources()
            End If
        Else
            ' Log-only branch: the picker is left untouched.
            AppendSB("New Printer Code")
            Dim dp2 As New System.Drawing.Printing.PrintDocument
            Dim cnt As Integer

            For Each strPrinterName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                AppendSB(strPrinterName)
                ' One PrintDocument is reused, with its printer switched for each name.
                dp2.PrinterSettings.PrinterName = strPrinterName
                With dp2.PrinterSettings.PaperSources
                    Dim maxP As Integer = dp2.PrinterSettings.PaperSources.Count
                    cnt = 0
                    Do Until cnt >= maxP
                        AppendSB(dp2.PrinterSettings.PaperSources(cnt).Kind & " = " & dp2.PrinterSettings.PaperSources(cnt).SourceName)
                        cnt += 1
                    Loop
                End With
            Next
            AppendSB("END New Printer Code")
        End If
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the chosen printer and tray to the area named in lblChangeType and saves. If the
    ''' save throws, that area's earlier values are put back. The table is then reloaded under the
    ''' same lock-retry loop as Load, and the Current Settings labels are refreshed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The old values are kept per area, so the Catch puts back only the area being changed.
        Dim RptsPrinterTemp As String = ""
        Dim EnvPrinterTemp As String = ""
        Dim LabelPrinterTemp As String = ""

        Dim RptsTrayTemp As String = ""
        Dim EnvTrayTemp As String = ""
        Dim LabelTrayTemp As String = ""

        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        'Apply Changes
        Select Case lblChangeType.Text
            Case "REPORTS"
                RptsPrinterTemp = lblReportsPrinterData.Text
                RptsTrayTemp = lblReportsTrayData.Text
                lblReportsPrinterData.Text = cboPrintersInstalled.Text
                lblReportsPrinter.Text = cboPrintersInstalled.Text
                ' The printer label gets the picker text, so a chosen printer is stored by its
                ' name and never as ".". The tray label gets DefinePaperSource's member as its
                ' number in text form.
                lblReportsTrayData.Text = DefinePaperSource(cboPrintersInstalled.Text)
            Case "ENVELOPES"
                EnvPrinterTemp = lblEnvelopesPrinterData.Text
                EnvTrayTemp = lblEnvelopesTrayData.Text
                lblEnvelopesPrinterData.Text = cboPrintersInstalled.Text
                lblEnvelopesPrinter.Text = cboPrintersInstalled.Text
                lblEnvelopesTrayData.Text = DefinePaperSource(cboPrintersInstalled.Text)
            Case "LABELS"
                LabelPrinterTemp = lblLabelsPrinterData.Text
                LabelTrayTemp = lblLabelsTrayData.Text
                lblLabelsPrinterData.Text = cboPrintersInstalled.Text
                lblLabelsPrinter.Text = cboPrintersInstalled.Text
                lblLabelsTrayData.Text = DefinePaperSource(cboPrintersInstalled.Text)
        End Select

        Try
            ' Save_Print_Config pulls the label values into the row through their bindings, so the
            ' labels must be set before this call.
            Call Save_Print_Config()
        Catch eX As Exception
            AppendSB(Me.Name.ToString & ": Save")
            AppendSB("Message: " & eX.Message)
            AppendSB("Stack: " & eX.StackTrace)
            LogGSB()
            ' Only the area in lblChangeType has kept values. The other temporaries stay empty and
            ' are not used.
            MsgBox("There was an error while saving your changes:" & vbCrLf & eX.Message.ToString, MsgBoxStyle.OkOnly, "Error Detected")
            'Reset Changes
            Select Case lblChangeType.Text
                Case "REPORTS"
                    lblReportsPrinterData.Text = RptsPrinterTemp
                    lblReportsPrinter.Text = RptsPrinterTemp
                    lblReportsTrayData.Text = RptsTrayTemp
                Case "ENVELOPES"
                    lblEnvelopesPrinterData.Text = EnvPrinterTemp
                    lblEnvelopesPrinter.Text = EnvPrinterTemp
                    lblEnvelopesTrayData.Text = EnvTrayTemp
                Case "LABELS"
                    lblLabelsPrinterData.Text = LabelPrinterTemp
                    lblLabelsPrinter.Text = LabelPrinterTemp
                    lblLabelsTrayData.Text = LabelTrayTemp
            End Select
        End Try
        'Update Current Settings
        Call DecodePaperSource()

        'Reset Change Settings
        cboPaperTray.SelectedIndex = -1
        ' Both pickers are cleared by index and by text so the next change starts blank. The panel
        ' stays disabled until a change menu is chosen again.
        cboPaperTray.Text = ""
        cboPrintersInstalled.SelectedIndex = -1
        cboPrintersInstalled.Text = ""
        pnlChangeSettings.Enabled = False

        ' Reloads from the database so the labels show what was stored, using the same retry rules
        ' and log tags as the form load.
        Try


            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try

                    Call LoadDS()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch eX As Exception
                    If DBException(eX.Message.ToString) Then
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
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & eX.Message)
                        AppendSB("Stack: " & eX.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch eX As Exception
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & eX.Message)
            AppendSB("Stack: " & eX.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eX.Message & vbCrLf & eX.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Puts the connection back on the global SQL settings after the reload, whatever its
            ' outcome.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try
        ' Repeats the label refresh from Load without refilling the printer list, which still
        ' holds the names added at load.
        If DBLockedProceed Then

            'Check for Printer Config
            If Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").Count > 0 Then

                pnlChangeSettings.Enabled = False

                'Populate Current Settings fields
                If lblReportsPrinterData.Text = "." Then
                    lblReportsPrinter.Text = "Use Default Printer"
                Else
                    lblReportsPrinter.Text = lblReportsPrinterData.Text
                End If


                If lblEnvelopesPrinterData.Text = "." Then
                    lblEnvelopesPrinter.Text = "Use Default Printer"
                Else
                    lblEnvelopesPrinter.Text = lblEnvelopesPrinterData.Text
                End If

                If lblLabelsPrinterData.Text = "." Then
                    lblLabelsPrinter.Text = "Use Default Printer"
                Else
                    lblLabelsPrinter.Text = lblLabelsPrinterData.Text
                End If

                Call DecodePaperSource()
            Else
                ProcessingPause = True
                MsgBox("The Tow Administrator was unable to detect the default printer configuraton. Please contact TALVETIA if this problem persists.", MsgBoxStyle.OkOnly, "Missing Printer Configuration")
                ProcessingPause = False
            End If
        Else
            DBLockedFail = True
        End If
        LogGSB()
        ' Same end of a busy section as in Load: only the outermost section clears WorkingBit and
        ' releases the processing object.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Discards pending edits to the current row and closes the change panel without saving.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Restore original record
        Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").CancelCurrentEdit()

        'Reset Change Settings
        cboPaperTray.SelectedIndex = -1
        cboPaperTray.Text = ""
        cboPrintersInstalled.SelectedIndex = -1
        cboPrintersInstalled.Text = ""
        pnlChangeSettings.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears and refills DS_Print_Config1 from the database, then trims it to one row. Open and
    ''' fill errors are logged and shown here and not rethrown. Only a refused CheckDBConnection
    ''' raises an exception, which the callers' retry loops catch.
    ''' </summary>
    Private Sub LoadDS()
        If CheckDBConnection(True) Then
            Try
                OleDbConnection1.Open()
                ' Clearing first makes the fill replace the rows of an earlier load rather than
                ' add to them.
                DS_Print_Config1.Clear()
                DA_Print_Config.Fill(DS_Print_Config1)

                ' CleanConfig(False) works on the rows just loaded and may save. That save finds
                ' the connection already open and, unless KeepDBConnectionOpen is set, closes it
                ' before the Finally here does.
                CleanConfig(False)
            Catch eX As Exception
                AppendSB(Me.Name.ToString & ": LoadDS")
                AppendSB("Message: " & eX.Message)
                AppendSB("Stack: " & eX.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eX.Message & vbCrLf & eX.StackTrace, _
                       MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' Closed even on failure; closing a connection the nested save already closed does
                ' nothing.
                OleDbConnection1.Close()
            End Try
        Else
            Dim eX As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
            Throw eX
        End If
    End Sub

    ''' <summary>
    ''' Writes the pending changes of tbl_PRINT_CONFIG back through DA_Print_Config inside the
    ''' lock-retry loop. Returns True unless the loop ended on a declined wait or a non-lock error.
    ''' Errors are logged and shown inside this method.
    ''' </summary>
    Private Function Save_Print_Config() As Boolean
        Save_Print_Config = False

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Pulls pending values from the bound labels into the row; without this,
                    ' GetChanges would miss them.
                    ' The labels' text into the row first, as .NET's EndCurrentEdit does (Mono's writes none).
                    For Each b As Binding In Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").Bindings
                        b.WriteValue()
                    Next
                    ' EndCurrentEdit commits the row edit so that GetChanges sees it.
                    Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").EndCurrentEdit()

                    Dim DS_Print_Config2 As New DS_Print_Config
                    ' GetChanges returns Nothing when no row changed, and then no database work is
                    ' done.
                    DS_Print_Config2 = DS_Print_Config1.GetChanges
                    If Not DS_Print_Config2 Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If

                                ' Only the changed rows go to the adapter. Merging them back and
                                ' calling AcceptChanges clears the changed state, so a later save
                                ' without edits sends nothing.
                                DA_Print_Config.Update(DS_Print_Config2)

                                DS_Print_Config1.Merge(DS_Print_Config2)
                                DS_Print_Config1.AcceptChanges()
                            Else
                                ' A refused CheckDBConnection is raised as an exception so it
                                ' reaches the retry handler below like any other failure.
                                Dim eX As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw eX
                            End If
                        Catch eX As Exception
                            Throw eX
                        Finally
                            ' The connection stays open after the save only when
                            ' KeepDBConnectionOpen is set.
                            If Not KeepDBConnectionOpen Then
                                OleDbConnection1.Close()
                            End If
                        End Try

                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch eX As Exception
                    ' Same lock handling as Load. A non-lock error is logged and rethrown to the
                    ' outer Catch, which logs it again and shows a dialog.
                    If DBException(eX.Message.ToString) Then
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
                        AppendSB(Me.Name.ToString & ": Save_Print_Config")
                        AppendSB("Message: " & eX.Message)
                        AppendSB("Stack: " & eX.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw eX
                    End If
                Finally
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch eX As Exception
            AppendSB(Me.Name.ToString & ": Save_Print_Config")
            AppendSB("Message: " & eX.Message)
            AppendSB("Stack: " & eX.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & eX.Message & vbCrLf & eX.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is False after a declined wait or a non-lock error, and then the
        ' function returns False.
        If DBLockedProceed Then
            Save_Print_Config = True
        Else

        End If
    End Function

    ''' <summary>
    ''' Reset has two modes. With CUSTOM in the printer picker, it only refills the tray list with
    ''' the twelve generic names. Otherwise it points all three areas at the default printer and
    ''' Auto, saves, and decodes the trays again.
    ''' </summary>
    Private Sub mnuReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReset.Click
        'Reset
        WorkingBit = True
        XProcessCount += 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If


        If cboPrintersInstalled.Text = "CUSTOM" Then
            'Reset Custom Paper Tray List
            cboPaperTray.Items.Clear()
            cboPaperTray.Items.Add("Auto")
            cboPaperTray.Items.Add("Cassette")
            cboPaperTray.Items.Add("Envelope")
            cboPaperTray.Items.Add("EnvManual")
            cboPaperTray.Items.Add("LargeCapacity")
            cboPaperTray.Items.Add("LargeFmt")
            cboPaperTray.Items.Add("Lower")
            cboPaperTray.Items.Add("Manual")
            cboPaperTray.Items.Add("Middle")
            cboPaperTray.Items.Add("SmallFmt")
            cboPaperTray.Items.Add("Tractor")
            cboPaperTray.Items.Add("Upper")
        Else
            ' Auto goes into the labels as its number in text form, the same form
            ' DefinePaperSource produces, so DecodePaperSource maps it back to Auto.
            lblReportsTrayData.Text = CrystalDecisions.Shared.PaperSource.Auto
            lblReportsPrinterData.Text = "."
            lblReportsPrinter.Text = "Use Default Printer"
            lblLabelsTrayData.Text = CrystalDecisions.Shared.PaperSource.Auto
            lblLabelsPrinterData.Text = "."
            lblLabelsPrinter.Text = "Use Default Printer"
            lblEnvelopesTrayData.Text = CrystalDecisions.Shared.PaperSource.Auto
            lblEnvelopesPrinterData.Text = "."
            lblEnvelopesPrinter.Text = "Use Default Printer"

            ' Save_Print_Config picks up these label values through their bindings and writes
            ' them.
            Call Save_Print_Config()

            Call DecodePaperSource()
        End If
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub


    ''' <summary>
    ''' Reports and envelopes start with the tray picker and Save disabled. Picking a printer fills
    ''' and enables the tray list, and picking a tray enables Save.
    ''' </summary>
    Private Sub mnuChangeReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeReports.Click
        lblChangeType.Text = "REPORTS"
        pnlChangeSettings.Enabled = True
        cboPaperTray.Enabled = False
        btnSave.Enabled = False
        lblTrayDescription.Text = ""
    End Sub

    Private Sub mnuChangeEnvelopes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeEnvelopes.Click
        lblChangeType.Text = "ENVELOPES"
        pnlChangeSettings.Enabled = True
        cboPaperTray.Enabled = False
        btnSave.Enabled = False
        lblTrayDescription.Text = ""
    End Sub

    ''' <summary>
    ''' Labels never choose a tray: the tray is fixed at Auto, the picker is disabled and Save is
    ''' enabled at once. cboPrintersInstalled_SelectedIndexChanged also skips loading trays for
    ''' labels.
    ''' </summary>
    Private Sub mnuChangeLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeLabels.Click
        lblChangeType.Text = "LABELS"
        pnlChangeSettings.Enabled = True
        ' With the picker text set to Auto, DefinePaperSource returns Auto for labels.
        cboPaperTray.Text = "Auto"
        cboPaperTray.Enabled = False
        btnSave.Enabled = True
        lblTrayDescription.Text = ""
    End Sub

    ''' <summary>
    ''' Any tray choice enables Save and shows a description. Generic names get fixed text, the
    ''' listed headings and the separator clear it, and any other entry is described as one of the
    ''' printer's own trays.
    ''' </summary>
    Private Sub cboPaperTray_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaperTray.SelectedIndexChanged
        btnSave.Enabled = True
        Select Case cboPaperTray.Text
            Case "Auto"
                lblTrayDescription.Text = "Prints from to the tray the printer auto-selects"
            Case "Cassette"
                lblTrayDescription.Text = "Prints from the cassette tray, if available"
            Case "Envelope"
                lblTrayDescription.Text = "Prints from the envelope tray, if available"
            Case "EnvManual"
                lblTrayDescription.Text = "Prints from the manual envelop feed, if available"
            Case "LargeCapacity"
                lblTrayDescription.Text = "Prints from the large capacity paper tray, if available"
            Case "LargeFmt"
                lblTrayDescription.Text = "Prints from the large format paper tray, if available"
            Case "Lower"
                lblTrayDescription.Text = "Prints from lower paper tray, if available"
            Case "Manual"
                lblTrayDescription.Text = "Prints from the manual paper feed, if available"
            Case "Middle"
                lblTrayDescription.Text = "Prints from the middle paper tray, if available"
            Case "SmallFmt"
                lblTrayDescription.Text = "Prints from the small format paper tray, if available"
            Case "Tractor"
                lblTrayDescription.Text = "Prints from the tractor feed, if available"
            Case "Upper"
                lblTrayDescription.Text = "Prints from the upper paper tray, if available"
            Case "UNDEFINED SOURCES:", "DEFINED SOURCES:", "(FOR REFERENCE ONLY)", "-"
                lblTrayDescription.Text = ""
            Case Else
                lblTrayDescription.Text = "This is an identified tray by your printer"
        End Select
    End Sub

    ''' <summary>
    ''' For reports and envelopes, picking a printer refills the tray list from that printer; 1 is
    ''' passed for True.
    ''' </summary>
    Private Sub cboPrintersInstalled_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrintersInstalled.SelectedIndexChanged
        If lblChangeType.Text <> "LABELS" Then
            Call LoadPaperSource(cboPrintersInstalled.Text, 1)
        End If
    End Sub

    ''' <summary>
    ''' Flips the portrait-envelope option and rewrites both lines of PrintParam.txt, taking the
    ''' second line from gvDisablePrintMGR so the print-manager value is kept.
    ''' </summary>
    Private Sub mnuPortaitEnvelopes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPortaitEnvelopes.Click
        Try
            If mnuPortaitEnvelopes.Checked Then
                PortraitEnv = False
                mnuPortaitEnvelopes.Checked = False

                Dim smWriter As New System.IO.StreamWriter(CurDir() & "\PrintParam.txt")
                smWriter.WriteLine("False")
                smWriter.WriteLine(gvDisablePrintMGR.ToString)
                smWriter.Close()
            Else
                PortraitEnv = True
                mnuPortaitEnvelopes.Checked = True

                Dim smWriter As New System.IO.StreamWriter(CurDir() & "\PrintParam.txt")
                smWriter.WriteLine("True")
                smWriter.WriteLine(gvDisablePrintMGR.ToString)
                smWriter.Close()
            End If
        Catch eX As Exception
            ' A failed write leaves PortraitEnv False and is only logged.
            PortraitEnv = False
            AppendSB(Me.Name.ToString & ": Portrait Env Menu")
            AppendSB("Message: " & eX.Message)
            AppendSB("Stack: " & eX.StackTrace)
            LogGSB()

        End Try
    End Sub

    ''' <summary>
    ''' Flips the print-manager switch and rewrites PrintParam.txt, taking the first line from
    ''' PortraitEnv so the portrait value is kept.
    ''' </summary>
    Private Sub mnuDisablePrintMGR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisablePrintMGR.Click
        Try
            If mnuDisablePrintMGR.Checked Then
                gvDisablePrintMGR = False
                mnuDisablePrintMGR.Checked = False

                Dim smWriter As New System.IO.StreamWriter(CurDir() & "\PrintParam.txt")
                smWriter.WriteLine(PortraitEnv.ToString)
                smWriter.WriteLine("False")
                smWriter.Close()
            Else
                gvDisablePrintMGR = True
                mnuDisablePrintMGR.Checked = True

                Dim smWriter As New System.IO.StreamWriter(CurDir() & "\PrintParam.txt")
                smWriter.WriteLine(PortraitEnv.ToString)
                smWriter.WriteLine("True")
                smWriter.Close()
            End If
        Catch eX As Exception
            TestMode = False
            AppendSB(Me.Name.ToString & ": Disable Print MGR Menu")
            AppendSB("Message: " & eX.Message)
            AppendSB("Stack: " & eX.StackTrace)
            LogGSB()

        End Try
    End Sub

    ''' <summary>
    ''' Keeps tbl_PRINT_CONFIG at exactly one row. With none, it adds a row holding "." and Auto for
    ''' each area, the same values Reset writes, and saves it. With more than one, it removes all
    ''' but the first and saves. parLoad loads the table first; a load that fails is only logged,
    ''' and nothing is added.
    ''' </summary>
    Private Sub CleanConfig(ByVal parLoad As Boolean)
        'Get Count of Config
        Try
            ' LoadDS already calls CleanConfig(False), so with parLoad the count below sees a
            ' table that has already been trimmed or seeded.
            If parLoad Then
                Call LoadDS()
            End If
            ' The count is taken through the form's binding to the table.
            Dim cnt As Integer = Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").Count
            If cnt < 1 Then
                DS_Print_Config1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", CrystalDecisions.Shared.PaperSource.Auto, _
                                                                         ".", CrystalDecisions.Shared.PaperSource.Auto, _
                                                                         ".", CrystalDecisions.Shared.PaperSource.Auto)
                Call Save_Print_Config()
            Else
                ' Rows are removed from the last index down to 1, so each removal leaves the
                ' indexes still to remove unchanged. Example: 3 rows give cnt 2, then index 2 and
                ' index 1 are removed and index 0 is kept.
                cnt -= 1
                If cnt > 0 Then
                    Do While cnt > 0
                        Me.BindingContext(DS_Print_Config1, "tbl_PRINT_CONFIG").RemoveAt(cnt)
                        cnt -= 1
                    Loop
                    ' The save runs its own lock-retry loop on the shared flags, even when
                    ' CleanConfig is called from within LoadDS.
                    Call Save_Print_Config()
                End If
            End If
        Catch eX As Exception
            ' Failures are only logged, so the caller carries on with the table as it is.
            AppendSB(Me.Name.ToString & ": CleanConfig")
            AppendSB("Message: " & eX.Message)
            AppendSB("Stack: " & eX.StackTrace)
            LogGSB()

        End Try
    End Sub

End Class
