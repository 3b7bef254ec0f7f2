' Each receipt menu handler here prints one impound customer receipt by filling shared fields on
' TowAdminGlobal and then opening PRINT_VIEW as a modal dialog. The receipt handlers share one
' path: set the preview flag and data set name, pick a report name and its .rpt file, prompt for
' an invoice number, build a quote-escaped WHERE clause on tbl_IMPOUNDS.INVOICE_NUMBER, then store
' that clause, the number and the select text from IMPPrintInvoiceNumber before showing the
' dialog. Every field is assigned before ShowDialog, because the handlers hand PRINT_VIEW no
' arguments. TimerBypass is raised just around each modal form and lowered once it closes. The
' last handler applies that same bracket to TRN3060Over, with no prompt.
Partial Public Class MainWindow
    Inherits Form

    ''' <summary>
    ''' Prints CR_XI_RECEIPT_IMPOUND_SO2_SB. This handler and the twelve receipt handlers below
    ''' follow identical steps and differ only in the ReportType and ReportSource pair they set.
    ''' </summary>
    Private Sub mnuEnhancedReceiptSROWSB_Click(sender As Object, e As EventArgs) Handles mnuEnhancedReceiptSROWSB.Click

        ' These four assignments run before the prompt, so a cancelled prompt still leaves this
        ' report selected in TowAdminGlobal.
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        ' ReportSource is the ReportType name plus the .rpt extension. Keep the two in step when
        ' renaming a report.
        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO2_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO2_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        ' InputBox returns an empty string both when the user presses Cancel and when the box is
        ' left blank, so both cases land in the empty branch below.
        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        ' Only the exact empty string skips printing. Input of spaces, or any text that is not a
        ' real invoice number, still goes on to open the print form.
        If userResponse = "" Then
        Else
            ' Insert at index 0 on the still-empty builder acts as a plain append, giving the
            ' clause its leading space and opening quote.
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so the number stays inside the SQL string literal. For
            ' input A1'5 the finished clause is WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'A1''5', with
            ' a leading space.
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            ' RCReportNumber and IMPPrintInvoiceNumber receive the raw input, not the
            ' quote-doubled copy used in the WHERE clause.
            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            ' TimerBypass is True only while the modal form is open, and goes back to False once
            ' ShowDialog returns.
            TowAdminGlobal.TimerBypass = True

            ' The Using block disposes the form after ShowDialog returns, since a form shown with
            ' ShowDialog is hidden rather than disposed when it closes.
            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            ' Clearing RCReportNumber after the dialog keeps this invoice number from staying in
            ' the shared state for the next menu action.
            TowAdminGlobal.RCReportNumber = ""
        End If

        ' This cleanup runs on both the cancel path and the print path. It empties the local
        ' builder and drops the reference.
        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Same flow as the handler above, with the pair CR_XI_RECEIPT_IMPOUND_RN2_SB. A blank or
    ''' cancelled prompt changes only the four leading fields.
    ''' </summary>
    Private Sub mnuEnhancedReceiptReleaseWSB_Click(sender As Object, e As EventArgs) Handles mnuEnhancedReceiptReleaseWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN2_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN2_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            ' Builds the same invoice filter as the other receipt handlers. Any change to its
            ' table or column name has to be repeated in all thirteen copies.
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets the pair CR_XI_RECEIPT_IMPOUND_AN2_SB. Apart from those two strings, the body matches
    ''' mnuEnhancedReceiptSROWSB_Click statement for statement.
    ''' </summary>
    Private Sub mnuEnhancedReceiptAuctionWSB_Click(sender As Object, e As EventArgs) Handles mnuEnhancedReceiptAuctionWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN2_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN2_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            ' SQLWhereClause, RCReportNumber and SQLSelectClause are all assigned before
            ' TimerBypass is raised, so every shared field is set by the time PRINT_VIEW opens.
            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' First of the handlers whose report name has no _SB ending. It sets CR_XI_RECEIPT_IMPOUND_RO3
    ''' and otherwise repeats the same prompt and print steps.
    ''' </summary>
    Private Sub mnuReceiptROShort_Click(sender As Object, e As EventArgs) Handles mnuReceiptROShort.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO3"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO3.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        ' An empty answer falls through to the cleanup without touching SQLWhereClause,
        ' SQLSelectClause or RCReportNumber, so those keep whatever an earlier action stored.
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_LO3 and its .rpt file. The prompt uses the same title as every
    ''' other receipt handler, so the dialog alone does not show which receipt will print.
    ''' </summary>
    Private Sub mnuReceiptLOShort_Click(sender As Object, e As EventArgs) Handles mnuReceiptLOShort.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO3"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO3.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Input 1002 contains no quote, so Replace leaves it unchanged and the clause ends in
            ' = '1002'.
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_SO3. PrintDS is IMPDS in every receipt handler here, so only the
    ''' report pair varies.
    ''' </summary>
    Private Sub mnuReceiptSOShort_Click(sender As Object, e As EventArgs) Handles mnuReceiptSOShort.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO3"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO3.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            ' ShowDialog blocks until PRINT_VIEW closes, so TimerBypass drops back to False only
            ' after the user has finished with the receipt.
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_RN3, then runs the shared prompt, filter and modal print steps.
    ''' </summary>
    Private Sub mnuReceiptReleaseShort_Click(sender As Object, e As EventArgs) Handles mnuReceiptReleaseShort.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN3"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN3.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            ' Only RCReportNumber is cleared here. SQLWhereClause and SQLSelectClause keep this
            ' invoice's values in TowAdminGlobal after the dialog closes.
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_AN3. PrintPrev is forced True in every receipt handler, before
    ''' the prompt appears.
    ''' </summary>
    Private Sub mnuReceiptAuctionShort_Click(sender As Object, e As EventArgs) Handles mnuReceiptAuctionShort.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN3"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN3.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' From here on, each handler pairs a short report with its _SB name, here
    ''' CR_XI_RECEIPT_IMPOUND_RO3_SB. The steps are unchanged.
    ''' </summary>
    Private Sub mnuReceiptROShortWSB_Click(sender As Object, e As EventArgs) Handles mnuReceiptROShortWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO3_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO3_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            ' The WHERE clause is stored only after the closing quote is appended, so the shared
            ' field never holds a half-built filter.
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_LO3_SB and its .rpt file before asking for the invoice number.
    ''' </summary>
    Private Sub mnuReceiptLOShortWSB_Click(sender As Object, e As EventArgs) Handles mnuReceiptLOShortWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO3_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO3_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            ' Lowering TimerBypass and clearing RCReportNumber happen only on the print path; the
            ' cancel path never raised or set them.
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_SO3_SB. Changing the shared prompt text or the filter means
    ''' editing this copy along with the others.
    ''' </summary>
    Private Sub mnuReceiptSOShortWSB_Click(sender As Object, e As EventArgs) Handles mnuReceiptSOShortWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO3_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO3_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_RN3_SB. Otherwise it is identical to
    ''' mnuReceiptReleaseShort_Click.
    ''' </summary>
    Private Sub mnuReceiptReleaseShortWSB_Click(sender As Object, e As EventArgs) Handles mnuReceiptReleaseShortWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN3_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN3_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            ' IMPPrintInvoiceNumber is called once per print, after the where clause is stored and
            ' before the dialog opens.
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Sets CR_XI_RECEIPT_IMPOUND_AN3_SB, the last of the thirteen receipt pairs.
    ''' </summary>
    Private Sub mnuReceiptAuctionShortWSB_Click(sender As Object, e As EventArgs) Handles mnuReceiptAuctionShortWSB.Click

        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"

        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN3_SB"
        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN3_SB.rpt"

        Dim whereClause As New System.Text.StringBuilder

        Dim userResponse As String = InputBox("Please Enter the Invoice Number",
                                               "Print Customer Receipt",
                                               "")
        If userResponse = "" Then
        Else
            whereClause.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            whereClause.Append(userResponse.Replace("'", "''"))
            whereClause.Append("'")
            TowAdminGlobal.SQLWhereClause = whereClause.ToString

            TowAdminGlobal.RCReportNumber = userResponse
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(userResponse)

            TowAdminGlobal.TimerBypass = True

            Using f As New PRINT_VIEW
                f.ShowDialog(Me)
            End Using

            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""
        End If

        whereClause.Remove(0, whereClause.Length)
        whereClause = Nothing

    End Sub

    ''' <summary>
    ''' Opens TRN3060Over modally inside the same TimerBypass bracket as the receipt handlers. It
    ''' sets no report fields and asks for no input, so any report settings an earlier handler left
    ''' in TowAdminGlobal stay as they were.
    ''' </summary>
    Private Sub mnu306090Over_Click(sender As Object, e As EventArgs) Handles mnu306090Over.Click

        TowAdminGlobal.TimerBypass = True

        Using f As New TRN3060Over
            f.ShowDialog(Me)
        End Using

        ' Runs only after the TRN3060Over dialog has closed and its Using block has disposed it.
        TowAdminGlobal.TimerBypass = False

    End Sub

End Class
