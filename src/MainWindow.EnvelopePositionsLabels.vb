Imports TowAdmin.TowAdminLEGACY
Imports TowAdmin.TowAdminUtilities
Imports System.Text
Imports Telerik.WinControls.UI

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_RO_RIGHT_WORA_SM for an invoice number the user types. Every handler
    ''' in this class follows the same steps. They differ only in the report names and the prompt
    ''' title, and for the billing label also in the data set and table.
    ''' </summary>
    Private Sub mnuEnvelopeWORAROR_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORAROR_SM.Click

        ' These shared settings are written before the prompt. They stay as set if the user
        ' cancels, since nothing in this handler puts them back.
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_RO_RIGHT_WORA_SM"
        ' IMPSQLCriteria comes from the label of the record on screen, not from the number typed
        ' below. It is set even when no preview opens.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ' ReportSource is always ReportType plus ".rpt" in these handlers, so change the two
        ' together.
        ReportSource = "CR_XI_ENVELOPE_RO_RIGHT_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        ' InputBox returns an empty string both on Cancel and on a blank entry, so either one
        ' skips the preview. An entry of spaces only is not empty and goes on to the query
        ' unchanged.
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            ' SQLWhere starts empty, so inserting at position 0 puts the prefix first and the
            ' appends follow it. For entry A100 the clause reads " WHERE
            ' tbl_IMPOUNDS.INVOICE_NUMBER = 'A100'".
            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            ' Each single quote is doubled so it stays inside the SQL string literal. Entry 12'3
            ' becomes '12''3', and the quote appended next still closes the literal.
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            ' RCReportNumber holds the entry only while the preview is open and is cleared once
            ' the dialog closes.
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            ' ShowDialog(Me) blocks until the preview closes, so the resets below run only after
            ' that, and Using disposes the form at the same point. If ShowDialog throws, those
            ' resets are skipped, TimerBypass stays True and RCReportNumber keeps the entry.
            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            ' Cleared to an empty string rather than Nothing. The empty-entry path above never
            ' sets it at all.
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_RO_LEFT_WORA. The flow matches the _SM right handler, and only
    ''' ReportType and ReportSource differ.
    ''' </summary>
    Private Sub mnuEnvelopeWORAROL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORAROL.Click

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"

        ' ReportType and ReportSource must name the same report, the second being the first plus
        ' ".rpt".
        ReportType = "CR_XI_ENVELOPE_RO_LEFT_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        ReportSource = "CR_XI_ENVELOPE_RO_LEFT_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_RO_CENTER_WORA, with the same flow as the RO left handler and only the
    ''' two report names changed.
    ''' </summary>
    Private Sub mnuEnvelopeWORAROC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORAROC.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_RO_CENTER_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_RO_CENTER_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_RO_RIGHT_WORA, the variant without _SM of the first handler in the
    ''' class. The two share the prompt title and differ only in report names.
    ''' </summary>
    Private Sub mnuEnvelopeWORAROR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORAROR.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_RO_RIGHT_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_RO_RIGHT_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Registered Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_LO_LEFT_WORA_SM. The LO handlers share the prompt title "Print
    ''' Envelope to Legal Owner" and otherwise repeat the RO steps against tbl_IMPOUNDS.
    ''' </summary>
    Private Sub mnuEnvelopeWORALOL_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORALOL_SM.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_LO_LEFT_WORA_SM"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_LO_LEFT_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_LO_CENTER_WORA_SM, with the same steps as the LO left _SM handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORALOC_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORALOC_SM.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_LO_CENTER_WORA_SM"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_LO_CENTER_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_LO_RIGHT_WORA_SM, with the same steps as the LO left _SM handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORALOR_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORALOR_SM.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_LO_RIGHT_WORA_SM"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_LO_RIGHT_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_LO_LEFT_WORA, the variant without _SM of the LO left handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORALOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORALOL.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_LO_LEFT_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_LO_LEFT_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_LO_CENTER_WORA, the variant without _SM of the LO center handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORALOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORALOC.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_LO_CENTER_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_LO_CENTER_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_LO_RIGHT_WORA, the variant without _SM of the LO right handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORALOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORALOR.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_LO_RIGHT_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_LO_RIGHT_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Legal Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_SRO_LEFT_WORA_SM. The SRO handlers share the prompt title "Print
    ''' Envelope to Seller's Report Owner", and the query still filters tbl_IMPOUNDS by the typed
    ''' invoice number.
    ''' </summary>
    Private Sub mnuEnvelopeWORASROL_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORASROL_SM.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_SRO_LEFT_WORA_SM"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_SRO_LEFT_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_SRO_CENTER_WORA_SM, with the same steps as the SRO left _SM handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORASROC_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORASROC_SM.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_SRO_CENTER_WORA_SM"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_SRO_CENTER_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_SRO_RIGHT_WORA_SM, with the same steps as the SRO left _SM handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORASROR_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORASROR_SM.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_SRO_RIGHT_WORA_SM"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_SRO_RIGHT_WORA_SM.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_SRO_LEFT_WORA, the variant without _SM of the SRO left handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORASROL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORASROL.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_SRO_LEFT_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_SRO_LEFT_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_SRO_CENTER_WORA, the variant without _SM of the SRO center handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORASROC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORASROC.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_SRO_CENTER_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_SRO_CENTER_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints CR_XI_ENVELOPE_SRO_RIGHT_WORA, the variant without _SM of the SRO right handler.
    ''' </summary>
    Private Sub mnuEnvelopeWORASROR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnvelopeWORASROR.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ENVELOPE_SRO_RIGHT_WORA"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ENVELOPE_SRO_RIGHT_WORA.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Envelope to Seller's Report Owner")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints the billing address label from tbl_TRANSPORTS. Unlike the impound handlers it uses
    ''' the TRNDS data set and TRNPrintInvoiceNumber and never writes IMPSQLCriteria. That value
    ''' keeps whatever an earlier handler left in it.
    ''' </summary>
    Private Sub mnuLabelAddressBilling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLabelAddressBilling.Click
        PrintPrev = False
        PrintCount = 1
        ' PrintDS, the table in the WHERE clause and the select helper must all name the same
        ' side. Here that is TRNDS, tbl_TRANSPORTS and TRNPrintInvoiceNumber, and in every other
        ' handler IMPDS, tbl_IMPOUNDS and IMPPrintInvoiceNumber.
        PrintDS = "TRNDS"
        ReportType = "CR_XI_ADDRESS_BILLING"
        ReportSource = "CR_XI_ADDRESS_BILLING.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Address Label")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            ' For entry A100 the clause reads " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = 'A100'".
            SQLWhere.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.TRNPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints the CR_XI_ADDRESS_RO label from tbl_IMPOUNDS through IMPDS. Apart from the report
    ''' names and the prompt title it follows the envelope handlers step for step.
    ''' </summary>
    Private Sub mnuLabelAddressRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLabelAddressRO.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ADDRESS_RO"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ADDRESS_RO.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Address Label")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

    ''' <summary>
    ''' Prints the CR_XI_ADDRESS_LO label, with the same steps as the RO address label and only
    ''' ReportType and ReportSource changed.
    ''' </summary>
    Private Sub mnuLabelAddressLO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLabelAddressLO.Click
        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_ADDRESS_LO"
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        ReportSource = "CR_XI_ADDRESS_LO.rpt"

        Dim SQLWhere = New StringBuilder
        Dim AnswerString As String

        ' General failure - so get an Invoice Number
        AnswerString = InputBox("Please Enter the Invoice Number", "Print Address Label")

        ' Check for no info
        If AnswerString = "" Then
            ' Do nothing
            '   This allows users to hit enter on condition
            '   the sender object has an I.D. passed as invoice number
            ' Fall out of here to exit.
        Else

            SQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
            SQLWhere.Append(AnswerString.Replace("'", "''"))
            SQLWhere.Append("'")
            SQLWhereClause = SQLWhere.ToString
            RCReportNumber = AnswerString
            SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(AnswerString)

            ' Set flag to force a print NOW for current transport record.
            '   Print-prep sub will set DS and Where Clauses to Defaults.
            '   CR Report window will whipe out quick-print flag.
            TimerBypass = True

            Using RepForm As New PRINT_VIEW
                RepForm.ShowDialog(Me)
            End Using

            ' Clean-up
            TimerBypass = False
            RCReportNumber = ""
        End If

        ' Clean up
        SQLWhere.Remove(0, SQLWhere.Length)
        SQLWhere = Nothing
    End Sub

End Class
