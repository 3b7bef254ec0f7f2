Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Envelope Print Methods"
    ''' <summary>
    ''' Every envelope handler in this class follows the same sequence. It sets the print globals,
    ''' asks for an invoice number, builds the WHERE clause, then opens PRINT_VIEW modally. There
    ''' are nineteen copies of the sequence, so a change to the query, the prompt or the globals has
    ''' to be repeated in each one.
    ''' </summary>
    Private Sub mnuEnvelopeLO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeLO.Click
        ' These globals are assigned before the prompt appears. They stay changed even when the
        ' prompt is cancelled and nothing is printed.
        TowAdminGlobal.PrintPrev = False
        ' The value is 1 in every handler here.
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        ' ReportSource is always ReportType with ".rpt" appended. Keep the two in step when adding
        ' or renaming a layout.
        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_LO_x" 'Report name used in the Master Report Repository
        ' This comes from the label on the form, not from the number typed into the prompt below,
        ' so the two values can differ.
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_LO_x.rpt"

        Dim tmpsb As New Text.StringBuilder
        ' InputBox returns an empty string both when the user cancels and when the box is left
        ' blank, so the two cases cannot be told apart here.
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Only the empty string is rejected. Input made only of spaces passes the check and is
        ' used exactly as typed.
        If strInvoiceNumber <> "" Then
            ' Insert at position 0 on an empty builder behaves like Append. For the input 12345
            ' the finished clause is " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '12345'", leading space
            ' included.
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Doubling each single quote keeps the value inside the SQL string literal. For
            ' example, O'NEIL becomes 'O''NEIL' in the clause instead of ending the literal after
            ' the O.
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            ' This replaces any clause left from an earlier print, because every handler
            ' overwrites SQLWhereClause before the view opens.
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            ' RCReportNumber holds the raw typed number, not the quote-doubled copy used in the
            ' clause.
            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            ' ShowDialog blocks until the view closes. TimerBypass is therefore True for the whole
            ' time the dialog is open and is reset on the line after it.
            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            ' A form shown with ShowDialog is not disposed when it closes, so the Using block
            ' disposes it. Every global above is assigned before the view is created, and any new
            ' setting belongs ahead of this block.
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            ' The number stays set only while the view is open and is reset once this print is
            ' finished.
            TowAdminGlobal.RCReportNumber = ""
        End If

        ' This runs on both the cancel path and the print path. On cancel the builder is still
        ' empty.
        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This uses the CR_XI_ENVELOPE_SRO_x layout. Only ReportType, ReportSource and the prompt
    ''' title differ from mnuEnvelopeLO_Click.
    ''' </summary>
    Private Sub mnuEnvelopeSRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeSRO.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_SRO_x" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_SRO_x.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' As in the other handlers, a cancelled prompt skips the query and the dialog but leaves
        ' the globals set above.
        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This handler takes the billing layout in its _WORA form. Its prompt title is shared with the
    ''' six LEFT, CENTER and RIGHT billing handlers further down.
    ''' </summary>
    Private Sub mnuEnvelopeWoBR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWoBR.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_x_WORA" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_x_WORA.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the registered-owner layout in its _WORA form. It uses the same prompt title as the
    ''' six RO handlers below, so only the report file distinguishes them.
    ''' </summary>
    Private Sub mnuEnvelopeWoRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWoRO.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_x_WORA" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_x_WORA.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This shares the title "Print Envelope to Legal Owner" with mnuEnvelopeLO_Click and
    ''' mnuEnvelopeLOL_SM_Click. Only the report name tells the three apart.
    ''' </summary>
    Private Sub mnuEnvelopeWoLO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWoLO.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_LO_x_WORA" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_LO_x_WORA.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This shares the prompt title with mnuEnvelopeSRO_Click and differs only in using the _WORA
    ''' report file.
    ''' </summary>
    Private Sub mnuEnvelopeWoSRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWoSRO.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_SRO_x_WORA" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_SRO_x_WORA.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub
