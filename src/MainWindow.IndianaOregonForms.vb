' Nineteen menu handlers each produce one report for a single impound invoice, all following the
' same sequence with different report names. A handler first writes its report settings into
' shared TowAdminGlobal fields and asks the user for an invoice number. It then turns that number
' into a WHERE clause on tbl_IMPOUNDS.INVOICE_NUMBER, plus a select clause from
' IMPPrintInvoiceNumber, and only then opens PRINT_VIEW as a modal dialog owned by this window.
' After the dialog closes it clears RCReportNumber and TimerBypass, but the report settings and
' both SQL clauses stay in the globals until the next handler overwrites them. Every path,
' including a cancelled prompt, ends by appending a closing log entry and calling LogGSB.
Partial Public Class MainWindow
    Inherits Form

    ''' <summary>
    ''' Previews CR_IN_IMPOUND_NOTICE_RO for one invoice. PrintPrev is True here, as in all eight IN
    ''' handlers, while the seven OR handlers and the two LA print-menu handlers set it to False.
    ''' </summary>
    Private Sub mnuINImpoundNoticeRO_Click(sender As Object, e As EventArgs) Handles mnuINImpoundNoticeRO.Click
        ' The opening log entry is appended before the prompt, so a cancelled prompt still leaves
        ' a matching start and end entry in the log.
        TowAdminGlobal.AppendSB("Print Menu - View IN Impound Notice RO")
        ' The builder is local to this call and only ever holds the WHERE clause for this one
        ' invoice.
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        ' The report settings are written before the prompt, so they are overwritten even when the
        ' user cancels and nothing is shown.
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_IMPOUND_NOTICE_RO"
        TowAdminGlobal.ReportSource = "CR_IN_IMPOUND_NOTICE_RO.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Impound Notice")

        ' InputBox returns an empty string both when the user clicks Cancel and when the box is
        ' left blank, so either case skips the query and the viewer. A value of only spaces is not
        ' empty and goes through unchanged.
        If inputValue = "" Then
        Else
            ' Insert at position 0 on the still-empty builder gives the same result as Append.
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so that it stays inside the SQL string literal; for
            ' example, the input AB'12 yields WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'AB''12'.
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            ' RCReportNumber holds the raw invoice text, without quote doubling, only while the
            ' dialog is open; it is cleared right after the dialog closes.
            TowAdminGlobal.RCReportNumber = inputValue

            ' IMPPrintInvoiceNumber is given the input exactly as typed, not the quote-doubled
            ' text used in the WHERE clause.
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            ' TimerBypass is raised only around the modal dialog and lowered as soon as ShowDialog
            ' returns.
            TowAdminGlobal.TimerBypass = True
            ' ShowDialog(Me) makes this window the owner and blocks here until the user closes the
            ' viewer; the Using block then disposes the viewer form.
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            ' These two resets run after the viewer is disposed. The other globals set above keep
            ' their values until the next handler overwrites them.
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        ' Clearing and releasing the builder only affects this local; the string already copied
        ' into SQLWhereClause by ToString is unaffected.
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Impound Notice RO")
        ' LogGSB runs after the closing entry on both the cancelled path and the printed path.
        TowAdminGlobal.LogGSB()

    End Sub

    ''' <summary>
    ''' Same sequence as the RO impound notice, but selects CR_IN_IMPOUND_NOTICE_LO; only the report
    ''' names and log text tell it apart from the RO and BLANK variants.
    ''' </summary>
    Private Sub mnuINImpoundNoticeLO_Click(sender As Object, e As EventArgs) Handles mnuINImpoundNoticeLO.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Impound Notice LO")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        ' PrintDS is IMPDS in every handler in this file, so only ReportType and ReportSource vary
        ' between them.
        TowAdminGlobal.PrintDS = "IMPDS"
        ' In every handler here, ReportType is the ReportSource file name without its .rpt
        ' extension; keep the two in step when adding a handler.
        TowAdminGlobal.ReportType = "CR_IN_IMPOUND_NOTICE_LO"
        TowAdminGlobal.ReportSource = "CR_IN_IMPOUND_NOTICE_LO.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Impound Notice")

        ' If the prompt is cancelled, ReportType and ReportSource are still left pointing at the
        ' LO notice.
        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            ' The select clause is computed after the WHERE clause but before the viewer opens, so
            ' both are in place when ShowDialog starts.
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Impound Notice LO")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Previews CR_IN_IMPOUND_NOTICE_BLANK. It still requires an invoice number, because an empty
    ''' entry skips the viewer exactly as in the other handlers.
    ''' </summary>
    Private Sub mnuINImpoundNoticeBlank_Click(sender As Object, e As EventArgs) Handles mnuINImpoundNoticeBlank.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Impound Notice BLANK")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_IMPOUND_NOTICE_BLANK"
        TowAdminGlobal.ReportSource = "CR_IN_IMPOUND_NOTICE_BLANK.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Impound Notice")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            ' SQLWhereClause and SQLSelectClause are set as a pair before the viewer opens, and
            ' neither is cleared afterwards.
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            ' Lowering TimerBypass comes after the End Using, so the flag is still raised while
            ' the viewer form is being disposed.
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Impound Notice BLANK")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Previews CR_IN_AUCTION_NOTICE_RO. Its prompt is titled Print Auction Notice, a title shared
    ''' with the LO and BLANK auction handlers.
    ''' </summary>
    Private Sub mnuINAuctionNoticeRO_Click(sender As Object, e As EventArgs) Handles mnuINAuctionNoticeRO.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Auction Notice RO")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_AUCTION_NOTICE_RO"
        TowAdminGlobal.ReportSource = "CR_IN_AUCTION_NOTICE_RO.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Auction Notice")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            ' TimerBypass has to be set before ShowDialog because that call blocks until the
            ' viewer closes; setting it afterwards would only take effect once the preview was
            ' gone.
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Auction Notice RO")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Previews CR_IN_AUCTION_NOTICE_LO for the entered invoice number.
    ''' </summary>
    Private Sub mnuINAuctionNoticeLO_Click(sender As Object, e As EventArgs) Handles mnuINAuctionNoticeLO.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Auction Notice LO")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_AUCTION_NOTICE_LO"
        TowAdminGlobal.ReportSource = "CR_IN_AUCTION_NOTICE_LO.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Auction Notice")

        ' In Visual Basic, comparing a string to "" also treats Nothing as equal, so a Nothing
        ' result takes the empty branch as well.
        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            ' Emptying RCReportNumber means the next handler never sees this invoice number, even
            ' if it is cancelled before setting its own.
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Auction Notice LO")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Previews CR_IN_AUCTION_NOTICE_BLANK, the last of the three auction-notice variants.
    ''' </summary>
    Private Sub mnuINAuctionNoticeBlank_Click(sender As Object, e As EventArgs) Handles mnuINAuctionNoticeBlank.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Auction Notice BLANK")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_AUCTION_NOTICE_BLANK"
        TowAdminGlobal.ReportSource = "CR_IN_AUCTION_NOTICE_BLANK.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Auction Notice")

        If inputValue = "" Then
        Else
            ' For the input 7731, this call and the two Appends below produce " WHERE
            ' tbl_IMPOUNDS.INVOICE_NUMBER = '7731'".
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        ' Remove with the builder's full length empties it before the reference is released.
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Auction Notice BLANK")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Previews CR_IN_SALES_CERT. Its log text names it the Sales Certificate, while its prompt is
    ''' titled Print Form-O.
    ''' </summary>
    Private Sub mnuINFormO_Click(sender As Object, e As EventArgs) Handles mnuINFormO.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Sales Certificate")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_SALES_CERT"
        TowAdminGlobal.ReportSource = "CR_IN_SALES_CERT.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Form-O")

        If inputValue = "" Then
        Else
            ' The same invoice filter as every other handler; the report selection is the only
            ' thing that differs.
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            ' The raw text is passed here, so an invoice number containing a quote reaches
            ' IMPPrintInvoiceNumber with a single quote, not a doubled one.
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Sales Certificate")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Previews CR_IN_OFFICER_AFFIDAVIT, the last of the eight IN handlers that set PrintPrev to
    ''' True.
    ''' </summary>
    Private Sub mnuINAffidavit_Click(sender As Object, e As EventArgs) Handles mnuINAffidavit.Click
        TowAdminGlobal.AppendSB("Print Menu - View IN Affidavit of Police Officer")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_IN_OFFICER_AFFIDAVIT"
        TowAdminGlobal.ReportSource = "CR_IN_OFFICER_AFFIDAVIT.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Form-O")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            ' The WHERE clause is copied out as an immutable string, so later changes to the
            ' builder cannot alter it.
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View IN Affidavit of Police Officer")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Uses the same CR_LA_NOTICE_INITIAL report as mnuLAInitial_Click but sets PrintPrev to False.
    ''' Apart from that, the two differ only in their log text.
    ''' </summary>
    Private Sub mnuLAInitialPrint_Click(sender As Object, e As EventArgs) Handles mnuLAInitialPrint.Click
        TowAdminGlobal.AppendSB("Print Menu - Print LA Initial Notice")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_LA_NOTICE_INITIAL"
        TowAdminGlobal.ReportSource = "CR_LA_NOTICE_INITIAL.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Initial Notice")

        ' A blank or cancelled entry leaves PrintPrev False for whatever handler runs next, until
        ' that handler sets its own value.
        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            ' The select clause and the WHERE clause both filter on the same invoice text entered
            ' above.
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""


        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        ' The closing entry says Print rather than View, which separates this run from the
        ' view-menu counterpart in the log.
        TowAdminGlobal.AppendSB("End Print LA Initial Notice")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Print-menu counterpart of mnuLAFinal_Click. It uses CR_LA_NOTICE_FINAL with PrintPrev False
    ''' and the prompt title Print Final Notice.
    ''' </summary>
    Private Sub mnuLAFinalPrint_Click(sender As Object, e As EventArgs) Handles mnuLAFinalPrint.Click
        TowAdminGlobal.AppendSB("Print Menu - Print LA Final Notice")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_LA_NOTICE_FINAL"
        TowAdminGlobal.ReportSource = "CR_LA_NOTICE_FINAL.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Final Notice")

        If inputValue = "" Then
        Else
            ' Every handler builds the clause fresh in a new builder, so nothing is carried over
            ' from an earlier invoice.
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            ' TimerBypass and RCReportNumber are reset in the same order in every handler: the
            ' flag first, then the invoice number.
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""


        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print LA Final Notice")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' View-menu handler for CR_LA_NOTICE_INITIAL. It sets PrintPrev True, while
    ''' mnuLAInitialPrint_Click sets it False for the same report file.
    ''' </summary>
    Private Sub mnuLAInitial_Click(sender As Object, e As EventArgs) Handles mnuLAInitial.Click
        TowAdminGlobal.AppendSB("View Menu - Print LA Initial Notice")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_LA_NOTICE_INITIAL"
        TowAdminGlobal.ReportSource = "CR_LA_NOTICE_INITIAL.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Initial Notice")

        ' Only a non-empty entry leads to the viewer; the report settings above are already stored
        ' whether or not one is given.
        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            ' The flag goes up immediately before the viewer is created and stays up for the whole
            ' time the modal window is open.
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End View LA Initial Notice")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' View-menu handler for CR_LA_NOTICE_FINAL. It matches mnuLAFinalPrint_Click except for
    ''' PrintPrev being True and the wording of its log entries.
    ''' </summary>
    Private Sub mnuLAFinal_Click(sender As Object, e As EventArgs) Handles mnuLAFinal.Click
        TowAdminGlobal.AppendSB("View Menu - Print LA Final Notice")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = True
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_LA_NOTICE_FINAL"
        TowAdminGlobal.ReportSource = "CR_LA_NOTICE_FINAL.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print Final Notice")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            ' The WHERE clause is stored before RCReportNumber and before the select clause, but
            ' all three are in place before the dialog opens.
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""


        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        ' The end entry is written even when no invoice was entered, so every start entry in the
        ' log has a matching end entry.
        TowAdminGlobal.AppendSB("End View LA Final Notice")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' First of the seven OR handlers, all of which set PrintPrev to False and otherwise follow the
    ''' same sequence; this one selects CR_OR_CPL_NFS.
    ''' </summary>
    Private Sub mnuOR_CPL_NFS_Print_Click(sender As Object, e As EventArgs) Handles mnuOR_CPL_NFS_Print.Click
        TowAdminGlobal.AppendSB("Print Menu - Print CPL-NFS Notice")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_CPL_NFS"
        TowAdminGlobal.ReportSource = "CR_OR_CPL_NFS.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print CPL-NFS Notice")

        ' The prompt title Print CPL-NFS Notice is the only visible cue to the user about which OR
        ' form is being produced.
        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                ' The call blocks until the user closes the viewer, so the lines after End Using
                ' run only once the viewer is gone.
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print CPL-NFS Notice")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Produces CR_OR_735_520 with PrintPrev False for the entered invoice number.
    ''' </summary>
    Private Sub mnuOR520Print_Click(sender As Object, e As EventArgs) Handles mnuOR520Print.Click
        TowAdminGlobal.AppendSB("Print Menu - Print 735-520")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_735_520"
        TowAdminGlobal.ReportSource = "CR_OR_735_520.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print 735-520")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Quote doubling applies only to the WHERE text; RCReportNumber on the next line
            ' receives the input unchanged.
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print 735-520")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Produces CR_OR_735_6605. Its dialog title and log entries use the same 735-6605 label as the
    ''' report name.
    ''' </summary>
    Private Sub mnuOR6605Print_Click(sender As Object, e As EventArgs) Handles mnuOR6605Print.Click
        TowAdminGlobal.AppendSB("Print Menu - Print 735-6605")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_735_6605"
        TowAdminGlobal.ReportSource = "CR_OR_735_6605.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print 735-6605")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            ' The stored clause replaces any WHERE clause left from an earlier handler.
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print 735-6605")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Produces CR_OR_735_519. Like the other OR handlers, it passes PrintPrev False to whatever
    ''' reads the globals.
    ''' </summary>
    Private Sub mnuOR519Print_Click(sender As Object, e As EventArgs) Handles mnuOR519Print.Click
        TowAdminGlobal.AppendSB("Print Menu - Print 735-519")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_735_519"
        TowAdminGlobal.ReportSource = "CR_OR_735_519.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print 735-519")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            ' Raised here and lowered only after the viewer closes, so the flag stays set for the
            ' full time the modal dialog is open.
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print 735-519")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Produces CR_OR_735_6604 for the entered invoice number, following the same steps as the
    ''' handlers above.
    ''' </summary>
    Private Sub mnuOR6604Print_Click(sender As Object, e As EventArgs) Handles mnuOR6604Print.Click
        TowAdminGlobal.AppendSB("Print Menu - Print 735-6604")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_735_6604"
        TowAdminGlobal.ReportSource = "CR_OR_735_6604.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print 735-6604")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            ' Cleared again after the dialog, so RCReportNumber is non-empty only while this
            ' viewer is open.
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print 735-6604")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Produces CR_OR_735_6890. The A variant below differs only by the trailing A in its report
    ''' names, prompt title and log text.
    ''' </summary>
    Private Sub mnuOR6890Print_Click(sender As Object, e As EventArgs) Handles mnuOR6890Print.Click
        TowAdminGlobal.AppendSB("Print Menu - Print 735-6890")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_735_6890"
        TowAdminGlobal.ReportSource = "CR_OR_735_6890.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print 735-6890")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            ' Built from the same raw input as the WHERE clause, so the two clauses always refer
            ' to the same invoice.
            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print 735-6890")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Produces CR_OR_735_6890A, the last OR form in this file, with PrintPrev False like the other
    ''' OR handlers.
    ''' </summary>
    Private Sub mnuOR6890APrint_Click(sender As Object, e As EventArgs) Handles mnuOR6890APrint.Click
        TowAdminGlobal.AppendSB("Print Menu - Print 735-6890A")
        Dim sqlstr As New System.Text.StringBuilder()

        '-- Prune down Some Globals
        TowAdminGlobal.PrintPrev = False
        TowAdminGlobal.PrintDS = "IMPDS"
        TowAdminGlobal.ReportType = "CR_OR_735_6890A"
        TowAdminGlobal.ReportSource = "CR_OR_735_6890A.rpt"

        '---- open popup, enter the ivnumber
        Dim inputValue As String = InputBox("Please Enter the Invoice Number", "Print 735-6890A")

        If inputValue = "" Then
        Else
            sqlstr.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            sqlstr.Append(inputValue.Replace("'", "''"))
            sqlstr.Append("'")
            ' Stored before the viewer opens, because ShowDialog below does not return until the
            ' viewer has closed.
            TowAdminGlobal.SQLWhereClause = sqlstr.ToString()
            TowAdminGlobal.RCReportNumber = inputValue

            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(inputValue)
            TowAdminGlobal.TimerBypass = True
            Using print As New PRINT_VIEW
                print.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.RCReportNumber = ""

        End If
        sqlstr.Remove(0, sqlstr.Length)
        sqlstr = Nothing

        TowAdminGlobal.AppendSB("End Print 735-6890A")
        ' Flushing the log last keeps the start and end entries for this menu action together,
        ' whether or not the viewer was opened.
        TowAdminGlobal.LogGSB()
    End Sub

End Class
