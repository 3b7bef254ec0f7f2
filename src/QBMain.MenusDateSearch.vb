' Holds the menu and date-search handlers of the main form's QuickBooks section. The two menu
' handlers open the config or instructions dialog and then reload the QB parameters. The two
' checklist handlers put report settings into shared fields and open the print view. The two
' date-search handlers load impounds or transports in a date range, check each invoice against the
' QB history and fill an export list. The slow handlers bracket their work with the shared
' WorkingBit, XProcessCount and SplashProgress counters so that nested calls start and stop the
' splash only once.
Partial Public Class QBMain
    Inherits System.Windows.Forms.Form
    'Partial Class relating to the Quick Books Module
#Region "Declarations"


#Region "Datasource Declarations"
#End Region
#End Region
    Private Sub mnuDefaultAccounts_Click(sender As Object, e As EventArgs) Handles mnuDefaultAccounts.Click
        'This click event accesses the Quick Books Config form

        Dim NewForm As New QBConfig
        ' The dialog is modal, so the parameter reload below runs only after the user closes the
        ' config form and picks up anything saved there.
        NewForm.ShowDialog(Me)
        WorkingBit = True
        ' XProcessCount counts how many handlers are busy at once. Only the call that raises it to
        ' 1 starts the splash; a nested call, raising it to 2 or more, reuses the splash already
        ' running.
        XProcessCount += 1
        ' A ClassXProcessing instance is built on every call but started only by the outermost
        ' one.
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1 'override in case it results in zero
            SplashProgressMax = 100 'Global variable necessary for splash screen. If value is 100, a splash screen will be displayed
            SplashProgress = 1
            x.Start()
        End If
        ' Parameters are reread from storage so the form reflects whatever the config dialog
        ' changed.
        Load_tbl_QB_PARAMETERS()
        ' The matching decrement: WorkingBit is cleared and the splash reference dropped only when
        ' the count returns to zero, so an outer handler still in progress keeps them.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0 'override in case it results in negative number
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub mnuTA_QB_Process_Click(sender As Object, e As EventArgs) Handles mnuToU.Click
        'This click event accesses the Quick Books Instuctions form

        Dim NewForm As New QBInstructions
        NewForm.ShowDialog(Me)
        WorkingBit = True
        XProcessCount += 1
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1 'override in case it results in zero
            SplashProgressMax = 100 'Global variable necessary for splash screen. If value is 100, a splash screen will be displayed
            SplashProgress = 1
            x.Start()
        End If
        Load_tbl_QB_PARAMETERS()
        ' Assumes the parameters table holds at least one row, since row 0 is read directly. When
        ' the disclaimer flag on that row is False, export stays disabled until the user agrees in
        ' the instructions form.
        If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_SHOW_DISCLAIMER = False Then
            btnExport.Enabled = False
            ' ProcessingPause is raised only while the modal message box is showing and lowered
            ' right after it closes.
            ProcessingPause = True
            MsgBox("You will not be able to use this feature until you review and agree with the Terms of Use and Caveats in the Help menu.", MsgBoxStyle.OkOnly, "Review Terms of Use and Caveats")
            ProcessingPause = False
        Else
            btnExport.Enabled = True
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0 'override in case it results in negative number
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub mnuPrintChecklist_Click(sender As Object, e As EventArgs) Handles mnuPrintChecklist.Click
        'Makes the print preview collection available to all regions and states
        PrintPrev = False
        PrintDS = "RENEW"
        ReportType = "CR_XI_QB_CHECKLIST"
        ReportSource = "CR_XI_QB_CHECKLIST.rpt"

        ' CA and IN each get a query joining their own lien table to qry_IMPOUND_INFO on invoice
        ' number. FL, TX, WA and every other state leave StateSQL empty.
        Select Case StateName
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'TALVETIA' ORDER BY INVOICE_NUMBER"
            Case "IN"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'TALVETIA' ORDER BY INVOICE_NUMBER"
            Case Else
                StateSQL = ""
        End Select

        ' Report name, source and SQL are left in shared fields rather than passed in, so they
        ' must be set before this dialog opens.
        Dim newform As New PRINT_VIEW
        newform.ShowDialog(Me)
    End Sub

    Private Sub mnuViewChecklist_Click(sender As Object, e As EventArgs) Handles mnuViewChecklist.Click
        'Makes the print preview collection available to all regions and states
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_XI_QB_CHECKLIST"
        ReportSource = "CR_XI_QB_CHECKLIST.rpt"

        ' Unlike the print handler, the preview also sets the main select and where clauses,
        ' filtered to the same fixed invoice value used in the state queries.
        SQLWhereClause = " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'TALVETIA'"
        SQLSelectClause = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE INVOICE_NUMBER = 'TALVETIA' ORDER BY INVOICE_NUMBER"

        Select Case StateName
            Case "FL", "TX", "WA"
                StateSQL = ""
            Case "CA"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'TALVETIA' ORDER BY INVOICE_NUMBER"
            Case "IN"
                StateSQL = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER WHERE INVOICE_NUMBER = 'TALVETIA' ORDER BY INVOICE_NUMBER"
            Case Else
                StateSQL = ""
        End Select

        ' The dialog is modal, so the shared report fields stay untouched until it closes.
        Dim x As New PRINT_VIEW
        x.ShowDialog(Me)
    End Sub

    Private Sub IMPbtnDateSearch_Click(sender As Object, e As EventArgs) Handles IMPbtnDateSearch.Click
        AppendSB("Searching for invoices from " & IMPdtpDateFrom.Text & " to " & IMPdtpDateTo.Text)
        WorkingBit = True
        XProcessCount += 1
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1 'override in case it results in zero
            SplashProgressMax = 100 'Global variable necessary for splash screen. If value is 100, a splash screen will be displayed
            SplashProgress = 1
            x.Start()
        End If
        ' DatePart returns integers that land in strings. The "< 10" tests below compare them as
        ' numbers and left-pad with a zero, so day 7, month 3 becomes "07" and "03". The year is
        ' left unpadded.
        Dim IMPStartDay As String = DatePart(DateInterval.Day, IMPdtpDateFrom.Value)
        Dim IMPStartMonth As String = DatePart(DateInterval.Month, IMPdtpDateFrom.Value)
        Dim IMPStartYear As String = DatePart(DateInterval.Year, IMPdtpDateFrom.Value)
        Dim IMPEndDay As String = DatePart(DateInterval.Day, IMPdtpDateTo.Value)
        Dim IMPEndMonth As String = DatePart(DateInterval.Month, IMPdtpDateTo.Value)
        Dim IMPEndYear As String = DatePart(DateInterval.Year, IMPdtpDateTo.Value)
        If IMPStartDay < 10 Then IMPStartDay = "0" + IMPStartDay
        If IMPStartMonth < 10 Then IMPStartMonth = "0" + IMPStartMonth
        If IMPEndDay < 10 Then IMPEndDay = "0" + IMPEndDay
        If IMPEndMonth < 10 Then IMPEndMonth = "0" + IMPEndMonth
        ' Both branches reduce IMPOUND_START to a yyyymmdd text key. In Access, FORMAT pads the
        ' year to four digits and the month and day to two. In SQL Server, CONVERT style 112 gives
        ' the same form. Because the width is fixed, text order matches date order, and BETWEEN
        ' includes both end days. Any unknown database type falls back to the Access form.
        Select Case SQL_DatabaseType
            Case "MDE"
                Load_tbl_IMPOUNDS(" WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & IMPStartYear & IMPStartMonth & IMPStartDay & "' AND '" & IMPEndYear & IMPEndMonth & IMPEndDay & "' ORDER BY INVOICE_NUMBER")
            Case "SQL"
                Load_tbl_IMPOUNDS(" WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & IMPStartYear & IMPStartMonth & IMPStartDay & "' AND '" & IMPEndYear & IMPEndMonth & IMPEndDay & "' ORDER BY INVOICE_NUMBER")
            Case Else
                Load_tbl_IMPOUNDS(" WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & IMPStartYear & IMPStartMonth & IMPStartDay & "' AND '" & IMPEndYear & IMPEndMonth & IMPEndDay & "' ORDER BY INVOICE_NUMBER")
        End Select

        Dim Counter As Integer = 0
        ' The row count comes from the binding context of the freshly loaded table, after the
        ' filter was applied.
        Dim lRowCount As Integer = BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count
        AppendSB(lRowCount.ToString & " invoices found. Loading into export list...")
        ' The splash is resized to the row count plus 2, with progress rising by one per invoice.
        ' With 3 rows the maximum is 5 and progress ends at 4.
        SplashProgressMax = lRowCount + 2
        SplashProgress = 1
        Do While Counter < lRowCount
            ' History rows of type 'INV-I' mark an impound invoice already exported. The history
            ' table is reloaded for each invoice, so it holds only the current one.
            Load_tbl_QB_HISTORY(" WHERE QB_HISTORY_INVOICE = '" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Counter).INVOICE_NUMBER.ToString & "' AND QB_HISTORY_TYPE = 'INV-I'")
            If BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count > 0 Then
                ProcessingPause = True
                ' Answering No leaves the invoice out of the export list. Each previously exported
                ' invoice gets its own prompt.
                If MsgBox("This invoice has been previously exported. Do you wish to export it again?", MsgBoxStyle.YesNo, "Invoice Previously Exported") = MsgBoxResult.Yes Then
                    IMPlvwInvoiceList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Counter).INVOICE_NUMBER.ToString)
                End If
                ProcessingPause = False
            Else
                ' Invoices with no history are added without asking.
                IMPlvwInvoiceList.Items.Add(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Counter).INVOICE_NUMBER.ToString)
            End If
            Counter += 1
            SplashProgress += 1
        Loop
        AppendSB("Load complete!")
        ' Status messages built up by AppendSB are logged once the loop finishes.
        LogGSB()

        ' Same end-of-work decrement as the other handlers; only the outermost call clears
        ' WorkingBit.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0 'override in case it results in negative number
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the impound search, but works on transports keyed by TOW_START and fills
    ''' TRNlvwInvoiceList.
    ''' </summary>
    Private Sub TRNbtnDateSearch_Click(sender As Object, e As EventArgs) Handles TRNbtnDateSearch.Click
        AppendSB("Searching for invoices from " & TRNdtpDateFrom.Text & " to " & TRNdtpDateTo.Text)
        WorkingBit = True
        XProcessCount += 1
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1 'override in case it results in zero
            SplashProgressMax = 100 'Global variable necessary for splash screen. If value is 100, a splash screen will be displayed
            SplashProgress = 1
            x.Start()
        End If
        ' Same zero-padding as the impound search, giving a yyyymmdd bound when joined to the
        ' year.
        Dim TRNStartDay As String = DatePart(DateInterval.Day, TRNdtpDateFrom.Value)
        Dim TRNStartMonth As String = DatePart(DateInterval.Month, TRNdtpDateFrom.Value)
        Dim TRNStartYear As String = DatePart(DateInterval.Year, TRNdtpDateFrom.Value)
        Dim TRNEndDay As String = DatePart(DateInterval.Day, TRNdtpDateTo.Value)
        Dim TRNEndMonth As String = DatePart(DateInterval.Month, TRNdtpDateTo.Value)
        Dim TRNEndYear As String = DatePart(DateInterval.Year, TRNdtpDateTo.Value)
        If TRNStartDay < 10 Then TRNStartDay = "0" + TRNStartDay
        If TRNStartMonth < 10 Then TRNStartMonth = "0" + TRNStartMonth
        If TRNEndDay < 10 Then TRNEndDay = "0" + TRNEndDay
        If TRNEndMonth < 10 Then TRNEndMonth = "0" + TRNEndMonth
        Select Case SQL_DatabaseType
            Case "MDE"
                ' Same yyyymmdd text comparison as for impounds, applied to TOW_START.
                Load_tbl_TRANSPORTS(" WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & TRNStartYear & TRNStartMonth & TRNStartDay & "' AND '" & TRNEndYear & TRNEndMonth & TRNEndDay & "' ORDER BY INVOICE_NUMBER")
            Case "SQL"
                Load_tbl_TRANSPORTS(" WHERE (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & TRNStartYear & TRNStartMonth & TRNStartDay & "' AND '" & TRNEndYear & TRNEndMonth & TRNEndDay & "' ORDER BY INVOICE_NUMBER")
            Case Else
                Load_tbl_TRANSPORTS(" WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & TRNStartYear & TRNStartMonth & TRNStartDay & "' AND '" & TRNEndYear & TRNEndMonth & TRNEndDay & "' ORDER BY INVOICE_NUMBER")
        End Select

        Dim Counter As Integer = 0
        Dim lRowCount As Integer = BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
        AppendSB(lRowCount.ToString & " invoices found. Loading into export list...")
        SplashProgressMax = lRowCount + 2
        SplashProgress = 1
        Do While Counter < lRowCount
            ' Transport exports are logged under history type 'INV-T', so an impound export of the
            ' same invoice number does not trigger this prompt.
            Load_tbl_QB_HISTORY(" WHERE QB_HISTORY_INVOICE = '" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(Counter).INVOICE_NUMBER.ToString & "' AND QB_HISTORY_TYPE = 'INV-T'")
            If BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count > 0 Then
                ProcessingPause = True
                ' A Yes answer re-adds an already exported invoice; No skips it.
                If MsgBox("This invoice has been previously exported. Do you wish to export it again?", MsgBoxStyle.YesNo, "Invoice Previously Exported") = MsgBoxResult.Yes Then
                    TRNlvwInvoiceList.Items.Add(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(Counter).INVOICE_NUMBER.ToString)
                End If
                ProcessingPause = False
            Else
                TRNlvwInvoiceList.Items.Add(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(Counter).INVOICE_NUMBER.ToString)
            End If
            Counter += 1
            ' Progress advances once per transport row, whether or not that row was added.
            SplashProgress += 1
        Loop
        AppendSB("Load complete!")
        LogGSB()

        ' Releases this handler's share of the processing count. The splash is dropped only when
        ' no other handler remains busy.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0 'override in case it results in negative number
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
    End Sub
End Class
