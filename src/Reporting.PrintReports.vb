' Prints the daily income, activity sales, charge sales and dispatch reports for the Reporting
' form through Crystal Reports, with each method following the same path. A method first makes
' sure the print configuration data set has a row. If it is empty, it seeds one with placeholder
' values and saves and reloads it. It then turns row 0 into printer names and paper trays, where
' "." means an empty name and a tray of 7 means keep the report's own paper source. Only when at
' least one printer is installed does it call a matching data method, and only if that returns
' True does it bind a report class and send one landscape copy to the default printer.
' Configuration errors are logged and printing goes on; print errors are logged and also shown in
' a message box.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Data set bound as the source of the income, activity sales and charge sales reports, handed
    ''' to SetDataSource right after DailyIncome, ActivitySales or ChargeSales returns True.
    ''' </summary>
    Friend WithEvents DS_cds_INCOME1 As TowAdmin.DS_cds_INCOME
    ''' <summary>
    ''' Holds the print configuration. Only row 0 of tbl_PRINT_CONFIG is read, and the seeded
    ''' placeholders are "." for printer columns and "7" for tray columns.
    ''' </summary>
    Friend WithEvents DS_tbl_PRINT_CONFIG1 As TowAdmin.DS_tbl_PRINT_CONFIG
#End Region


    ''' <summary>
    ''' printLong picks the layout: True prints CR_XI_CDR_INCOME and False prints CR_XI_CDR_INCOME1.
    ''' Both get the same data set, printer, tray and orientation.
    ''' </summary>
    Private Sub PrintDailyIncome(ByVal printLong As Boolean)
        Dim p_default_printer As String = ""
        ' Declared without a value, so it holds the enum's zero until assigned. If the
        ' configuration block throws first, that zero is not 7 and is passed to SetTray when
        ' printing.
        Dim p_default_tray As PaperSource
        Dim p_env_printer As String = ""
        Dim p_env_tray As PaperSource
        Dim p_label_printer As String = ""
        Dim p_label_tray As PaperSource
        Try
            ' Counts the table's rows through the form's BindingContext. Zero rows means there is
            ' no configuration row to read yet.
            If Not Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' Seeds one row of placeholders, three "." printer entries and three "7" tray
                ' entries, so each read below takes its default branch.
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                ' The row is saved and then reloaded before the count is taken again below.
                Call Save_tbl_PRINT_CONFIG()
                Call Load_tbl_PRINT_CONFIG()
            End If
            ' Re-checked after the save and load instead of assuming the seeded row survived them.
            ' If it did not, the Else branch supplies the same defaults directly.
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' "." stands for a blank printer name and is turned back into an empty string
                ' here.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    p_default_printer = ""
                Else
                    p_default_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    ' 7 is the marker for leaving the tray alone; the print step compares against
                    ' it before touching the report's paper source.
                    p_default_tray = 7
                Else
                    ' A non-"." tray goes through CInt, so "3" gives 3. A non-numeric value
                    ' throws, lands in the Catch below and leaves the later fields unassigned.
                    SetTray(p_default_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY))
                End If
                ' The ENV and LABEL columns follow the same "." and CInt rules as the DEFAULT
                ' pair.
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    p_env_printer = ""
                Else
                    p_env_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    p_env_tray = 7
                Else
                    SetTray(p_env_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    p_label_printer = ""
                Else
                    p_label_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    p_label_tray = 7
                Else
                    SetTray(p_label_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY))
                End If
            Else
                ' Fallback when the table is still empty after seeding: empty names and tray 7 for
                ' all three pairs, set through SetTray rather than by direct assignment.
                p_default_printer = ""
                SetTray(p_default_tray, 7)
                p_env_printer = ""
                SetTray(p_env_tray, 7)
                p_label_printer = ""
                SetTray(p_label_tray, 7)
            End If
        Catch ex As Exception
            ' Configuration failures are only logged, and the method still goes on to print with
            ' whatever values were assigned before the exception. The "(1)" tag separates this
            ' block from the print block in the log.
            AppendSB(Me.Name.ToString & ": PrintDailyIncome (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Dim defaultPrinter As New Printing.PrintDocument
        ' With no installed printers the report step is skipped silently, and DailyIncome is never
        ' called.
        Dim intCount As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        If intCount > 0 Then
            Dim dataFound As Boolean = False
            ' A False result means nothing is printed and no message is shown.
            dataFound = DailyIncome()
            If dataFound Then
                AppendSB("Scan Complete, Printing Results")
                Try
                    If printLong Then
                        ' Using disposes the report document once printing returns, including when
                        ' PrintToPrinter throws.
                        Using view As New CR_XI_CDR_INCOME
                        ' Bound after DailyIncome has run, so the report prints whatever
                        ' DS_cds_INCOME1 holds at this point.
                        view.SetDataSource(DS_cds_INCOME1)
                        ' An empty name here comes from a "." in the configuration, the fallback
                        ' branch, or an exception before assignment.
                        view.PrintOptions.PrinterName = p_default_printer
                        ' Tray 7 keeps the report's own paper source. Any other value, such as 3
                        ' read from the row, is applied through SetTray.
                        If Not p_default_tray = 7 Then
                            SetTray(view.PrintOptions.PaperSource, CInt(p_default_tray))
                        End If
                        view.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                        ' One copy, collated, with start and end page both 0, which Crystal
                        ' Reports treats as the whole report.
                        view.PrintToPrinter(1, True, 0, 0)
                        End Using
                    Else
                        ' Same settings as the long layout; only the report class differs.
                        Using view As New CR_XI_CDR_INCOME1
                        view.SetDataSource(DS_cds_INCOME1)
                        view.PrintOptions.PrinterName = p_default_printer
                        If Not p_default_tray = 7 Then
                            SetTray(view.PrintOptions.PaperSource, CInt(p_default_tray))
                        End If
                        view.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                        view.PrintToPrinter(1, True, 0, 0)
                        End Using
                    End If
                Catch ex As Exception
                    ' "(3)" marks the print block of this method in the log.
                    AppendSB(Me.Name.ToString & ": Print (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' Both pause flags are raised only while the modal message box is open and are
                    ' cleared as soon as it is dismissed.
                    ProcessingPause = True
                    SplashPause = True
                    ' The box shows the message and stack trace, titled with the form's caption
                    ' followed by " Error".
                    MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same configuration and printer checks as PrintDailyIncome, but the data comes from
    ''' ActivitySales and there is a single report layout.
    ''' </summary>
    Private Sub PrintActivitySales()
        Dim p_default_printer As String = ""
        Dim p_default_tray As PaperSource
        Dim p_env_printer As String = ""
        Dim p_env_tray As PaperSource
        Dim p_label_printer As String = ""
        Dim p_label_tray As PaperSource
        Try
            ' Repeats the seeding, save and reload of PrintDailyIncome, so whichever of these
            ' methods first meets an empty table adds the placeholder row.
            If Not Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Call Save_tbl_PRINT_CONFIG()
                Call Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    p_default_printer = ""
                Else
                    p_default_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    p_default_tray = 7
                Else
                    ' As in PrintDailyIncome, a non-numeric tray value throws here and skips the
                    ' remaining reads.
                    SetTray(p_default_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    p_env_printer = ""
                Else
                    p_env_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    p_env_tray = 7
                Else
                    SetTray(p_env_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    p_label_printer = ""
                Else
                    p_label_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    p_label_tray = 7
                Else
                    SetTray(p_label_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY))
                End If
            Else
                p_default_printer = ""
                SetTray(p_default_tray, 7)
                p_env_printer = ""
                SetTray(p_env_tray, 7)
                p_label_printer = ""
                SetTray(p_label_tray, 7)
            End If
        Catch ex As Exception
            ' Logged under this method's name with block tag (1). A failure here does not stop the
            ' print attempt below.
            AppendSB(Me.Name.ToString & ": PrintActivitySales (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Dim defaultPrinter As New Printing.PrintDocument
        Dim intCount As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        ' No installed printers means ActivitySales is not called and nothing is reported to the
        ' user.
        If intCount > 0 Then
            Dim dataFound As Boolean = False
            ' ActivitySales must return True for anything to print, and the report is still bound
            ' to DS_cds_INCOME1.
            dataFound = ActivitySales()
            If dataFound Then
                AppendSB("Scan Complete, Printing Results")
                Try
                    Using view As New CR_XI_CDR_ACTIVITY_SALES
                    view.SetDataSource(DS_cds_INCOME1)
                    view.PrintOptions.PrinterName = p_default_printer
                    ' The same tray-7 rule as the other methods decides whether the report's paper
                    ' source is overridden.
                    If Not p_default_tray = 7 Then
                        SetTray(view.PrintOptions.PaperSource, CInt(p_default_tray))
                    End If
                    view.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    ' One collated copy of every page, as in PrintDailyIncome.
                    view.PrintToPrinter(1, True, 0, 0)
                    End Using
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": PrintActivitySales (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' The pause flags bracket only the modal error box.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows PrintActivitySales step for step, including the CR_XI_CDR_ACTIVITY_SALES report
    ''' class. Only the data call and the log tags differ.
    ''' </summary>
    Private Sub PrintChargeSales()
        Dim p_default_printer As String = ""
        Dim p_default_tray As PaperSource
        Dim p_env_printer As String = ""
        Dim p_env_tray As PaperSource
        Dim p_label_printer As String = ""
        Dim p_label_tray As PaperSource
        Try
            If Not Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                ' Seeds the same placeholder row when the table is empty, then saves and reloads
                ' it.
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Call Save_tbl_PRINT_CONFIG()
                Call Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    p_default_printer = ""
                Else
                    p_default_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    p_default_tray = 7
                Else
                    SetTray(p_default_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    p_env_printer = ""
                Else
                    p_env_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    p_env_tray = 7
                Else
                    SetTray(p_env_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    p_label_printer = ""
                Else
                    p_label_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    p_label_tray = 7
                Else
                    SetTray(p_label_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY))
                End If
            Else
                p_default_printer = ""
                SetTray(p_default_tray, 7)
                p_env_printer = ""
                SetTray(p_env_tray, 7)
                p_label_printer = ""
                SetTray(p_label_tray, 7)
            End If
        Catch ex As Exception
            ' Configuration failures are logged under tag (1) and printing still proceeds with the
            ' values assigned so far.
            AppendSB(Me.Name.ToString & ": PrintChargeSales (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Dim defaultPrinter As New Printing.PrintDocument
        Dim intCount As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        If intCount > 0 Then
            Dim dataFound As Boolean = False
            ' ChargeSales decides whether printing happens. Whatever DS_cds_INCOME1 holds when it
            ' returns True is what the shared layout prints.
            dataFound = ChargeSales()
            If dataFound Then
                AppendSB("Scan Complete, Printing Results")
                Try
                    Using view As New CR_XI_CDR_ACTIVITY_SALES
                    view.SetDataSource(DS_cds_INCOME1)
                    view.PrintOptions.PrinterName = p_default_printer
                    ' The tray is overridden only when the configured value is not 7.
                    If Not p_default_tray = 7 Then
                        SetTray(view.PrintOptions.PaperSource, CInt(p_default_tray))
                    End If
                    view.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    view.PrintToPrinter(1, True, 0, 0)
                    End Using
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": PrintChargeSales (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' The flags are raised around the modal message box and lowered after it
                    ' closes.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same configuration handling as the other print methods, but prints the dispatch report from
    ''' DS_tbl_DISPATCH1 instead of DS_cds_INCOME1.
    ''' </summary>
    Private Sub PrintDispatchReport()
        Dim p_default_printer As String = ""
        Dim p_default_tray As PaperSource
        Dim p_env_printer As String = ""
        Dim p_env_tray As PaperSource
        Dim p_label_printer As String = ""
        Dim p_label_tray As PaperSource
        Try
            ' An empty configuration table is seeded, saved and reloaded exactly as in the other
            ' print methods.
            If Not Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG.Addtbl_PRINT_CONFIGRow(".", "7", ".", "7", ".", "7")
                Call Save_tbl_PRINT_CONFIG()
                Call Load_tbl_PRINT_CONFIG()
            End If
            If Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").Count > 0 Then
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString = "." Then
                    p_default_printer = ""
                Else
                    p_default_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY.ToString = "." Then
                    p_default_tray = 7
                Else
                    SetTray(p_default_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_DEFAULT_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString = "." Then
                    p_env_printer = ""
                Else
                    p_env_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY.ToString = "." Then
                    p_env_tray = 7
                Else
                    SetTray(p_env_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_ENV_TRAY))
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString = "." Then
                    p_label_printer = ""
                Else
                    p_label_printer = DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_PRINTER.ToString
                End If
                If DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY.ToString = "." Then
                    p_label_tray = 7
                Else
                    SetTray(p_label_tray, CInt(DS_tbl_PRINT_CONFIG1.tbl_PRINT_CONFIG(0).PRINT_LABEL_TRAY))
                End If
            Else
                p_default_printer = ""
                SetTray(p_default_tray, 7)
                p_env_printer = ""
                SetTray(p_env_tray, 7)
                p_label_printer = ""
                SetTray(p_label_tray, 7)
            End If
        Catch ex As Exception
            ' A failure while reading the configuration is logged under tag (1) and does not stop
            ' the print attempt.
            AppendSB(Me.Name.ToString & ": PrintDispatchReport (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Dim defaultPrinter As New Printing.PrintDocument
        Dim intCount As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        If intCount > 0 Then
            Dim dataFound As Boolean = False
            ' DispatchReportActual is called with an empty string, and its True result gates
            ' printing as in the other methods.
            dataFound = DispatchReportActual("")
            If dataFound Then
                AppendSB("Scan Complete, Printing Results")
                Try

                    Using view As New CR_XI_CDR_DISPATCH
                    ' This report is the only one in these methods bound to DS_tbl_DISPATCH1.
                    view.SetDataSource(DS_tbl_DISPATCH1)
                    view.PrintOptions.PrinterName = p_default_printer
                    If Not p_default_tray = 7 Then
                        SetTray(view.PrintOptions.PaperSource, CInt(p_default_tray))
                    End If
                    view.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    ' One collated copy of the whole report, in landscape, as with the other
                    ' reports.
                    view.PrintToPrinter(1, True, 0, 0)
                    End Using

                Catch ex As Exception
                    ' This method tags its print failure (2), where the other three use (3).
                    AppendSB(Me.Name.ToString & ": PrintDispatchReport (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' The pause flags are held only while the error box is shown.
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

End Class
