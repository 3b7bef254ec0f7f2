' Handles the lien form's print menu commands, each driven by the invoices checked in
' INVlvwImpoundList, whose second column supplies the invoice number. Three auction-list handlers
' join those numbers into a quoted SQL IN list, store the report name, file, dataset name and
' query in shared fields, and then open PRINT_VIEW modally. Three REG handlers instead store a
' pipe-delimited invoice list in a per-form field and raise flags asking for the Print Manager to
' be shown and auto-loaded with that form. The 656 LSU handler adds tbl_PRINT_MGR rows and saves
' them before showing the Print Manager without auto-load. All bracket their work with the shared
' XProcessCount counter, so only the outermost operation starts the progress splash and only the
' last to finish clears WorkingBit.
Imports Microsoft.VisualBasic
Imports System.Collections
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Imports System.Math

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ' Print reports
    Private Sub mnuPrintAuctionDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAuctionDet.Click
        ' Builds the detailed auction list: the checked invoices become a SELECT on tbl_IMPOUNDS,
        ' which is handed with the CR_XI_AUCTION_LIST_DETAILED report to the preview dialog.
        Dim RepSource As String
        Dim ListItem As Integer
        Dim ListCount As Integer
        Dim MyList As String = ""

        TowAdminGlobal.AppendSB("Print Detailed Auction List")

        ListItem = 0
        ' Only checked rows count. With none checked, the Else branch just shows a message, and no
        ' counter, flag or report field is touched.
        ListCount = INVlvwImpoundList.CheckedItems.Count
        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            ' XProcessCount is a nesting counter shared with other long operations. Because it is
            ' incremented before the test, a value of 1 marks this as the outermost operation, the
            ' only case that resets splash progress and starts the splash; a nested call reuses
            ' the splash already running.
            XProcessCount = XProcessCount + 1
            ' A new ClassXProcessing is built on every call, even when Start is skipped because
            ' another operation already owns the splash.
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            ' Each pass logs progress and appends one invoice number; the first has no leading
            ' separator and later ones get ", ". Example: checked invoices A1 and O'B give 'A1',
            ' 'O''B', since each embedded single quote is doubled to keep it inside the SQL string
            ' literal.
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If MyList = "" Then
                    MyList = "'" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text.Replace("'", "''") & "'"
                Else
                    MyList = MyList & ", " & "'" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text.Replace("'", "''") & "'"
                End If
                ListItem = ListItem + 1
            Loop

            ' The IN list cannot be empty here, because ListCount > 0 guarantees at least one
            ' quoted number.
            RepSource = "SELECT " & _
            FieldList_tbl_IMPOUNDS() & _
            " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER IN (" & MyList & ")"

            ' StateSQL is a shared field chosen by the configured state. Only CA and IN get a
            ' lien-table query joined to qry_IMPOUND_INFO on that state's invoice column; FL, TX,
            ' WA and any other state leave it empty.
            Select Case TowAdminWA.StateName
                Case "FL"
                    StateSQL = ""
                Case "TX"
                    StateSQL = ""
                Case "WA"
                    StateSQL = ""
                Case "CA"
                    StateSQL = "SELECT " & _
                    FieldList_tbl_LIEN_CA() & " " & _
                    "FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " & _
                    "WHERE INVOICE_NUMBER = 'XXX' " & _
                    "ORDER BY INVOICE_NUMBER"
                Case "IN"
                    StateSQL = "SELECT " & _
                    FieldList_tbl_LIEN_IN() & " " & _
                    "FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " & _
                    "WHERE INVOICE_NUMBER = 'XXX' " & _
                    "ORDER BY INVOICE_NUMBER"
                Case Else
                    StateSQL = ""
            End Select
            LogGSB()
            TowAdminGlobal.AppendSB("Data loaded, generating auction list")

            ' Disable processing
            XProcessCount = XProcessCount - 1
            ' This decrement mirrors the increment above. Only when the counter reaches zero (a
            ' negative value is clamped back to 0) is WorkingBit cleared and the splash object
            ' released with a forced collection; an enclosing operation keeps WorkingBit set.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' These shared fields are the preview's input and are all set before the dialog opens.
            ' SQLWhereClause is emptied because the invoice filter already sits inside
            ' SQLSelectClause.
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_AUCTION_LIST_DETAILED"
            ReportSource = "CR_XI_AUCTION_LIST_DETAILED.rpt"
            SQLWhereClause = ""
            SQLSelectClause = RepSource

            ' ShowDialog blocks until the preview closes, so Dispose runs only afterward. The
            ' counter was already released above, so the splash is down while the preview is open.
            Dim myPrintView As New PRINT_VIEW()
            myPrintView.ShowDialog(Me)
            myPrintView.Dispose()

        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print Auction List")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the detailed auction list, differing only in the report:
    ''' CR_XI_AUCTION_LIST_POST for the standard bid list.
    ''' </summary>
    Private Sub mnuPrintAuctionBidStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAuctionBidStd.Click
        Dim RepSource As String
        Dim ListItem As Integer
        Dim ListCount As Integer
        Dim MyList As String = ""

        TowAdminGlobal.AppendSB("Print Standard Auction Bid List")

        ListItem = 0
        ListCount = INVlvwImpoundList.CheckedItems.Count
        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            ' The first operation to increment the counter to 1 starts the splash; nested ones
            ' leave it running.
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            ' Builds the quoted, comma-separated list the same way: a single checked invoice 123
            ' yields just '123'.
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If MyList = "" Then
                    MyList = "'" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text.Replace("'", "''") & "'"
                Else
                    MyList = MyList & ", " & "'" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text.Replace("'", "''") & "'"
                End If
                ListItem = ListItem + 1
            Loop

            RepSource = "SELECT " & _
            FieldList_tbl_IMPOUNDS() & _
            " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER IN (" & MyList & ")"

            ' The state choice matches the other auction handlers: only CA and IN set a lien
            ' query.
            Select Case TowAdminWA.StateName
                Case "FL"
                    StateSQL = ""
                Case "TX"
                    StateSQL = ""
                Case "WA"
                    StateSQL = ""
                Case "CA"
                    StateSQL = "SELECT " & _
                    FieldList_tbl_LIEN_CA() & " " & _
                    "FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " & _
                    "WHERE INVOICE_NUMBER = 'XXX' " & _
                    "ORDER BY INVOICE_NUMBER"
                Case "IN"
                    StateSQL = "SELECT " & _
                    FieldList_tbl_LIEN_IN() & " " & _
                    "FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " & _
                    "WHERE INVOICE_NUMBER = 'XXX' " & _
                    "ORDER BY INVOICE_NUMBER"
                Case Else
                    StateSQL = ""
            End Select
            LogGSB()
            TowAdminGlobal.AppendSB("Data loaded, generating auction list")

            ' Disable processing
            XProcessCount = XProcessCount - 1
            ' WorkingBit stays True while any other operation still holds the counter.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' ReportType and ReportSource name the standard bid report; the dataset name and
            ' select query follow the same pattern as the other auction lists.
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_AUCTION_LIST_POST"
            ReportSource = "CR_XI_AUCTION_LIST_POST.rpt"
            SQLWhereClause = ""
            SQLSelectClause = RepSource

            Dim myPrintView As New PRINT_VIEW()
            myPrintView.ShowDialog(Me)
            myPrintView.Dispose()

        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print Auction Bid List")
        End If
    End Sub

    ''' <summary>
    ''' Third auction variant, using CR_XI_AUCTION_LIST_POST_DETAILED. Its empty-selection message
    ''' reuses the standard bid list's title.
    ''' </summary>
    Private Sub mnuPrintAuctionBidDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAuctionBidDet.Click
        Dim RepSource As String
        Dim ListItem As Integer
        Dim ListCount As Integer
        Dim MyList As String = ""

        TowAdminGlobal.AppendSB("Print Detailed Auction Bid List")

        ListItem = 0
        ListCount = INVlvwImpoundList.CheckedItems.Count
        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            ' Same counter bracket: this increment is paired with the decrement after LogGSB, and
            ' both run only when something is checked.
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            ' Quote doubling is applied per item, so a number containing a quote still yields one
            ' literal per invoice.
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If MyList = "" Then
                    MyList = "'" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text.Replace("'", "''") & "'"
                Else
                    MyList = MyList & ", " & "'" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text.Replace("'", "''") & "'"
                End If
                ListItem = ListItem + 1
            Loop

            RepSource = "SELECT " & _
            FieldList_tbl_IMPOUNDS() & _
            " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER IN (" & MyList & ")"

            ' FL, TX and WA are listed separately, yet they set the same empty value as Case Else.
            Select Case TowAdminWA.StateName
                Case "FL"
                    StateSQL = ""
                Case "TX"
                    StateSQL = ""
                Case "WA"
                    StateSQL = ""
                Case "CA"
                    StateSQL = "SELECT " & _
                    FieldList_tbl_LIEN_CA() & " " & _
                    "FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_CA.CA_INVOICE_NUMBER " & _
                    "WHERE INVOICE_NUMBER = 'XXX' " & _
                    "ORDER BY INVOICE_NUMBER"
                Case "IN"
                    StateSQL = "SELECT " & _
                    FieldList_tbl_LIEN_IN() & " " & _
                    "FROM tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON qry_IMPOUND_INFO.INVOICE_NUMBER = tbl_LIEN_IN.IN_INVOICE_NUMBER " & _
                    "WHERE INVOICE_NUMBER = 'XXX' " & _
                    "ORDER BY INVOICE_NUMBER"
                Case Else
                    StateSQL = ""
            End Select
            LogGSB()
            TowAdminGlobal.AppendSB("Data loaded, generating auction list")

            ' Disable processing
            XProcessCount = XProcessCount - 1
            ' Releasing the counter before the dialog opens means the splash is not shown over the
            ' preview.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' The preview dialog reads these shared values when shown; SQLSelectClause carries the
            ' IN filter built above.
            PrintPrev = True
            PrintDS = "IMPDS"
            ReportType = "CR_XI_AUCTION_LIST_POST_DETAILED"
            ReportSource = "CR_XI_AUCTION_LIST_POST_DETAILED.rpt"
            SQLWhereClause = ""
            SQLSelectClause = RepSource

            ' The dialog is modal to this form and disposed as soon as it returns.
            Dim myPrintView As New PRINT_VIEW()
            myPrintView.ShowDialog(Me)
            myPrintView.Dispose()

        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print Auction Bid List")
        End If
    End Sub

    ' Generate PRINT MGR record for future printing
    Private Sub mnuPrint668_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAPrint668.Click
        ' Queues REG 668 for the Print Manager rather than printing directly: it records the
        ' checked invoices and raises flags for the Print Manager to pick up.
        Dim ListItem As Integer = 0
        Dim ListCount As Integer = INVlvwImpoundList.CheckedItems.Count

        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            ' The counter bracket covers only the list building; the Print Manager flags are set
            ' after it is released.
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            TowAdminGlobal.AppendSB("Print REG 668: " & ListCount)

            ' PrintList_CA_668 is reset first because the loop's first-item test depends on it
            ' being empty; otherwise a list from an earlier click would be extended. Example: A1
            ' and B2 give "A1|B2", with no quotes added or doubled.
            PrintList_CA_668 = ""
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If PrintList_CA_668 = "" Then
                    PrintList_CA_668 = INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                Else
                    PrintList_CA_668 = PrintList_CA_668 & "|" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                End If
                ListItem = ListItem + 1
            Loop

            ' LogGSB runs once every invoice has been appended.
            LogGSB()

            ' Disable processing
            XProcessCount = XProcessCount - 1
            ' At zero the splash object is dropped and WorkingBit cleared.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' Now we need to switch to the Document tab and the tab used for Lien & Letter 
            Try
                ' These assignments only set shared flags: selecting sub-tab 0, refreshing the
                ' Print Manager and auto-loading REG 668 all depend on whatever reads them. The
                ' Try catches anything raised while they are set.
                SubTPIndex = 0
                RefreshPrintMGRTP = True
                PMAutoLoad = True
                PMAutoLoadReport = "REG 668"
                ShowPrintManager = True
            Catch ex As Exception
                ' Logs the form name, a handler tag, the message and the stack, then writes them
                ' out with LogGSB before telling the user.
                AppendSB(Me.Name.ToString & ": mnuPrint668")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' ProcessingPause and SplashPause are raised only while the modal error box is
                ' open and are lowered after it closes.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine _
                  & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try


        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print REG 668")
        End If
    End Sub

    ' Generate PRINT MGR record for future printing
    Private Sub mnuCAPrint686_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAPrint686.Click
        ' REG 686 counterpart of the REG 668 handler, writing PrintList_CA_686 and asking for "REG
        ' 686" to be auto-loaded.
        Dim ListItem As Integer = 0
        Dim ListCount As Integer = INVlvwImpoundList.CheckedItems.Count

        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            TowAdminGlobal.AppendSB("Print REG 686: " & ListCount)

            ' Cleared before the loop so only this click's checked invoices end up in the
            ' pipe-delimited list.
            PrintList_CA_686 = ""
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If PrintList_CA_686 = "" Then
                    PrintList_CA_686 = INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                Else
                    PrintList_CA_686 = PrintList_CA_686 & "|" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                End If
                ListItem = ListItem + 1
            Loop


            LogGSB()

            ' Disable processing
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' Now we need to switch to the Document tab and the tab used for Lien & Letter 
            Try
                ' Same flag set as REG 668, except for the auto-load report name.
                SubTPIndex = 0
                RefreshPrintMGRTP = True
                PMAutoLoad = True
                PMAutoLoadReport = "REG 686"
                ShowPrintManager = True
            Catch ex As Exception
                ' The log tag here reads mnuPrint686, which differs from the handler's own name.
                AppendSB(Me.Name.ToString & ": mnuPrint686")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine _
                  & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print REG 686")
        End If

    End Sub

    ' Generate PRINT MGR record for future printing
    Private Sub mnuCAPrint684_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAPrint684.Click
        ' REG 684 counterpart, filling PrintList_CA_684 and auto-loading "REG 684".
        Dim ListItem As Integer = 0
        Dim ListCount As Integer = INVlvwImpoundList.CheckedItems.Count

        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            TowAdminGlobal.AppendSB("Print REG 684: " & ListCount)

            ' Each form has its own list field, so queuing 684 leaves the 668 and 686 lists
            ' untouched.
            PrintList_CA_684 = ""
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If PrintList_CA_684 = "" Then
                    PrintList_CA_684 = INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                Else
                    PrintList_CA_684 = PrintList_CA_684 & "|" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                End If
                ListItem = ListItem + 1
            Loop

            LogGSB()

            ' Disable processing
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' Now we need to switch to the Document tab and the tab used for Lien & Letter 
            Try
                SubTPIndex = 0
                RefreshPrintMGRTP = True
                PMAutoLoad = True
                ' The report name set here selects which form the Print Manager loads when
                ' auto-load is on.
                PMAutoLoadReport = "REG 684"
                ShowPrintManager = True
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuPrint684")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine _
                  & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print REG 684")
        End If
    End Sub

    ''' <summary>
    ''' REG 656 counterpart, filling PrintList_CA_656 and auto-loading "REG 656".
    ''' </summary>
    Private Sub mnuPrint656_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAPrint656.Click
        Dim ListItem As Integer = 0
        Dim ListCount As Integer = INVlvwImpoundList.CheckedItems.Count

        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            TowAdminGlobal.AppendSB("Print REG 656: " & ListCount)
            ' Reset before the loop; three checked invoices X, Y and Z give "X|Y|Z".
            PrintList_CA_656 = ""
            Do While ListItem < ListCount
                TowAdminGlobal.AppendSB((ListItem + 1).ToString & " of " & ListCount.ToString)
                If PrintList_CA_656 = "" Then
                    PrintList_CA_656 = INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                Else
                    PrintList_CA_656 = PrintList_CA_656 & "|" & INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                End If

                ListItem = ListItem + 1
            Loop

            LogGSB()

            ' Disable processing
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If


            ' Now we need to switch to the Document tab and the tab used for Lien & Letter 
            Try
                SubTPIndex = 0
                RefreshPrintMGRTP = True
                PMAutoLoad = True
                ' Auto-load is on here, unlike the LSU variant below, which only refreshes the
                ' Print Manager.
                PMAutoLoadReport = "REG 656"
                ShowPrintManager = True
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": mnuPrint656")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine _
                  & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        Else
            ' There are no invoices - message user
            MsgBox("There are no invoices selected to print", , "Print REG 656")
        End If

    End Sub


    ' 656 LSU
    Private Sub mnuCAPrint656LSU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCAPrint656LSU.Click
        ' Queues REG 656 by adding one tbl_PRINT_MGR row per checked invoice and saving the table,
        ' instead of filling a list field.
        Dim InvNumber As String
        Dim ListItem As Integer = 0
        Dim ListCount As Integer = INVlvwImpoundList.CheckedItems.Count

        If ListCount > 0 Then
            ' Enable processing
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcess As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcess.Start()
            End If

            TowAdminGlobal.AppendSB("Print REG 656: " & ListCount)

            Do While ListItem < ListCount
                ' The invoice number is read once per row and used for both the progress line and
                ' the new PRINT_MGR row, so each checked invoice adds exactly one "REG 656" row.
                ' Checking the same invoice on two clicks adds two rows.
                InvNumber = INVlvwImpoundList.CheckedItems(ListItem).SubItems(1).Text
                TowAdminGlobal.AppendSB("Printing " & (ListItem + 1).ToString & " of " & ListCount.ToString & " - " & InvNumber)
                ' Insert record in PRINT_MGR
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, InvNumber, 1, "REG 656", 0)
                ListItem = ListItem + 1
            Loop

            ' Save table for Print Manager
            Save_tbl_PRINT_MGR()

            ' By this point the new rows have been saved through Save_tbl_PRINT_MGR, before the
            ' log and before the counter is released.
            LogGSB()

            ' Disable processing
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcess = Nothing
                GC.Collect()
            End If

            ' Now we need to switch to the Document tab and the tab used for Lien & Letter 
            Try
                SubTPIndex = 0
                RefreshPrintMGRTP = True
                ' PMAutoLoad is False, so the Print Manager opens on its saved rows with nothing
                ' preloaded; PMAutoLoadReport is not assigned here.
                PMAutoLoad = False
                ShowPrintManager = True
            Catch ex As Exception
                ' The log tag matches the REG 656 handler's, so errors from the two handlers look
                ' the same in the log.
                AppendSB(Me.Name.ToString & ": mnuPrint656")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbNewLine _
                  & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try


        Else
            ' There are no invoices - message user
            ProcessingPause = True
            ' Only this handler raises ProcessingPause around its empty-selection message and
            ' lowers it once the box closes.
            MsgBox("There are no invoices selected to print", , "Print REG 656")
            ProcessingPause = False
        End If

    End Sub


End Class
