' Shows a menu of state- and county-specific printable forms and prints one for an impound invoice
' the user types in. On load, menu group 2 and its first two entries are hidden, and only
' Washington with county ALL, KING or PASCO makes any of them visible. Each report handler fills
' shared print globals: report name and file, data set name, WHERE clause, SELECT clause and
' report number. It then opens PRINT_VIEW modally, which runs with those globals, and clears the
' report number once the preview closes.
Public Partial Class CustomForms


    Private Sub CustomForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hide first so that every state or county that matches no case below keeps the custom
        ' form entries out of the menu.
        Me.MainMenu1.MenuItems(2).Visible = False
        Me.MainMenu1.MenuItems(2).MenuItems(0).Visible = False
        Me.MainMenu1.MenuItems(2).MenuItems(1).Visible = False

        Select Case StateName
            ' CA, FL, IN and TX have no entries here, so they leave with everything hidden. Any
            ' state not listed falls out of the Select with the same result.
            Case "CA"
                Exit Sub
            Case "FL"
                Exit Sub
            Case "IN"
                Exit Sub
            Case "TX"
                Exit Sub
            Case "WA"
                ' The county picks which entries appear: ALL shows both, KING only entry 0, PASCO
                ' only entry 1. Any other Washington county keeps the whole group hidden.
                Select Case CountyName
                    Case "ALL"
                        Me.MainMenu1.MenuItems(2).Visible = True
                        Me.MainMenu1.MenuItems(2).MenuItems(0).Visible = True
                        Me.MainMenu1.MenuItems(2).MenuItems(1).Visible = True
                    Case "KING"
                        Me.MainMenu1.MenuItems(2).Visible = True
                        Me.MainMenu1.MenuItems(2).MenuItems(0).Visible = True
                        Me.MainMenu1.MenuItems(2).MenuItems(1).Visible = False
                    Case "PASCO"
                        Me.MainMenu1.MenuItems(2).Visible = True
                        Me.MainMenu1.MenuItems(2).MenuItems(0).Visible = False
                        Me.MainMenu1.MenuItems(2).MenuItems(1).Visible = True
                End Select


                Exit Sub
        End Select
    End Sub

#Region "CLOSE"

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
#End Region

