' Event handlers for the auction buttons on the impound information form: they record an auction
' payment, print an auction sales receipt or queue a lien sale packet, save or clear the auction
' date, and save or clear the advertised date. Most handlers first save the form's changes with
' Save_tbl_SECLOG and SaveDataset. They then read TowAdminGlobal.DBLockedProceed to decide whether
' to reload and refresh the fields or to warn that updates may not have been saved. Around the
' work they share the global XProcessCount counter, so that only the outermost operation starts
' the progress splash and only the last one to finish clears WorkingBit.
Imports TowAdmin.ClassXProcessing
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Telerik.WinControls.UI.Localization

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves pending edits and refreshes the fields, then closes the progress counter before
    ''' calling ProcessAuctionPayment. As a result, the payment step and any lien sale storage
    ''' removal run after the splash bookkeeping has been unwound.
    ''' </summary>
    Private Sub STObtnAuctionPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STObtnAuctionPayment.Click
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts nested busy operations. A ClassXProcessing is built on every call,
        ' but only the outermost caller (count 1 after the increment) resets the splash range to
        ' 1..100 and starts it. A nested call, for example from 1 to 2, leaves the running splash
        ' alone.
        TowAdminGlobal.XProcessCount += 1
        Dim xprocessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xprocessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Add Auction Payment")
        Try
            TowAdminGlobal.AppendSB("Saving Changes...")
            ' The security log rows are saved before the dataset, so both go out in the same save
            ' pass that the lock check below depends on.
            Save_tbl_SECLOG()
            SaveDataset()
            TowAdminGlobal.AppendSB("Changes Saved")
            TowAdminGlobal.LogGSB()

        Catch ex As Exception
            'log the error
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": BIL PaymentAdd")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            'display message to user
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            ' ProcessingPause and SplashPause are raised only while the modal box is open and are
            ' lowered right after it. The same pairing wraps every message box in this file.
            MsgBox("An error has been detected: " & _
                         Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' A save failure caught above still falls through to this check, so the outcome depends
        ' only on the DBLockedProceed value left by the save attempt.
        If TowAdminGlobal.DBLockedProceed = True Then
            FieldPrep()
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

        TowAdminGlobal.AppendSB("End Add Auction Payment")

        ' The decrement must pair with the increment at the top. Clamping at zero keeps an
        ' unbalanced count from going negative, and only the final decrement clears WorkingBit and
        ' drops the processing object.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xprocessing = Nothing
            GC.Collect()
        End If

        ' DBLockedProceed is checked a second time because the payment itself must not run when
        ' the save hit a lock, even though the busy state has already been cleared.
        If TowAdminGlobal.DBLockedProceed = True Then

            ProcessAuctionPayment("0", STOtxtAuctionName.Text)

            ' Both the remove storage box and the auction option must be checked. Only then is the
            ' lien sale data verified for "AUCTION" with the removal flag set. The result is
            ' stored but not used here.
            If STOchkRemoveStorage.Checked = True And STOradAuction.Checked = True Then

                'Remove storage from lien sale report case 201307152
                Dim retData As Boolean = VerifyLienSaleData("AUCTION", True)

            End If
        End If
        TowAdminGlobal.LogGSB()
    End Sub
    ''' <summary>
    ''' Saves and refreshes in the same way as the payment handler, then acts on the choice in
    ''' STOcboAuctionPrint. It prints the receipt, or builds a lien sale packet in the print manager
    ''' queue. Either way it reloads the impound data and fields afterward.
    ''' </summary>
    Private Sub STObtnAuctionPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STObtnAuctionPrint.Click
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim xprocessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xprocessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Print Auction Receipt")
        Try
            TowAdminGlobal.AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            TowAdminGlobal.AppendSB("Changes Saved")
            TowAdminGlobal.LogGSB()

        Catch ex As Exception
            'log the error
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": BIL PaymentAdd")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            'display message to user
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & _
                         Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed = True Then
            FieldPrep()
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

        TowAdminGlobal.AppendSB("End Print Auction Receipt")

        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xprocessing = Nothing
            GC.Collect()
        End If

        ' Printing happens only after a lock free save, so the report reads the rows just written.
        ' Any other combo text does nothing, but the reload and refresh below still run.
        If TowAdminGlobal.DBLockedProceed = True Then
            Select Case STOcboAuctionPrint.Text
                Case "Print Auction Sales Receipt"
                    TowAdminGlobal.AppendSB("Print Print Auction Sales Receipt...")

                    TowAdminGlobal.AppendSB("Invoice Number: " & TowAdminGlobal.IMPSQLCriteria)
                    TowAdminGlobal.SplashProgress = 66
                    ' The print count comes from the quantity box when it parses as a number, and
                    ' falls back to 1 otherwise. For example, "3" gives 3, "abc" gives 1, and
                    ' "2.5" passes IsNumeric and CInt rounds it to 2.
                    If IsNumeric(STOtxtAuctionQTY.Text) = True Then
                        TowAdminGlobal.PrintCount = CInt(STOtxtAuctionQTY.Text)
                    Else
                        TowAdminGlobal.PrintCount = 1
                    End If
                    TowAdminGlobal.PrintPrev = False
                    TowAdminGlobal.PrintDS = "IMPDS"
                    TowAdminGlobal.ReportType = "CR_XI_RECEIPT_AUCTION_SALE"
                    TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_AUCTION_SALE.rpt"

                    ' With an empty IMPSQLCriteria no WHERE clause is built and no dialog opens.
                    ' SQLWhereClause then keeps whatever value it held before.
                    Dim strSQLWhere As New System.Text.StringBuilder
                    Select Case TowAdminGlobal.IMPSQLCriteria
                        Case ""
                            'do nothing for now
                        Case Else
                            ' Insert at index 0 on the empty builder starts the clause. Doubling
                            ' single quotes keeps the invoice inside the literal, so an invoice
                            ' O'NEIL becomes WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'O''NEIL'.
                            strSQLWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                            strSQLWhere.Append(Replace(TowAdminGlobal.IMPSQLCriteria, "'", "''"))
                            strSQLWhere.Append("'")
                            TowAdminGlobal.SQLWhereClause = strSQLWhere.ToString
                            ' The report number, select clause and where clause are globals set
                            ' just before the print view opens. The dialog picks up the report
                            ' through these values and the report type and source set above.
                            TowAdminGlobal.RCReportNumber = TowAdminGlobal.IMPSQLCriteria
                            TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(TowAdminGlobal.IMPSQLCriteria)
                            Using RCPrintView As New PRINT_VIEW
                                RCPrintView.ShowDialog(Me)
                            End Using
                            ' The report number is cleared once the modal view closes, so a later
                            ' print does not reuse this invoice.
                            TowAdminGlobal.RCReportNumber = ""
                    End Select
                    strSQLWhere.Remove(0, strSQLWhere.Length)
                    strSQLWhere = Nothing

                ' Queues the packet documents as rows in tbl_PRINT_MGR rather than printing them
                ' directly. It then asks for the print manager to be shown.
                Case "Print Lien Sale Packet"
                    TowAdminGlobal.WorkingBit = True
                    ' This opens a second, nested busy scope. The counter was already unwound
                    ' above, so this increment usually restarts the splash, and the Finally below
                    ' closes it again.
                    TowAdminGlobal.XProcessCount += 1
                    xprocessing = New ClassXProcessing(10)
                    If TowAdminGlobal.XProcessCount <= 1 Then
                        TowAdminGlobal.XProcessCount = 1
                        TowAdminGlobal.SplashProgressMax = 100
                        TowAdminGlobal.SplashProgress = 1
                        xprocessing.Start()
                    End If

                    Try
                    Dim strDMVLocation As String = ""
                    ' Row 0 of tbl_IMPOUNDS is read without a count check, so the form must have
                    ' its impound row loaded before this option is chosen.
                    Dim strInvoiceNumber As String = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER
                    Dim strSalvageValue As String = CStr(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE)
                    Dim strImpoundEnd As String = CStr(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END)

                    TowAdminGlobal.AppendSB("Printing Lien Sale Packet for Invoice #" & strInvoiceNumber)

                    ' The salvage value is held as a string, and comparing it with a number
                    ' converts it numerically. Three tiers result: 300 takes this branch, 5000
                    ' takes the over 4000 branch, and 2500 or exactly 4000 fall to the Else
                    ' branch.
                    If strSalvageValue <= 500 Then


                        ' Each queued row carries the invoice number, a quantity of 1 and the
                        ' document name. The print manager later uses these to choose which form
                        ' to produce.
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 256 LSP", 0)
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 684 LSP", 0)
                        ' The DMV report is added only when GetDMVLocation returns a non-empty
                        ' location. Otherwise the user is told no record exists, and the rest of
                        ' the packet is still queued.
                        strDMVLocation = GetDMVLocation(strInvoiceNumber)
                        If strDMVLocation <> "" Then
                            PrintDMVReport(strInvoiceNumber, False, strImpoundEnd)
                        Else
                            TowAdminGlobal.ProcessingPause = True
                            MsgBox("No DMV Record Found for invoice " & strInvoiceNumber, MsgBoxStyle.OkOnly, "Locate DMV Record")
                            TowAdminGlobal.ProcessingPause = False
                        End If
                    ElseIf strSalvageValue > 4000 Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "NOTICE OF REMOVAL AND BILLING", 0)
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 168 LSP", 0)
                        ' The warranty page is added only for one specific company name in
                        ' TowAdminCo.CompanyName1, and it must match that text exactly.
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    Else
                        ' The middle tier queues REG 168A, then the DMV report when a location is
                        ' found, then the company specific warranty page. The order of the rows
                        ' matches the order of the calls.
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 168A LSP", 0)
                        strDMVLocation = GetDMVLocation(strInvoiceNumber)
                        If strDMVLocation <> "" Then
                            PrintDMVReport(strInvoiceNumber, False, strImpoundEnd)
                        Else
                            TowAdminGlobal.ProcessingPause = True
                            MsgBox("No DMV Record Found for invoice " & strInvoiceNumber, MsgBoxStyle.OkOnly, "Locate DMV Record")
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    End If
                    ' The SEPARATOR row splits the customer set from the internal copy set in the
                    ' queue.
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, "SEPARATOR", 1, "SEPARATOR", 0)
                    'Print The Extra Set
                    TowAdminGlobal.AppendSB("Print Copies for Internal Records")
                    ' The internal copy set repeats the tier forms without the DMV report. The
                    ' highest tier also omits its removal and billing notice here, and the lowest
                    ' tier adds no warranty page.
                    If strSalvageValue <= 500 Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 256 LSP", 0)
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 684 LSP", 0)
                    ElseIf strSalvageValue > 4000 Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 168 LSP", 0)
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    Else
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "REG 168A LSP", 0)
                        If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, strInvoiceNumber, 1, "WARRANTY / BUYER PROMISE", 0)
                        End If
                    End If
                    ' Queued rows exist only in the dataset until this save writes them to the
                    ' print manager table.
                    Save_tbl_PRINT_MGR()
                    TowAdminGlobal.LogGSB()
                    Finally
                    ' Finally keeps the nested counter balanced even when building the packet
                    ' throws. The exception is not caught in this block.
                    TowAdminGlobal.XProcessCount -= 1
                    If TowAdminGlobal.XProcessCount <= 0 Then
                        TowAdminGlobal.XProcessCount = 0
                        TowAdminGlobal.WorkingBit = False
                        xprocessing = Nothing
                        GC.Collect()
                    End If
                    End Try
                    'Show the Print Manager
                    Try
                        ' These flags request that the print manager be refreshed and shown
                        ' without auto loading. The catch only guards against a failure while
                        ' setting them.
                        TowAdminGlobal.RefreshPrintMGRTP = True
                        TowAdminGlobal.PMAutoLoad = False
                        TowAdminGlobal.ShowPrintManager = True
                    Catch ex As Exception
                        'log the error
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": mnuPrint668")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        'display message to user
                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("An error has been detected: Unable to view Print Manager, please try again." & _
                                     Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False
                    End Try

                Case Else
                    'do nothing

            End Select

            ' Reloads the dataset and the calculated impound info for the current invoice, quoting
            ' it the same way as the receipt clause, so the form reflects whatever was just
            ' printed or queued.
            ReloadDataSet()
            Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.IMPSQLCriteria, "'", "''") & "'")

            If STOchkRemoveStorage.Checked = True And STOradAuction.Checked = True Then

                'Remove storage from lien sale report case 201307152
                Dim retData As Boolean = VerifyLienSaleData("AUCTION", True)

            End If

            ' FieldPrep runs last so the controls are filled from the reloaded data.
            FieldPrep()
        End If
        TowAdminGlobal.LogGSB()
    End Sub
    ''' <summary>
    ''' The auction date save is delegated entirely to SetAuction with the flags True, True, False.
    ''' </summary>
    Private Sub STObtnSaveAuctionDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STObtnSaveAuctionDate.Click
        SetAuction(True, True, False)
    End Sub
    ''' <summary>
    ''' Clears the auction date. When the web site auction feature is active, it first removes the
    ''' auction from the web site, and a failed removal leaves the date untouched.
    ''' </summary>
    Private Sub STObtnSaveAuctionClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STObtnSaveAuctionClear.Click
        TowAdminGlobal.WorkingBit = True

        TowAdminGlobal.XProcessCount += 1
        Dim xprocessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xprocessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Clear Auction Date")
        Try
            Dim SaveWebSite As Boolean = True
            ' The web site check applies only when a tbl_WS_TOWWEB row is bound and its auction
            ' active flag is set. Otherwise SaveWebSite stays True and the date is cleared
            ' directly.
            If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then
                    Dim bolLoadingSubForm As Boolean = TowAdminGlobal.SubFormLoading
                    Dim bolNoEvents As Boolean = TowAdminGlobal.NoEvents
                    If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                        ' The first history row's auction ID is passed to RemoveAuction. On
                        ' success, the history is reloaded for this invoice, with quotes doubled,
                        ' and the ID on the reloaded first row is blanked and saved.
                        If TowAdminGlobal.RemoveAuction(DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString) = True Then
                            Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & Replace(TowAdminGlobal.IMPSQLCriteria, "'", "''") & "'")
                            If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID = ""
                                Save_tbl_WS_AUCTION_HISTORY()
                            End If
                        Else
                            ' A failed removal sets SaveWebSite to False, which skips the whole
                            ' local clear below, so the local date and the web auction stay in
                            ' step.
                            SaveWebSite = False
                        End If
                        ' NoEvents is restored to the value captured before the web site calls, in
                        ' case they changed it.
                        TowAdminGlobal.NoEvents = bolNoEvents
                    End If
                End If
            End If
            If SaveWebSite = True Then
                ' The security log entry takes the label's current text, so it must be added
                ' before the label is overwritten on the next line.
                TowAdminData.GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, CDate(Now().ToString()), "AUCTION_DATE", "1/1/1901", STOlblAuctionDate.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                ' Assigning the date literal to the label's Text converts it to a string. The
                ' cleared value then reaches the dataset through the save that follows.
                STOlblAuctionDate.Text = #1/1/1901#
                Save_tbl_SECLOG()
                SaveDataset()

                ' Only a lock free save reloads, refreshes and confirms the clear. A lock shows
                ' the warning instead.
                If TowAdminGlobal.DBLockedProceed = True Then
                    ReloadDataSet()
                    Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.IMPSQLCriteria, "'", "''") & "'")
                    FieldPrep()
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    MsgBox("Auction Date Cleared", MsgBoxStyle.OkOnly, "Clear Auction Date")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                Else
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.AppendSB("Load Dataset Failed")
                End If
            End If
        Catch ex As Exception
            'log the error
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": STO SaveAuctionClear")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            'display message to user
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & _
                    Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        TowAdminGlobal.AppendSB("End Clear Auction Date")
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xprocessing = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Saves the advertisement date the user picked, then reloads and confirms it. Any save error
    ''' is logged and shown before the lock check decides the outcome.
    ''' </summary>
    Private Sub STObtnSaveAuctionAd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STObtnSaveAuctionAd.Click
        TowAdminGlobal.WorkingBit = True

        TowAdminGlobal.XProcessCount += 1
        Dim xprocessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xprocessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Save Advertise Date")
        ' The picker's text is copied into the label before the save, so SaveDataset runs while
        ' the label holds the new date.
        Me.STOlblAuctionAdDate.Text = Me.STOdtpAuctionAd.Text
        Try

            Save_tbl_SECLOG()
            SaveDataset()
        Catch ex As Exception
            'log the error
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": STO SaveAuctionAd")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            'display message to user
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & _
                         Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed = True Then
            ReloadDataSet()
            FieldPrep()
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Auction Advertisement Date Saved", MsgBoxStyle.OkOnly, "Save Auction Advertisement Date")
            TowAdminGlobal.ProcessingPause = False
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

        TowAdminGlobal.AppendSB("End Save Advertise Date")
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xprocessing = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Clears the advertised date and unchecks remove storage, then saves. On a lock free save it
    ''' reloads and confirms, as the save handler does.
    ''' </summary>
    Private Sub STObtnSaveAuctionAdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STObtnSaveAuctionAdClear.Click
        TowAdminGlobal.WorkingBit = True

        TowAdminGlobal.XProcessCount += 1
        Dim xprocessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xprocessing.Start()
        End If

        TowAdminGlobal.AppendSB("Begin Clear Advertise Date")
        ' Both controls are changed before the save, so clearing the advertised date also clears
        ' the remove storage choice in the same update.
        STOlblAuctionAdDate.Text = #1/1/1901#
        STOchkRemoveStorage.Checked = False
        Try
            Save_tbl_SECLOG()
            SaveDataset()
        Catch ex As Exception
            'log the error
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": STO SaveAuctionClear")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            'display message to user
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & _
                         Chr(13) & Chr(10) & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' ReloadDataSet then FieldPrep repaints the form from stored data. Without it, the label
        ' would show the converted date text rather than the saved value.
        If TowAdminGlobal.DBLockedProceed = True Then
            ReloadDataSet()
            FieldPrep()
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Auction Advertised Date Cleared", MsgBoxStyle.OkOnly, "Clear Auction Advertised Date")
            TowAdminGlobal.ProcessingPause = False
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

        TowAdminGlobal.AppendSB("End Clear Advertise Date")
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xprocessing = Nothing
            GC.Collect()
        End If
    End Sub

End Class
