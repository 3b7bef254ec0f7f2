Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The folder that the "-> PDF" prints write to; empty when printing on paper.
    ''' </summary>
    Private PDFFolder As String = ""

    ''' <summary>
    ''' The menu handlers differ only in the four flags passed: selected-only, statement, invoices
    ''' and PDF. For example, the "InvoicesOnlyPDF" items pass statement False and invoices True, so
    ''' only invoices are produced, each written as a PDF file.
    ''' </summary>
    Private Sub mnuPrintAllARTransport_Click(sender As Object, e As EventArgs) Handles mnuPrintAllARTransport.Click
        PrintTransportForCustomers(False, True, False, False)
    End Sub

    Private Sub mnuPrintSelectedTransport_Click(sender As Object, e As EventArgs) Handles mnuPrintSelectedTransport.Click
        PrintTransportForCustomers(True, True, False, False)
    End Sub

    Private Sub mnuPrintAllARTransportInvoicesOnly_Click(sender As Object, e As EventArgs) Handles mnuPrintAllARTransportInvoicesOnly.Click
        PrintTransportForCustomers(False, False, True, False)
    End Sub

    Private Sub mnuPrintSelectedTransportInvoicesOnly_Click(sender As Object, e As EventArgs) Handles mnuPrintSelectedTransportInvoicesOnly.Click
        PrintTransportForCustomers(True, False, True, False)
    End Sub

    Private Sub mnuPrintAllARTransportInvoicesOnlyPDF_Click(sender As Object, e As EventArgs) Handles mnuPrintAllARTransportInvoicesOnlyPDF.Click
        PrintTransportForCustomers(False, False, True, True)
    End Sub

    Private Sub mnuPrintSelectedTransportInvoicesOnlyPDF_Click(sender As Object, e As EventArgs) Handles mnuPrintSelectedTransportInvoicesOnlyPDF.Click
        PrintTransportForCustomers(True, False, True, True)
    End Sub

    Private Sub mnuPrintAllARTransportStatementPDF_Click(sender As Object, e As EventArgs) Handles mnuPrintAllARTransportStatementPDF.Click
        PrintTransportForCustomers(False, True, False, True)
    End Sub

    Private Sub mnuPrintSelectedTransportStatementPDF_Click(sender As Object, e As EventArgs) Handles mnuPrintSelectedTransportStatementPDF.Click
        PrintTransportForCustomers(True, True, False, True)
    End Sub

    ''' <summary>
    ''' For each customer in the list (or each selected one): the standard tow statement and/or the
    ''' customer's unpaid standard tow invoices in the picker date range, printed or written as PDF
    ''' files to a folder the user picks.
    ''' </summary>
    Private Sub PrintTransportForCustomers(ByVal parSelectedOnly As Boolean, ByVal parStatement As Boolean, ByVal parInvoices As Boolean, ByVal parPDF As Boolean)
        ' With selected-only and nothing selected, the method leaves before any dialog opens or
        ' any shared state changes.
        If parSelectedOnly AndAlso lvwCustomerList.SelectedItems.Count = 0 Then
            MsgBox("No Customer Account Selected", , "No Customer Account Selected")
            Exit Sub
        End If
        ' The folder is cleared before the dialog opens. Cancelling therefore leaves it empty, and
        ' PDFFileName then returns "".
        PDFFolder = ""
        If parPDF Then
            Using dlg As New FolderBrowserDialog
                dlg.Description = "Save the PDF files to"
                ' Cancel exits before WorkingBit and XProcessCount are touched, so the Finally
                ' block below has nothing to undo.
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                PDFFolder = dlg.SelectedPath
            End Using
        End If

        WorkingBit = True
        XProcessCount += 1
        Dim EXProcess As New ClassXProcessing(10)
        ' Only the outermost run resets the progress values and starts the processing instance. A
        ' nested run only adds to the counter.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            EXProcess.Start()
        End If
        Try
            ' The customer names are copied into a list first, so the loop works from a fixed set
            ' while each modal print window is open.
            Dim names As New List(Of String)
            If parSelectedOnly Then
                For Each item As ListViewItem In lvwCustomerList.SelectedItems
                    names.Add(item.Text)
                Next
            Else
                For Each item As ListViewItem In lvwCustomerList.Items
                    names.Add(item.Text)
                Next
            End If
            ' Progress advances once per customer, whatever is printed for that customer. For
            ' example, with 3 names the maximum is 4, and progress moves from 1 to 4.
            SplashProgressMax = names.Count + 1
            AppendSB("Printing Standard Tow Statements, One Moment Please...")
            PrintCount = 1
            For Each sName As String In names
                If parStatement Then
                    ' This call sets the WHERE clause and also sets SQLSelectClause. Both then
                    ' describe the same customer and the same date range.
                    SQLWhereClause = TransportStatementWhere(sName)
                    PrintPrev = False
                    PrintDS = "TRNDS"
                    ReportType = "CR_XI_BILLING_STATEMENT_TRANSPORT"
                    ReportSource = "CR_XI_BILLING_STATEMENT_TRANSPORT.rpt"
                    ExportPDF = parPDF
                    ' In paper mode this returns "" and ExportPDF is False.
                    ExportPDFFileName = PDFFileName(sName & "_Statement")
                    Using frmPrintWindow As New PRINT_VIEW
                        frmPrintWindow.ShowDialog(Me)
                    End Using
                End If
                ' This call saves and restores SQLWhereClause and SQLSelectClause, so the
                ' statement's clauses are back in place after it returns.
                If parInvoices Then PrintTransportInvoicesForCustomer(sName)
                SplashProgress += 1
            Next
            AppendSB("Print Complete")
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": PrintTransportForCustomers")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' The PDF flag and folder are reset even after an error, so later prints from this
            ' form do not export.
            ExportPDF = False
            PDFFolder = ""
            LogGSB()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                EXProcess = Nothing
                GC.Collect()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Prints (or, while PDFFolder is set, writes as PDF) one standard tow invoice for each unpaid
    ''' standard tow of the billing name in the picker date range: the invoices its statement lists.
    ''' </summary>
    Private Sub PrintTransportInvoicesForCustomer(ByVal parBillingName As String)
        ' Both shared clauses are saved here because TransportStatementWhere and the loop below
        ' overwrite them.
        Dim savedWhere As String = SQLWhereClause
        Dim savedSelect As String = SQLSelectClause
        ' This uses the same filter as the statement, so the invoices printed are exactly those
        ' the statement lists, in invoice-number order.
        Load_tbl_TRANSPORTS(TransportStatementWhere(parBillingName))
        Dim invoices As New List(Of String)
        For Each r As DataRow In DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Rows
            invoices.Add(r("INVOICE_NUMBER").ToString)
        Next
        For Each inv As String In invoices
            ' Embedded quotes are doubled so the number stays one literal. For example, A'1
            ' becomes 'A''1'.
            SQLWhereClause = " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '" & inv.Replace("'", "''") & "'"
            SQLSelectClause = TRNPrintInvoiceNumber(inv)
            PrintPrev = False
            PrintDS = "TRNDS"
            ReportType = "CR_XI_BILLING_TRANSPORT_BILLING"
            ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING.rpt"
            ' The flag is derived from PDFFolder, so the method behaves correctly whichever caller
            ' state it inherits.
            ExportPDF = PDFFolder <> ""
            ' For example, billing name "Acme/West" and invoice 1001 give "Acme_West_1001.pdf" in
            ' the chosen folder.
            ExportPDFFileName = PDFFileName(parBillingName & "_" & inv)
            Using frmPrintWindow As New PRINT_VIEW
                frmPrintWindow.ShowDialog(Me)
            End Using
        Next
        SQLWhereClause = savedWhere
        SQLSelectClause = savedSelect
    End Sub

    Private Function PDFFileName(ByVal parName As String) As String
        ' Without a folder there is no file name. Invalid file-name characters are replaced with
        ' "_" so a billing name cannot break the path.
        If PDFFolder = "" Then Return ""
        For Each c As Char In IO.Path.GetInvalidFileNameChars()
            parName = parName.Replace(c, "_"c)
        Next
        Return IO.Path.Combine(PDFFolder, parName & ".pdf")
    End Function

    ''' <summary>
    ''' The statement's filter for one billing name, as the statement + invoices print builds it:
    ''' unpaid standard tows of that name up to the closing date (from the starting date when it is
    ''' not today). Sets SQLSelectClause to the matching print data select and returns the WHERE
    ''' clause.
    ''' </summary>
    Private Function TransportStatementWhere(ByVal parBillingName As String) As String
        ' Day and month are padded to two digits to build yyyymmdd text that sorts like a date.
        ' For example, 5 March 2021 becomes "20210305".
        Dim yStartDay As String = Format(dtpStartingDate.Value.Day, "00")
        Dim yStartMonth As String = Format(dtpStartingDate.Value.Month, "00")
        Dim yStartYear As String = CStr(dtpStartingDate.Value.Year)
        Dim yStopDay As String = Format(dtpClosingDate.Value.Day, "00")
        Dim yStopMonth As String = Format(dtpClosingDate.Value.Month, "00")
        Dim yStopYear As String = CStr(dtpClosingDate.Value.Year)
        Dim sTemp As String = SQLStringPrepSQL(parBillingName)
        Dim isSQL As Boolean = (SQL_DatabaseType = "SQL")
        ' SQL Server stores the flag as 0, while the other database type uses FALSE. The table
        ' filter qualifies BILLING_NAME with the table name, but the query select uses bare column
        ' names.
        Dim sWhere As String = " WHERE IS_PAID = " & If(isSQL, "0", "FALSE") & " AND (tbl_TRANSPORTS.BILLING_NAME = '" & sTemp & "')"
        Dim sSelect As String = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE IS_PAID = " & If(isSQL, "0", "FALSE") & " AND (BILLING_NAME = '" & sTemp & "')"
        Dim sDate As String
        If isSQL Then
            ' CONVERT style 112 gives yyyymmdd. The FORMAT expression builds the same eight
            ' characters, so both database types compare the date as a string.
            sDate = " AND (CONVERT(VARCHAR, TOW_START, 112))"
        Else
            sDate = " AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#'))"
        End If
        ' When the starting picker shows today, the range has no lower bound and runs up to the
        ' closing date. Otherwise BETWEEN includes both ends. For example, 1 January to 31 March
        ' 2021 gives BETWEEN '20210101' AND '20210331'.
        If dtpStartingDate.Text = FormatDateTime(Now, DateFormat.ShortDate) Then
            sDate &= " <= '" & yStopYear & yStopMonth & yStopDay & "'"
        Else
            sDate &= " BETWEEN '" & yStartYear & yStartMonth & yStartDay & "' AND '" & yStopYear & yStopMonth & yStopDay & "'"
        End If
        SQLSelectClause = sSelect & sDate & " ORDER BY INVOICE_NUMBER"
        ' The select sorted by INVOICE_NUMBER goes to the shared SQLSelectClause, while the table
        ' filter is the return value. For the non-SQL database the ORDER BY column is qualified
        ' with tbl_TRANSPORTS.
        Return sWhere & sDate & If(isSQL, " ORDER BY INVOICE_NUMBER", " ORDER BY tbl_TRANSPORTS.INVOICE_NUMBER")
    End Function

End Class