#Region "WASHINGTON REPORTS"
    Private Sub mnuWAIVHR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWAIVHR.Click
        ' These globals are set before the prompt, so cancelling still leaves them changed. Only
        ' the WHERE clause, SELECT clause and report number keep their previous values.
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_IVHR_KING"
        ReportSource = "CR_WA_IVHR_KING.rpt"
        Dim StrSQLWhere As New Text.StringBuilder
        Dim myVal As String
        myVal = InputBox("Please Enter the Invoice Number", "Print Impounded Vehicle Hearing Request")

        ' InputBox returns an empty string both on Cancel and on an empty OK, and either one ends
        ' the handler without printing.
        If myVal = "" Then
            Exit Sub
        End If

        StrSQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        ' Single quotes are doubled so the typed value stays inside one SQL string literal. For
        ' example, AB'1 becomes WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'AB''1'.
        StrSQLWhere.Append(myVal.Replace("'", "''"))
        StrSQLWhere.Append("'")
        SQLWhereClause = StrSQLWhere.ToString
        RCReportNumber = myVal
        ' IMPPrintInvoiceNumber builds the SELECT clause from the same raw invoice value.
        ' PRINT_VIEW is expected to combine it with the WHERE clause above.
        SQLSelectClause = IMPPrintInvoiceNumber(myVal)
        Dim myPrintPreview As New PRINT_VIEW
        ' ShowDialog blocks until the preview closes, so the report number stays set for the whole
        ' time the report is built and shown.
        myPrintPreview.ShowDialog(Me)

        ' Clearing it afterwards keeps a later print that does not set this global from picking up
        ' this invoice.
        RCReportNumber = ""
    End Sub

    ''' <summary>
    ''' Same flow as the handler above, using the King County hearing request report.
    ''' </summary>
    Private Sub mnuKCIVHR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKCIVHR.Click
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_CO_KING_IVHR"
        ReportSource = "CR_WA_CO_KING_IVHR.rpt"
        Dim StrSQLWhere As New Text.StringBuilder
        Dim myVal As String
        myVal = InputBox("Please Enter the Invoice Number", "Print King County Impounded Vehicle Hearing Request")

        If myVal = "" Then
            Exit Sub
        End If

        StrSQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        StrSQLWhere.Append(myVal.Replace("'", "''"))
        StrSQLWhere.Append("'")
        SQLWhereClause = StrSQLWhere.ToString
        RCReportNumber = myVal
        SQLSelectClause = IMPPrintInvoiceNumber(myVal)
        Dim myPrintPreview As New PRINT_VIEW
        myPrintPreview.ShowDialog(Me)

        RCReportNumber = ""
    End Sub

    ''' <summary>
    ''' Uses the same invoice prompt and filter as the other reports, but loads the BLANK variant of
    ''' the King County hearing request.
    ''' </summary>
    Private Sub mnuKCIVHRBlank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKCIVHRBlank.Click
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_CO_KING_IVHR_BLANK"
        ReportSource = "CR_WA_CO_KING_IVHR_BLANK.rpt"
        Dim StrSQLWhere As New Text.StringBuilder
        Dim myVal As String
        myVal = InputBox("Please Enter the Invoice Number", "Print King County Impounded Vehicle Hearing Request")

        If myVal = "" Then
            Exit Sub
        End If

        StrSQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        StrSQLWhere.Append(myVal.Replace("'", "''"))
        StrSQLWhere.Append("'")
        SQLWhereClause = StrSQLWhere.ToString
        RCReportNumber = myVal
        SQLSelectClause = IMPPrintInvoiceNumber(myVal)
        Dim myPrintPreview As New PRINT_VIEW
        myPrintPreview.ShowDialog(Me)

        RCReportNumber = ""
    End Sub

    ''' <summary>
    ''' Same invoice-driven flow, loading the King County private property impound report.
    ''' </summary>
    Private Sub mnuKCPPIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKCPPIR.Click
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_CO_KING_PPIR"
        ReportSource = "CR_WA_CO_KING_PPIR.rpt"
        Dim StrSQLWhere As New Text.StringBuilder
        Dim myVal As String
        myVal = InputBox("Please Enter the Invoice Number", "Print King County Private Property Impound Report")

        If myVal = "" Then
            Exit Sub
        End If

        StrSQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        StrSQLWhere.Append(myVal.Replace("'", "''"))
        StrSQLWhere.Append("'")
        SQLWhereClause = StrSQLWhere.ToString
        RCReportNumber = myVal
        SQLSelectClause = IMPPrintInvoiceNumber(myVal)
        Dim myPrintPreview As New PRINT_VIEW
        myPrintPreview.ShowDialog(Me)

        RCReportNumber = ""
    End Sub


    ''' <summary>
    ''' Same invoice-driven flow, loading the Pasco notice report.
    ''' </summary>
    Private Sub mnuPascoNOVI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPascoNOVI.Click
        PrintPrev = True
        PrintDS = "IMPDS"
        ReportType = "CR_WA_CO_PASCO_NOVI"
        ReportSource = "CR_WA_CO_PASCO_NOVI.rpt"
        Dim StrSQLWhere As New Text.StringBuilder
        Dim myVal As String
        myVal = InputBox("Please Enter the Invoice Number", "Print Pasco Notice of Vehicle Impound")

        If myVal = "" Then
            Exit Sub
        End If

        StrSQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
        StrSQLWhere.Append(myVal.Replace("'", "''"))
        StrSQLWhere.Append("'")
        SQLWhereClause = StrSQLWhere.ToString
        RCReportNumber = myVal
        SQLSelectClause = IMPPrintInvoiceNumber(myVal)
        Dim myPrintPreview As New PRINT_VIEW
        myPrintPreview.ShowDialog(Me)

        RCReportNumber = ""
    End Sub
#End Region

End Class
