''' <summary>
''' Auction and incident reports (Print menu): the impounds whose auction date, or whose impound
''' date, is the picked day, sorted by the picked column, previewed in PRINT_VIEW.
''' </summary>
Public Partial Class IMPPrintAuction

    Private Sub IMPPrintAuction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cboFirst.SelectedIndex = 0
        ' As on the inventory print form, printing needs the print right while security is on.
        If Security_Activate = True AndAlso Security_Print = False Then
            btnPrintAuction.Enabled = False
            btnPrintIncident.Enabled = False
        End If
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Function SortOrder() As String
        Select Case cboFirst.Text
            Case "MAKE" : Return " ORDER BY VEHICLE_MAKE ASC"
            Case "MODEL" : Return " ORDER BY VEHICLE_MODEL ASC"
            Case "YEAR" : Return " ORDER BY VEHICLE_YEAR ASC"
            Case "LOT #" : Return " ORDER BY STORAGE_LOT ASC"
            Case Else : Return " ORDER BY INVOICE_NUMBER ASC"
        End Select
    End Function

    Private Sub btnPrintAuction_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintAuction.Click
        Dim SQLAuction As String = ""
        SQLSelectClause = PrintAuctionSQL(SortOrder(), "", "", "", "", Format(DateTimePicker1.Value.Day, "00"), Format(DateTimePicker1.Value.Month, "00"), CStr(DateTimePicker1.Value.Year), "", SQLAuction)
        ' The same auction-day filter on tbl_IMPOUNDS picks the charges, payments and parties.
        SQLWhereClause = SQLAuction.Substring(SQLAuction.IndexOf(" WHERE "))
        Select Case StateName
            Case "IN" : ReportType = "CR_XI_AUCTION_LIST_NOTICE_IN"
            Case "WA" : ReportType = "CR_XI_AUCTION_LIST_NOTICE_WA"
            Case Else : ReportType = "CR_XI_AUCTION_LIST_NOTICE"
        End Select
        ShowReport()
    End Sub

    Private Sub btnPrintIncident_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintIncident.Click
        SQLSelectClause = PrintIncidentSQL(SortOrder(), "", "", "", "", Format(DateTimePicker1.Value.Day, "00"), Format(DateTimePicker1.Value.Month, "00"), CStr(DateTimePicker1.Value.Year), "")
        SQLWhereClause = SQLSelectClause.Substring(SQLSelectClause.IndexOf(" WHERE ")).Replace(SortOrder(), "")
        ReportType = "CR_XI_SR_AUCTION_INCIDENT"
        ShowReport()
    End Sub

    Private Sub ShowReport()
        AppendSB("Print " & ReportType)
        PrintPrev = True
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportSource = ReportType & ".rpt"
        Using Choice As New PRINT_VIEW
            Choice.ShowDialog(Me)
        End Using
        LogGSB()
    End Sub

End Class
