' Prints a commission report for the driver picked in COMcboEmployee over the range of the two
' date pickers. The click handler first reads printer and tray settings from the first
' print-config row, seeding and saving a placeholder row if the table is empty. Printing goes
' ahead only when at least one printer is installed. It builds a date-filtered query for the
' configured database type and loads rows with a positive amount. It works out each row's rate and
' amount due, saves them, and sends the dataset to a Crystal report. XProcessCount and WorkingBit
' are shared with other work so that overlapping runs start and clear the progress alert only
' once.
Imports CrystalDecisions.Shared

Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    Private Sub COMbtnPrint_Click(sender As Object, e As EventArgs) Handles COMbtnPrint.Click
        Dim _PrinterName As String = ""
        Dim _TrayName As PaperSource
        Dim _EnvPrinterName As String = ""
        Dim _TrayName_Env As PaperSource
        Dim _LabelPrinterName As String = ""
        Dim _TrayName_Lbl As PaperSource
        'Check for Env/Labels in Print config!
        Try
            ' When no config row exists, a placeholder row is added, saved and reloaded, so the
            ' read below finds a row instead of falling straight to the defaults branch.
            If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
            Else
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Save_tbl_PRINT_CONFIG()
                Load_tbl_PRINT_CONFIG()
            End If

            ' Only row 0 is read. A stored "." means "not set" and becomes an empty printer name
            ' or PaperSource.Auto; any other tray value is handed to SetTray with the target
            ' variable.
            If BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If CStr(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString) = "." Then
                    _PrinterName = ""
                Else
                    _PrinterName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If

                If CStr(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString) = "." Then
                    _TrayName = PaperSource.Auto
                Else
                    SetTray(_TrayName, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY)
                End If

                If CStr(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString) = "." Then
                    _EnvPrinterName = ""
                Else
                    _EnvPrinterName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If

                If CStr(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString) = "." Then
                    _TrayName_Env = PaperSource.Auto
                Else
                    SetTray(_TrayName_Env, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY)
                End If

                If CStr(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString) = "." Then
                    _LabelPrinterName = ""
                Else
                    _LabelPrinterName = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If

                If CStr(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString) = "." Then
                    _TrayName_Lbl = PaperSource.Auto
                Else
                    SetTray(_TrayName_Lbl, DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY)
                End If
            Else
                ' Reached only if the table is still empty after the save and reload above.
                _PrinterName = ""
                SetTray(_TrayName, PaperSource.Auto)
                _EnvPrinterName = ""
                SetTray(_TrayName_Env, PaperSource.Auto)
                _LabelPrinterName = ""
                SetTray(_TrayName_Lbl, PaperSource.Auto)
            End If
        Catch ex As Exception
            ' A failure reading the config is logged but does not stop printing; values not yet
            ' assigned keep their initial state.
            AppendSB(Name.ToString & ": COM Print (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

        Dim _PD As New System.Drawing.Printing.PrintDocument
        ' The printer count gates everything else; with no installed printers the user just gets
        ' the error in the Else branch.
        Dim _PrinterCount As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count()
        If _PrinterCount > 0 Then
            ' XProcessCount counts overlapping runs. Only the run that brings it to 1 resets the
            ' splash progress and starts the alert, and the Finally block undoes this.
            WorkingBit = True
            XProcessCount += 1
            Dim XProcessingAlert As ClassXProcessing = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessingAlert.Start()
            End If
            Try
            Dim _CheckOK As Boolean = False
            ' An empty driver box skips the query and print but still goes through Finally.
            If COMcboEmployee.Text <> "" Then
                AppendSB("Print Commission Report...")
                _CheckOK = True
            Else
                AppendSB("Driver not specified.")
                _CheckOK = False
                ProcessingPause = True
                MsgBox("Driver not specified", MsgBoxStyle.OkOnly, "Print Commission Report")
                ProcessingPause = False
            End If

            If _CheckOK Then
                ' The dates become yyyyMMdd strings so they compare correctly as text. For
                ' example, 5 March 2024 gives "5", "3" and "2024"; the day and month checks
                ' compare as numbers and pad them to "05" and "03", giving "20240305".
                Dim _Day1 As String = DatePart(DateInterval.Day, COMdtpStart.Value)
                Dim _Month1 As String = DatePart(DateInterval.Month, COMdtpStart.Value)
                Dim _Year1 As String = DatePart(DateInterval.Year, COMdtpStart.Value)
                Dim _Day2 As String = DatePart(DateInterval.Day, COMdtpEnd.Value)
                Dim _Month2 As String = DatePart(DateInterval.Month, COMdtpEnd.Value)
                Dim _Year2 As String = DatePart(DateInterval.Year, COMdtpEnd.Value)
                If _Day1 < 10 Then _Day1 = "0" & _Day1
                If _Month1 < 10 Then _Month1 = "0" & _Month1
                If _Day2 < 10 Then _Day2 = "0" & _Day2
                If _Month2 < 10 Then _Month2 = "0" & _Month2
                ' Each branch filters on the driver, the date as yyyyMMdd text and a positive
                ' amount. "SQL" uses CONVERT style 112, while "MDE" and any other type build the
                ' same text with FORMAT. Single quotes in the driver text are doubled to keep the
                ' literal intact.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_DRIVER_ID = '" & COMcboEmployee.Text.Replace("'", "''") & "') AND (FORMAT(YEAR(COMMISSION_DATE), '000#') & FORMAT(MONTH(COMMISSION_DATE), '0#') & FORMAT(DAY(COMMISSION_DATE), '0#')) BETWEEN '" & _Year1 & _Month1 & _Day1 & "' AND '" & _Year2 & _Month2 & _Day2 & "' AND (COMMISSION_AMOUNT > 0)"
                    Case "SQL"
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_DRIVER_ID = '" & COMcboEmployee.Text.Replace("'", "''") & "') AND (CONVERT(VARCHAR, COMMISSION_DATE, 112)) BETWEEN '" & _Year1 & _Month1 & _Day1 & "' AND '" & _Year2 & _Month2 & _Day2 & "' AND (COMMISSION_AMOUNT > 0)"
                    Case Else
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_DRIVER_ID = '" & COMcboEmployee.Text.Replace("'", "''") & "') AND (FORMAT(YEAR(COMMISSION_DATE), '000#') & FORMAT(MONTH(COMMISSION_DATE), '0#') & FORMAT(DAY(COMMISSION_DATE), '0#')) BETWEEN '" & _Year1 & _Month1 & _Day1 & "' AND '" & _Year2 & _Month2 & _Day2 & "' AND (COMMISSION_AMOUNT > 0)"
                End Select

                AppendSB("Load Commission Data...")
                ' Clearing first keeps rows from an earlier driver or range out of the report.
                DS_tbl_COMMISSION1.Clear()
                Load_tbl_COMMISSION()

                If BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                    Dim _RateID As Integer
                    Dim _Rate As Single
                    Dim _Extended As Single
                    Dim _TripCount As Integer = 0
                    ' The binding position is kept equal to the row index so EndCurrentEdit
                    ' commits the row just edited.
                    BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = _TripCount
                    Dim _MaxCount As Integer = BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
                    AppendSB("Parse Commission Data...")
                    ' The maximum is the row count plus 2, and each row adds one step.
                    SplashProgressMax = _MaxCount + 2
                    SplashProgress = 1
                    Do While _TripCount < _MaxCount
                        _RateID = DS_tbl_COMMISSION1.tbl_COMMISSION(_TripCount).COMMISSION_RATE_ID
                        ' A rate ID of 0 means the driver's own EMPLOYEE_RATE is used; otherwise
                        ' the rate comes from the rate table. Both are stored as percentages, so a
                        ' rate of 15 on an amount of 200 gives _Rate 0.15 and a due amount of 30.
                        ' If no row matches, Select(...)(0) throws and only Finally runs.
                        If _RateID = 0 Then
                            _Rate = CDbl(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE.Select("EMPLOYEE_CODE = '" & COMcboEmployee.Text.Replace("'", "''") & "'")(0)("EMPLOYEE_RATE")) / 100
                        Else
                            _Rate = CDbl(DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.Select("COMMISSION_RATE_ID = " & _RateID)(0)("COMMISSION_RATE_RATE")) / 100
                        End If
                        _Extended = Convert.ToSingle(DS_tbl_COMMISSION1.tbl_COMMISSION(_TripCount).COMMISSION_AMOUNT) * _Rate
                        DS_tbl_COMMISSION1.tbl_COMMISSION(_TripCount).COMMISSION_RATE = _Rate
                        DS_tbl_COMMISSION1.tbl_COMMISSION(_TripCount).COMMISSION_DUE = _Extended
                        BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                        _TripCount += 1
                        BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = _TripCount
                        SplashProgress += 1
                    Loop
                    ' The computed rates and due amounts are saved before printing, so the stored
                    ' rows match what the report shows.
                    Save_tbl_COMMISSION()
                    AppendSB("Print Results...")
                    ' The report is bound to the whole commission dataset. The tray is set only
                    ' when it is not Auto. PrintToPrinter(1, 1, 0, 0) prints one collated copy,
                    ' where start and end pages of 0 mean all pages.
                    Dim _CR_Print_Report As New TowAdmin.CR_XI_ROI_COMMISSION
                    _CR_Print_Report.SetDataSource(DS_tbl_COMMISSION1)
                    _CR_Print_Report.PrintOptions.PrinterName = _PrinterName
                    If _TrayName <> PaperSource.Auto Then SetTray(_CR_Print_Report.PrintOptions.PaperSource, _TrayName)
                    _CR_Print_Report.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    _CR_Print_Report.PrintToPrinter(1, 1, 0, 0)
                    AppendSB("Report Complete!")
                Else
                    AppendSB("No commission entries found")
                    ' ProcessingPause is held true while the message box is open and reset after
                    ' it closes.
                    ProcessingPause = True
                    MsgBox("No commission entries found for this driver.", MsgBoxStyle.OkOnly, "Generate Commission Report")
                    ProcessingPause = False
                End If

            End If
            Finally
            ' The log is flushed on every path. Only the last active run clears WorkingBit and
            ' releases the alert; the counter is clamped at 0 so it cannot go negative.
            LogGSB()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessingAlert = Nothing
                GC.Collect()
            End If
            End Try
        Else
            ' The failure is logged and shown with both pause flags raised, and DBLockedFail is
            ' set.
            DBLockedFail = True
            AppendSB(Name.ToString & ": No Printer Detected")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If
    End Sub

    Private Sub COMcboEmployee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles COMcboEmployee.SelectedIndexChanged
        ' The name label is shown on a user selection but not while SubFormLoading fills the box.
        If Not SubFormLoading Then COMlblEmployeeName.Visible = True
    End Sub

End Class
