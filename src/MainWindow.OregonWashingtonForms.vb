' Handles menu clicks that each set up a report and show it in a modal PRINT_VIEW dialog, passing
' everything through shared class-level settings rather than arguments. The per-form handlers ask
' for an invoice number, build a WHERE clause on tbl_IMPOUNDS.INVOICE_NUMBER with single quotes
' doubled, and store the select text returned by IMPPrintInvoiceNumber. The AVR handlers instead
' build a fixed filter over unprinted abandoned rows, picking boolean literals by
' SQL_DatabaseType, and call UpdateAbandoned or its Advance variants around the dialog. In every
' handler the report settings are assigned before ShowDialog, TimerBypass is raised only while the
' dialog is open, and per-invoice state such as RCReportNumber is cleared once it closes. Each
' handler records an opening and a closing entry with AppendSB, then calls LogGSB last.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Sends the 735-501 report with PrintPrev set to False, whereas mnuOR501_Click further down
    ''' uses the same report with PrintPrev set to True; the two handlers differ in nothing else but
    ''' their log text.
    ''' </summary>
    Private Sub mnuOR501Print_Click(sender As Object, e As EventArgs) Handles mnuOR501Print.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - Print 735-501")

        ' All four settings are class-level values read after the dialog opens, so they must be
        ' assigned before ShowDialog; a value left over from an earlier click would otherwise be
        ' used.
        PrintPrev = False
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_501"
        ReportSource = "CR_OR_735_501.rpt"

        Dim strAnswer As String

        ' InputBox returns an empty string both when the user presses Cancel and when the box is
        ' left blank, so both cases skip the query and the dialog and go straight to cleanup and
        ' logging.
        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-501")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so the invoice text stays inside the quoted literal;
            ' for example, entering A100 gives " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'A100'", and
            ' entering 12'3 gives "... = '12''3'".
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            ' The raw input, without the doubled quotes, is kept here, because it is a value and
            ' not SQL text.
            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            ' TimerBypass stays True only while the modal dialog is open and is reset as soon as
            ' ShowDialog returns.
            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            ' Cleared once the dialog closes so a later report that does not set it does not pick
            ' up this invoice number.
            RCReportNumber = ""
        End If

        ' The builder is emptied and released; each click creates a new one, so no clause text
        ' carries over between clicks.
        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        ' The closing entry is appended before LogGSB so that both the opening and closing entries
        ' are in place when LogGSB runs.
        AppendSB("End Print 735-501")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Same flow as the 735-501 print handler with PrintPrev set to False; only the report names,
    ''' the prompt title and the log text change.
    ''' </summary>
    Private Sub mnuOR271Print_Click(sender As Object, e As EventArgs) Handles mnuOR271Print.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - Print 735-271")

        PrintPrev = False
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_271"
        ReportSource = "CR_OR_735_271.rpt"

        Dim strAnswer As String

        ' The prompt title names this form, so the user can tell which report the entered number
        ' is for.
        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-271")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End Print 735-271")
        LogGSB()
    End Sub
    ''' <summary>
    ''' First of the handlers that set PrintPrev to True; apart from that flag it follows the same
    ''' prompt, filter and dialog steps as the print handlers above.
    ''' </summary>
    Private Sub mnuOR_CPL_NFS_Click(sender As Object, e As EventArgs) Handles mnuOR_CPL_NFS.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View CPL-NFS Notice")

        ' True here, in contrast to the handlers named with Print, which set it to False.
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_CPL_NFS"
        ReportSource = "CR_OR_CPL_NFS.rpt"

        Dim strAnswer As String

        ' The log text says View while the prompt title says Print; the only setting that differs
        ' between the two kinds of handler is PrintPrev.
        strAnswer = InputBox("Please Enter the Invoice Number", "Print CPL-NFS Notice")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            ' The whole WHERE text is built from an empty builder on each click; Insert at
            ' position 0 on an empty builder works the same as Append.
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View CPL-NFS Notice")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Shows form 735-520 for one invoice, with PrintPrev True.
    ''' </summary>
    Private Sub mnuOR520_Click(sender As Object, e As EventArgs) Handles mnuOR520.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-520")

        PrintPrev = True
        PrintDS = "IMPDS"
        ' ReportType and ReportSource share one base name, and ReportSource adds the .rpt
        ' extension; a new report entry must keep the two in step.
        ReportType = "CR_OR_735_520"
        ReportSource = "CR_OR_735_520.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-520")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-520")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Shows form 735-6605 for one invoice, with PrintPrev True.
    ''' </summary>
    Private Sub mnuOR6605_Click(sender As Object, e As EventArgs) Handles mnuOR6605.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-6605")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_6605"
        ReportSource = "CR_OR_735_6605.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-6605")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            ' Assigned only when a number was entered, so a cancelled prompt leaves RCReportNumber
            ' as it was before the click.
            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-6605")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Shows form 735-519 for one invoice, with PrintPrev True.
    ''' </summary>
    Private Sub mnuOR519_Click(sender As Object, e As EventArgs) Handles mnuOR519.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-519")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_519"
        ReportSource = "CR_OR_735_519.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-519")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' The WHERE text is built from the escaped input, while IMPPrintInvoiceNumber below
            ' receives the unescaped strAnswer.
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-519")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Shows form 735-6604 for one invoice, with PrintPrev True.
    ''' </summary>
    Private Sub mnuOR6604_Click(sender As Object, e As EventArgs) Handles mnuOR6604.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-6604")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_6604"
        ReportSource = "CR_OR_735_6604.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-6604")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            ' TimerBypass is set just before the Using block and reset just after it, so it covers
            ' only the dialog's lifetime.
            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-6604")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Shows form 735-6890 for one invoice, with PrintPrev True.
    ''' </summary>
    Private Sub mnuOR6890_Click(sender As Object, e As EventArgs) Handles mnuOR6890.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-6890")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_6890"
        ReportSource = "CR_OR_735_6890.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-6890")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-6890")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Shows form 735-6890A for one invoice; its report names carry the A suffix that the 735-6890
    ''' handler lacks.
    ''' </summary>
    Private Sub mnuOR6890A_Click(sender As Object, e As EventArgs) Handles mnuOR6890A.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-6890A")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_6890A"
        ReportSource = "CR_OR_735_6890A.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-6890A")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-6890A")
        LogGSB()
    End Sub

    ''' <summary>
    ''' View counterpart of mnuOR501Print_Click: the same report and filter, with PrintPrev set to
    ''' True instead of False.
    ''' </summary>
    Private Sub mnuOR501_Click(sender As Object, e As EventArgs) Handles mnuOR501.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-501")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_501"
        ReportSource = "CR_OR_735_501.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-501")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-501")
        LogGSB()
    End Sub

    ''' <summary>
    ''' View counterpart of mnuOR271Print_Click: the same report and filter, with PrintPrev set to
    ''' True.
    ''' </summary>
    Private Sub mnuOR271_Click(sender As Object, e As EventArgs) Handles mnuOR271.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - View 735-271")

        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_OR_735_271"
        ReportSource = "CR_OR_735_271.rpt"

        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print 735-271")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End View 735-271")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Opens the IMPPrintAVRDue dialog first, then starts the XProcess work guarded by the shared
    ''' XProcessCount, and finally runs UpdateAbandoned.
    ''' </summary>
    Private Sub mnuAllAVRPrint_Click(sender As Object, e As EventArgs) Handles mnuAllAVRPrint.Click
        AppendSB("Print Menu - Click All AVR Print")

        TimerBypass = True
        Using frmIMPPrintAVRDUE As New IMPPrintAVRDue
            frmIMPPrintAVRDUE.ShowDialog(Me)
        End Using
        TimerBypass = False

        WorkingBit = True
        ' XProcessCount acts as a nesting counter. If it was 0, it becomes 1 and the process
        ' starts below; if another run already holds it at 1, it becomes 2 and the start is
        ' skipped.
        XProcessCount = XProcessCount + 1

        Dim XProcess As ClassXProcessing
        XProcess = New ClassXProcessing(11) 'Parameter based on number of processes

        ' Values of 1 or less mean no other run is active; the count is forced to 1 so that a
        ' negative leftover cannot persist.
        If XProcessCount <= 1 Then
            XProcessCount = 1

            ' The splash progress range is reset to 1 of 100 just before Start, so the progress
            ' display begins fresh.
            SplashProgressMax = 100
            SplashProgress = 1

            XProcess.Start()
        End If

        ' The flag is cleared before UpdateAbandoned runs, and UpdateAbandoned runs whether or not
        ' XProcess was started on this click.
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        ' Decrementing undoes the increment above. Going from 1 to 0 ends the work state; going
        ' from 2 to 1 leaves WorkingBit True for the run that is still active.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            ' The local reference is dropped and a collection forced only when no run remains,
            ' which is also the only case where WorkingBit is cleared.
            XProcess = Nothing
            GC.Collect()
        End If

        AppendSB("End All AVR Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints AVR information for all matching rows without asking for an invoice: rows not removed
    ''' from inventory, AVR not yet printed, marked abandoned, with a HOLD_TIME of zero or more.
    ''' </summary>
    Private Sub mnuAllAVRInfoPrint_Click(sender As Object, e As EventArgs) Handles mnuAllAVRInfoPrint.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - Click All AVR Info Print")

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO"
        ' Copied from the invoice label currently on screen, although the query built below is not
        ' limited to that invoice.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO.rpt"

        ' Only "SQL" takes the numeric literals 0 and 1; "MDE" and any other value, including an
        ' empty one, use FALSE and TRUE.
        Select Case SQL_DatabaseType
            Case "MDE"
                ' PrintInventorySQL receives the filter, the ORDER BY text and four empty strings,
                ' and its result becomes SQLSelectClause; the same filter is also kept on its own
                ' in SQLWhereClause.
                HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)" 'For D&D to work correctly with the Processing Thread // 04-17-2012
            Case "SQL"
                HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"               'For D&D to work correctly with the Processing Thread // 2.0.0.34 //
            Case Else
                HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)" 'For D&D to work correctly with the Processing Thread // 04-17-2012
        End Select

        ' The builder holds only the PrintInventorySQL result, so this is the full select text
        ' rather than a WHERE clause.
        SQLSelectClause = HoldSB.ToString

        TimerBypass = True
        Using frmPrintView As New PRINT_VIEW
            frmPrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        ' UpdateAbandoned runs after the dialog closes, so any change it makes comes after the
        ' report has been produced.
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End All AVR Info Print")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Same selection and steps as the AVR information print; only the report type and source
    ''' differ.
    ''' </summary>
    Private Sub mnuAllAVRInfoPrintLaser_Click(sender As Object, e As EventArgs) Handles mnuAllAVRInfoPrintLaser.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - Click All AVR Info Print Laser")

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR_INFO_LASER"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR_INFO_LASER.rpt"

        ' The three cases must be kept identical to those in the AVR information handler, since
        ' both feed the same filter to PrintInventorySQL.
        Select Case SQL_DatabaseType
            Case "MDE"
                HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)" 'For D&D to work correctly with the Processing Thread // 04-17-2012
            Case "SQL"
                HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"               'For D&D to work correctly with the Processing Thread // 2.0.0.34 //
            Case Else
                HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)" 'For D&D to work correctly with the Processing Thread // 04-17-2012
        End Select

        SQLSelectClause = HoldSB.ToString

        TimerBypass = True
        Using frmPrintView As New PRINT_VIEW
            frmPrintView.ShowDialog(Me)
        End Using
        TimerBypass = False

        KeepDBConnectionOpen = False
        UpdateAbandoned()

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End All AVR Info Print Laser")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Locks or prepares data through UpdateAbandonedAdvance first, and opens the AVR report only
    ''' when DBLockedProceed is True afterward.
    ''' </summary>
    Private Sub mnuAllAVRPrintAdvance_Click(sender As Object, e As EventArgs) Handles mnuAllAVRPrintAdvance.Click
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause

        AppendSB("Print Menu - Click All AVR Print Advance")

        ' This call must come before the DBLockedProceed test, which reads the outcome of this
        ' call.
        UpdateAbandonedAdvance()
        If DBLockedProceed = True Then
            PrintPrev = False
            PrintCount = 1
            PrintDS = "IMPDS"
            ReportType = "CR_WA_AVR"
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            ReportSource = "CR_WA_AVR.rpt"

            Select Case SQL_DatabaseType
                Case "MDE"
                    HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                    SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)" 'For D&D to work correctly with the Processing Thread // 04-17-2012
                Case "SQL"
                    HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                    SQLWhereClause = " WHERE (REMOVE_INVENTORY = 0) AND (PRINT_AVR = 0) AND (ABANDONED = 1) AND (HOLD_TIME >= 0)"               'For D&D to work correctly with the Processing Thread // 2.0.0.34 //
                Case Else
                    HoldSB.Insert(0, PrintInventorySQL(" WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", " ORDER BY INVOICE_NUMBER ASC", "", "", "", ""))
                    SQLWhereClause = " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)" 'For D&D to work correctly with the Processing Thread // 04-17-2012
            End Select

            SQLSelectClause = HoldSB.ToString

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False
        Else
            ' ProcessingPause is raised only while the message box is open, and the failure is
            ' logged after the box is dismissed.
            ProcessingPause = True
            MsgBox("Unable to Load AVR Information", MsgBoxStyle.OkOnly, "Load AVR Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - MainWindow_AVRInformation")
        End If
        ' Runs on both the success and the failure path, pairing with UpdateAbandonedAdvance
        ' above.
        UpdateAbandonedAdvanceClear()

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End All AVR Print Advance")
        LogGSB()
    End Sub
    ''' <summary>
    ''' Prints the abandoned vehicle report for one invoice entered by the user, and then runs
    ''' UpdateAbandoned.
    ''' </summary>
    Private Sub mnuAVRPrint_Click(sender As Object, e As EventArgs) Handles mnuAVRPrint.Click
        AppendSB("Print Menu - Click AVR Print")

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_AVR"
        ' Taken from the on-screen invoice label, independent of the number typed into the prompt
        ' below.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_WA_AVR.rpt"

        ' Declared here, after the settings, but still before any exit path, because the cleanup
        ' below uses it even when the prompt is cancelled.
        Dim HoldSB As New System.Text.StringBuilder 'Used to build SQL WHERE Clause
        Dim strAnswer As String

        strAnswer = InputBox("Please Enter the Invoice Number", "Print Abandoned Vehicle Report")

        If strAnswer <> "" Then
            'Add "WHERE tbl_Impounds.INVOICE_NUMBER = '" + strAnswer + "'"
            HoldSB.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            HoldSB.Append(strAnswer.Replace("'", "''"))
            HoldSB.Append("'")
            SQLWhereClause = HoldSB.ToString

            RCReportNumber = strAnswer

            'Added 5-9-2014 to add IMPPrintInvoiceNumber
            SQLSelectClause = IMPPrintInvoiceNumber(strAnswer)

            TimerBypass = True
            Using frmPrintView As New PRINT_VIEW
                frmPrintView.ShowDialog(Me)
            End Using
            TimerBypass = False

            RCReportNumber = ""
        End If

        ' Reached whether or not an invoice number was entered, so a cancelled prompt still
        ' triggers UpdateAbandoned.
        KeepDBConnectionOpen = False
        UpdateAbandoned()

        HoldSB.Remove(0, HoldSB.Length)
        HoldSB = Nothing

        AppendSB("End AVR Print")
        LogGSB()
    End Sub
End Class
