Imports System.Text
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "IMPOUNDS DB Printing"


    ''' <summary>
    ''' Prints the centered legal-owner envelope in its _SM layout for one typed invoice. The flow
    ''' is fixed settings, a prompt, an invoice filter and then the print view. An empty entry or
    ''' Cancel prints nothing.
    ''' </summary>
    Private Sub mnuEnvelopeLOC_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeLOC_SM.Click

        ' PrintPrev False, PrintCount 1 and PrintDS "IMPDS" are identical in every envelope
        ' handler in this region. Only ReportType, ReportSource and the prompt title vary between
        ' handlers.
        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ' In every handler here ReportSource is ReportType with ".rpt" appended. Change both
        ' together when adding or renaming an envelope layout.
        ReportType = "CR_XI_ENVELOPE_LO_CENTER_SM"

        ' This copies the invoice shown on the main form, not the number typed at the prompt
        ' below, so the two values can differ. Changing the prompt does not change this value.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_LO_CENTER_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' InputBox returns an empty string both when Cancel is pressed and when OK is pressed with
        ' nothing typed. Both cases land here and no print view opens. The report settings
        ' assigned above stay as they were set, because nothing below resets them on this path.
        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            ' Doubling each single quote keeps the typed value inside the quoted literal. An entry
            ' of 12'A becomes 12''A, which SQL reads back as 12'A, so the string no longer ends
            ' after 12.
            sb.Append(invoiceNum.Replace("'", "''"))

            ' The closing quote finishes the literal that the inserted prefix opened. For invoice
            ' 12345 the finished clause reads " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '12345'", and
            ' for 12'A it ends in '12''A'.
            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            ' SQLWhereClause, RCReportNumber, SQLSelectClause and TimerBypass are all assigned
            ' before this form is created, and they must stay in that order for the print view to
            ' see this invoice. ShowDialog blocks until the print view closes, so TimerBypass and
            ' RCReportNumber are reset only after the user is finished with the report. Using
            ' disposes the form once it closes.
            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the right-aligned legal-owner envelope in its _SM layout. The flow is the same as the
    ''' centered _SM handler, and the prompt title is "Print Envelope to Legal Owner".
    ''' </summary>
    Private Sub mnuEnvelopeLOR_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeLOR_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_LO_RIGHT_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_LO_RIGHT_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the left-aligned legal-owner envelope in the layout without the _SM suffix. Only
    ''' ReportType, ReportSource and the prompt title separate this handler from the others.
    ''' </summary>
    Private Sub mnuEnvelopeLOL_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeLOL.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_LO_LEFT"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_LO_LEFT.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the centered legal-owner envelope in the layout without the _SM suffix. It shares its
    ''' prompt title with the other legal-owner handlers.
    ''' </summary>
    Private Sub mnuEnvelopeLOC_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeLOC.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_LO_CENTER"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_LO_CENTER.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the right-aligned legal-owner envelope in the layout without the _SM suffix. The
    ''' filter, the print view and the resets match every other handler here.
    ''' </summary>
    Private Sub mnuEnvelopeLOR_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeLOR.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_LO_RIGHT"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_LO_RIGHT.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the left-aligned SRO envelope in its _SM layout. The prompt title for all SRO
    ''' handlers is "Print Envelope to Seller's Report Owner".
    ''' </summary>
    Private Sub mnuEnvelopeSROL_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeSROL_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_SRO_LEFT_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_SRO_LEFT_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the centered SRO envelope in its _SM layout. It uses the same invoice filter and
    ''' print view sequence as the legal-owner handlers.
    ''' </summary>
    Private Sub mnuEnvelopeSROC_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeSROC_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_SRO_CENTER_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_SRO_CENTER_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the right-aligned SRO envelope in its _SM layout. Only the report names and the
    ''' prompt title differ from the other handlers.
    ''' </summary>
    Private Sub mnuEnvelopeSROR_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeSROR_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_SRO_RIGHT_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_SRO_RIGHT_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the left-aligned SRO envelope in the layout without the _SM suffix. An empty entry or
    ''' Cancel leaves the report settings assigned but opens nothing.
    ''' </summary>
    Private Sub mnuEnvelopeSROL_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeSROL.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_SRO_LEFT"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_SRO_LEFT.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the centered SRO envelope in the layout without the _SM suffix. The report names
    ''' follow the CR_XI_ENVELOPE_SRO_ pattern used by the other SRO handlers.
    ''' </summary>
    Private Sub mnuEnvelopeSROC_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeSROC.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_SRO_CENTER"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_SRO_CENTER.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the right-aligned SRO envelope in the layout without the _SM suffix. The steps are
    ''' otherwise identical to the other SRO handlers.
    ''' </summary>
    Private Sub mnuEnvelopeSROR_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeSROR.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_SRO_RIGHT"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_SRO_RIGHT.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the left-aligned BILLING envelope in its WORA _SM layout. The prompt title for all
    ''' BILLING handlers is "Print Envelope to Billing Recipient".
    ''' </summary>
    Private Sub mnuEnvelopeWORABRL_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORABRL_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_LEFT_WORA_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_LEFT_WORA_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the centered BILLING envelope in its WORA _SM layout. The WORA suffix appears in both
    ''' ReportType and ReportSource and must match in both.
    ''' </summary>
    Private Sub mnuEnvelopeWORABRC_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORABRC_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_CENTER_WORA_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_CENTER_WORA_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the right-aligned BILLING envelope in its WORA _SM layout. The filter and print view
    ''' steps are the same as in every handler here.
    ''' </summary>
    Private Sub mnuEnvelopeWORABRR_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORABRR_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_RIGHT_WORA_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_RIGHT_WORA_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the left-aligned BILLING envelope in the WORA layout without the _SM suffix. Only the
    ''' report names and the prompt title vary.
    ''' </summary>
    Private Sub mnuEnvelopeWORABRL_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORABRL.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_LEFT_WORA"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_LEFT_WORA.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the centered BILLING envelope in the WORA layout without the _SM suffix. It shares
    ''' the Billing Recipient prompt title with the other BILLING handlers.
    ''' </summary>
    Private Sub mnuEnvelopeWORABRC_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORABRC.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_CENTER_WORA"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_CENTER_WORA.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the right-aligned BILLING envelope in the WORA layout without the _SM suffix. An
    ''' empty entry or Cancel prints nothing.
    ''' </summary>
    Private Sub mnuEnvelopeWORABRR_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORABRR.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_BILLING_RIGHT_WORA"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_BILLING_RIGHT_WORA.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Billing Recipient")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the left-aligned RO envelope in its WORA _SM layout. The prompt title for the RO
    ''' handlers is "Print Envelope to Registered Owner".
    ''' </summary>
    Private Sub mnuEnvelopeWORAROL_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORAROL_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_RO_LEFT_WORA_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_RO_LEFT_WORA_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

    ''' <summary>
    ''' Prints the centered RO envelope in its WORA _SM layout. It follows the same settings,
    ''' prompt, filter and print view sequence as every handler in this region.
    ''' </summary>
    Private Sub mnuEnvelopeWORAROC_SM_Click(sender As System.Object, e As System.EventArgs) Handles mnuEnvelopeWORAROC_SM.Click

        PrintPrev = False

        PrintCount = 1

        PrintDS = "IMPDS"

        ReportType = "CR_XI_ENVELOPE_RO_CENTER_WORA_SM"

        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_RO_CENTER_WORA_SM.rpt"

        Dim sb As New StringBuilder

        'Prompt user for the Invoice Number
        Dim invoiceNum = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        If invoiceNum = "" Then
            'Do Nothing
        Else
            'Need to add a condition for the WHERE CLAUSE to return the Impounds and not all associated records having the same CASE ID
            sb.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")

            sb.Append(invoiceNum.Replace("'", "''"))

            sb.Append("'")

            ' Transfer the Search Value to the SQL Statement in Report Module prior to printing
            SQLWhereClause = sb.ToString

            ' Fill RCReportNumber value with selected descriptor variable for display on Print_View Form to donate to File Name
            RCReportNumber = invoiceNum

            ' Transfer the selection variable to the Print Report SELECT Module to filter the complete Report based on Selected Search
            SQLSelectClause = IMPPrintInvoiceNumber(invoiceNum)

            ' Assign TimeBypass value to TRUE to preserve the reports criteria to be displayed on the first page of the Report Body
            TimerBypass = True

            Using frm As New PRINT_VIEW

                frm.ShowDialog(Me)

            End Using

            'Reset TimerBypass value to FALSE
            TimerBypass = False

            'Reset Form Report Selection Descriptor Variable
            RCReportNumber = ""

        End If

        sb.Remove(0, sb.Length)
        sb = Nothing

    End Sub

#End Region



End Class