#End Region


    ''' <summary>
    ''' This is the first of six billing handlers, with LEFT, CENTER and RIGHT each in an _SM and a
    ''' plain form. All six show the "Billing Recipient" prompt title and build the same WHERE
    ''' clause.
    ''' </summary>
    Private Sub mnuEnvelopeBRL_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBRL_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        ' The _SM suffix appears on both ReportType and ReportSource. Dropping it from one but not
        ' the other would pair this name with a different file.
        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_LEFT_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_LEFT_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the CENTER billing layout in its _SM form. Apart from ReportType and ReportSource it
    ''' matches mnuEnvelopeBRL_SM_Click line for line.
    ''' </summary>
    Private Sub mnuEnvelopeBRC_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBRC_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_CENTER_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_CENTER_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the RIGHT billing layout in its _SM form. It is otherwise identical to the other
    ''' billing handlers.
    ''' </summary>
    Private Sub mnuEnvelopeBRR_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBRR_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_RIGHT_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_RIGHT_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the LEFT billing layout without the _SM suffix and is the counterpart of
    ''' mnuEnvelopeBRL_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeBRL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBRL.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_LEFT" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_LEFT.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the CENTER billing layout without the _SM suffix and is the counterpart of
    ''' mnuEnvelopeBRC_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeBRC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBRC.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_CENTER" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_CENTER.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the RIGHT billing layout without the _SM suffix and is the counterpart of
    ''' mnuEnvelopeBRR_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeBRR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeBRR.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_BILLING_RIGHT" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_BILLING_RIGHT.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the first of six registered-owner handlers, with LEFT, CENTER and RIGHT each in an
    ''' _SM and a plain form. All six use the "Registered Owner" prompt title.
    ''' </summary>
    Private Sub mnuEnvelopeROL_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeROL_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_LEFT_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_LEFT_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the CENTER registered-owner layout in its _SM form. Only ReportType and ReportSource
    ''' differ from mnuEnvelopeROL_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeROC_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeROC_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_CENTER_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_CENTER_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the RIGHT registered-owner layout in its _SM form. Only ReportType and ReportSource
    ''' differ from the other RO handlers.
    ''' </summary>
    Private Sub mnuEnvelopeROR_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeROR_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_RIGHT_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_RIGHT_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the LEFT registered-owner layout without the _SM suffix and is the counterpart of
    ''' mnuEnvelopeROL_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeROL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeROL.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_LEFT" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_LEFT.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the CENTER registered-owner layout without the _SM suffix and is the counterpart of
    ''' mnuEnvelopeROC_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeROC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeROC.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_CENTER" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_CENTER.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' This is the RIGHT registered-owner layout without the _SM suffix and is the counterpart of
    ''' mnuEnvelopeROR_SM_Click.
    ''' </summary>
    Private Sub mnuEnvelopeROR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeROR.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_RO_RIGHT" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_RO_RIGHT.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub

    ''' <summary>
    ''' In this class, legal owner has a LEFT layout in its _SM form only, with no CENTER, RIGHT or
    ''' plain counterpart. The query and the dialog sequence are the same as in every other handler.
    ''' </summary>
    Private Sub mnuEnvelopeLOL_SM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnvelopeLOL_SM.Click
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintCount = 1 'Number set of report copies to print
        TowAdminGlobal.PrintDS = "IMPDS" 'Alias of the report dataset temp table created 

        TowAdminGlobal.ReportType = "CR_XI_ENVELOPE_LO_LEFT_SM" 'Report name used in the Master Report Repository
        TowAdminGlobal.IMPSQLCriteria = IMPlblInvoiceNumberData.Text 'Unique identifying text for report data
        TowAdminGlobal.ReportSource = "CR_XI_ENVELOPE_LO_LEFT_SM.rpt"

        Dim tmpsb As New Text.StringBuilder
        Dim strInvoiceNumber As String = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        If strInvoiceNumber <> "" Then
            tmpsb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            tmpsb.Append(strInvoiceNumber.Replace("'", "''"))
            tmpsb.Append("'")
            TowAdminGlobal.SQLWhereClause = tmpsb.ToString 'Send the where string to this global variable

            TowAdminGlobal.RCReportNumber = strInvoiceNumber

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(strInvoiceNumber)

            TowAdminGlobal.TimerBypass = True ' Allow for showing of the continue button
            Using PRINT_VIEW As New PRINT_VIEW
                ' The dialog is modal to this form, so the main window cannot be used until the
                ' view closes, and no second envelope print can begin while one is open.
                PRINT_VIEW.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False

            TowAdminGlobal.RCReportNumber = ""
        End If

        tmpsb.Remove(0, tmpsb.Length)
        tmpsb = Nothing
    End Sub
End Class
