' Runs the lien-management form's print and bid menus. Each print handler reads the checked rows
' of the impound list, whose second column holds the invoice code, and then does one of two
' things: it queues rows in the print-manager table, or it builds a pipe-joined invoice list for
' the Print Manager to auto-load. It then raises global flags so the Print Manager is shown. The
' bid handlers first require a non-empty cloud portal address. They then call GetBidData once per
' checked invoice with mode 1, 2 or 3 and write a success or error line per invoice to a text
' report, which is opened at the end. Each print and bid handler brackets its work with the shared
' XProcessCount counter: the first task to enter starts the progress splash, and the last to
' finish clears WorkingBit, so nested tasks share one splash. The remaining handlers close the
' form and switch which filter and bulk-update inputs are shown, ignoring changes raised while
' SubFormLoading is set.
Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

#Region "Menu"

    ''' <summary>
    ''' Builds the REG 280 selection as a pipe-separated list of invoice codes in PrintList_CA_280
    ''' instead of queueing print-manager rows, then asks the Print Manager to auto-load the REG 280
    ''' report. With nothing checked, no counter or flag is touched and only a message is shown.
    ''' </summary>
    Private Sub mnuCAPrint280_Click(sender As Object, e As EventArgs) Handles mnuCAPrint280.Click
        Dim xCounter As Integer = 0
        'Print REG 280 manually begin:
        Dim MaxCount As Integer = INVlvwImpoundList.CheckedItems.Count
        If MaxCount > 0 Then
            TowAdminGlobal.WorkingBit = True
            ' XProcessCount counts nested long tasks and is raised before the splash check, so
            ' only the outermost task, the one that sees 1, starts the progress display. Example:
            ' if another task already holds the count at 1, this makes it 2 and the splash is not
            ' started a second time.
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
            ' A processing object is created on every call, but only the outermost task starts it;
            ' an inner task's instance is never started.
            Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
            ' The clamp to 1 also brings back a count that had fallen to zero or below, so the
            ' following decrement returns it to 0.
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                myXProcessing.Start()
            End If
#End Region

            TowAdminGlobal.AppendSB("Print REG 280: " & MaxCount)
            ' Cleared first so that codes from an earlier run are not appended to this selection.
            TowAdminGlobal.PrintList_CA_280 = ""

            Do While xCounter < MaxCount
                TowAdminGlobal.AppendSB(CStr(xCounter + 1) & " of " & CStr(MaxCount))
                ' The first code is stored bare and each later one gets a leading pipe. For
                ' example, checked invoices A1, B2 and C3 give A1|B2|C3, with no leading or
                ' trailing separator.
                If TowAdminGlobal.PrintList_CA_280 = "" Then
                    TowAdminGlobal.PrintList_CA_280 = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                Else
                    TowAdminGlobal.PrintList_CA_280 = TowAdminGlobal.PrintList_CA_280 & "|" & INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                End If
                xCounter = xCounter + 1
            Loop

            ' The status lines gathered through AppendSB are handed to LogGSB before the task
            ' count is released.
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
            ' Decrementing and then testing for zero or less means only the last task to finish
            ' clears WorkingBit, drops the processing object and forces a collection; an inner
            ' task leaves all of this to the outer one.
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                myXProcessing = Nothing
                GC.Collect()
            End If
            ' The Print Manager is opened through global flags rather than a direct call.
            ' SubTPIndex, RefreshPrintMGRTP and the auto-load report name are set before
            ' ShowPrintManager, the last flag raised.
            Try
                TowAdminGlobal.SubTPIndex = 0
                TowAdminGlobal.RefreshPrintMGRTP = True
                TowAdminGlobal.PMAutoLoad = True
                TowAdminGlobal.PMAutoLoadReport = "REG 280"
                TowAdminGlobal.ShowPrintManager = True
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": mnuPrint280")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                ' ProcessingPause and SplashPause are raised only while the modal error box is
                ' open and lowered once it closes, the same bracketing used around the other
                ' message boxes in this class.
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        Else
            MsgBox("There are no invoices selected to print", MsgBoxStyle.OkOnly, "Print REG 280")
        End If
        'Print REG 280 manually end.
    End Sub

    ''' <summary>
    ''' Queues lien sale packets in two passes. The first pass queues the originals for each checked
    ''' invoice, including DMV reports where a DMV location is found. A SEPARATOR row follows, then
    ''' a second set of forms without DMV reports or the notice of removal. The table is saved once
    ''' and the Print Manager is shown without auto-load.
    ''' </summary>
    Private Sub mnuPrintLienPacket_Click(sender As Object, e As EventArgs) Handles mnuCAPrintLienPacket.Click
        Dim xCounter As Integer = 0
        Dim CurCode As String
        Dim GrossAmount As Double
        Dim AuctionDate As Date
        Dim xCA_DMVCode As String

        '===== Print Lien Sale Packets manually begin:
        Dim MaxCount As Integer = INVlvwImpoundList.CheckedItems.Count
        If MaxCount > 0 Then
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
            Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                myXProcessing.Start()
            End If
#End Region

            '1. send all invoices to send to Print Manager.
            TowAdminGlobal.AppendSB(MaxCount.ToString & " Lien Sale Packets to Print")
            Do While xCounter < MaxCount
                ' Column 1 holds the invoice code, column 17 the gross amount and column 3 the
                ' auction date. CDbl and CDate throw on empty or unparseable text, which ends the
                ' handler at that row.
                CurCode = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                GrossAmount = CDbl(INVlvwImpoundList.CheckedItems(xCounter).SubItems(17).Text)
                AuctionDate = CDate(INVlvwImpoundList.CheckedItems(xCounter).SubItems(3).Text)
                TowAdminGlobal.AppendSB("Printing Packet " & (xCounter + 1).ToString & " of " & MaxCount.ToString & " - " & CurCode)

                ' The gross amount picks the forms: 500.00 or less takes the first branch, above
                ' 4000.00 the second, and anything in between falls to the last. Example: 500.00
                ' gives REG 256 and REG 684; 500.01 and 4000.00 both give REG 168A; 4000.01 gives
                ' the notice of removal plus REG 168.
                If GrossAmount <= 500.0 Then
                    'REG 256, REG 684
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 256 LSP", 0)
                    ' Every row here uses the same fixed date and numeric arguments; only the
                    ' invoice code and the form name change from row to row.
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 684 LSP", 0)
                    ' An empty DMV location means no DMV record was found. The forms already
                    ' queued for this invoice stay queued, but the DMV report is skipped and the
                    ' user is told, with ProcessingPause raised while the box is open.
                    xCA_DMVCode = GetDMVLocation(CurCode)
                    If xCA_DMVCode <> "" Then
                        PrintDMVReport(CurCode, False, AuctionDate)
                    Else
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("No DMV Record Found for invoice " & CurCode, vbOKOnly, "Locate DMV Record")
                        TowAdminGlobal.ProcessingPause = False
                    End If
                ElseIf GrossAmount > 4000.0 Then
                    'NRB (Notice of Removal and Billing), REG 168, Warranty
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "NOTICE OF REMOVAL AND BILLING", 0)
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 168 LSP", 0)
                    ' The warranty form is added only when the company name equals this exact
                    ' string; any other name skips it in both passes.
                    If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "WARRANTY / BUYER PROMISE", 0)
                    End If
                Else
                    '= LIEN SALE PACKET - NORMAL CONDITIONS invoices less than $4,000.00
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 168A LSP", 0)
                    ' Like the 500-or-less branch, and unlike the over-4000 branch, this middle
                    ' range also looks up the DMV location and prints the DMV report.
                    xCA_DMVCode = GetDMVLocation(CurCode)
                    If xCA_DMVCode <> "" Then
                        PrintDMVReport(CurCode, False, AuctionDate)
                    Else
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("No DMV Record Found for invoice " & CurCode, vbOKOnly, "Locate DMV Record")
                        TowAdminGlobal.ProcessingPause = False
                    End If
                    If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "WARRANTY / BUYER PROMISE", 0)
                    End If
                End If
                xCounter = xCounter + 1
            Loop
            'A separator between the originals and the printout to keep.
            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, "SEPARATOR", 1, "SEPARATOR", 0)

            '2. Print copies of the Lien Sale Packets for internal records.
            xCounter = 0
            ' The SEPARATOR row queued just before this pass splits the originals from the
            ' internal copies. The counter was reset so the same checked rows are walked again in
            ' the same order.
            TowAdminGlobal.AppendSB(MaxCount.ToString & " Copies for Internal Records")
            Do While xCounter < MaxCount
                CurCode = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                ' The auction date is not read in this pass because no DMV reports are printed
                ' here.
                GrossAmount = CDbl(INVlvwImpoundList.CheckedItems(xCounter).SubItems(17).Text)
                TowAdminGlobal.AppendSB("Printing Packet " & (xCounter + 1).ToString & " of " & MaxCount.ToString & " - " & CurCode)

                If GrossAmount <= 500.0 Then
                    'REG 256, REG 684
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 256 LSP", 0)
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 684 LSP", 0)
                ElseIf GrossAmount > 4000.0 Then
                    'REG 168, Warranty
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 168 LSP", 0)
                    ' The copy for an amount above 4000 leaves out the notice of removal that the
                    ' first pass queued, keeping only REG 168 and, for the matching company, the
                    ' warranty.
                    If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "WARRANTY / BUYER PROMISE", 0)
                    End If
                Else
                    '= LIEN SALE PACKET - NORMAL CONDITIONS invoices less than $4,000.00
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "REG 168A LSP", 0)
                    If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "WARRANTY / BUYER PROMISE", 0)
                    End If
                End If
                xCounter = xCounter + 1
            Loop
            ' Rows from both passes are saved together here, after the last copy row is queued.
            Save_tbl_PRINT_MGR()
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                myXProcessing = Nothing
                GC.Collect()
            End If
            Try
                TowAdminGlobal.SubTPIndex = 0
                TowAdminGlobal.RefreshPrintMGRTP = True
                ' PMAutoLoad is set False here because the work lives in the queued rows, unlike
                ' the REG 280 and REG 138 handlers, which pass a list and a report name.
                TowAdminGlobal.PMAutoLoad = False
                TowAdminGlobal.ShowPrintManager = True
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": mnuPrint668")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("There are no invoices selected to print", MsgBoxStyle.OkOnly, "Print Lien Sale Packets")
            TowAdminGlobal.ProcessingPause = False
        End If
    End Sub

    ''' <summary>
    ''' Queues one notice of removal and billing row per checked invoice, with no amount or DMV
    ''' checks, saves the print-manager table once and shows the Print Manager without auto-load.
    ''' </summary>
    Private Sub mnuCAPrintNRB_Click(sender As Object, e As EventArgs) Handles mnuCAPrintNRB.Click
        Dim CurCode As String
        Dim xCounter As Integer = 0
        'Print Notice of Removal and Billing manually begin:
        Dim MaxCount As Integer = INVlvwImpoundList.CheckedItems.Count
        If MaxCount > 0 Then
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
            Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                myXProcessing.Start()
            End If
#End Region

            TowAdminGlobal.AppendSB("Print Notice of Removal and Billing: " & MaxCount)
            Do While xCounter < MaxCount
                CurCode = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                TowAdminGlobal.AppendSB("Printing " & (xCounter + 1).ToString & " of " & MaxCount.ToString & " - " & CurCode)
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, CurCode, 1, "NOTICE OF REMOVAL AND BILLING", 0)
                xCounter = xCounter + 1
            Loop
            ' The save runs once after the loop, so all notices for the batch are written
            ' together.
            Save_tbl_PRINT_MGR()

            TowAdminGlobal.LogGSB()
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                myXProcessing = Nothing
                GC.Collect()
            End If

            Try
                TowAdminGlobal.SubTPIndex = 0
                TowAdminGlobal.RefreshPrintMGRTP = True
                TowAdminGlobal.PMAutoLoad = False
                TowAdminGlobal.ShowPrintManager = True
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": mnuPrint668")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        Else
            ' Unlike the REG 280 and REG 138 handlers, this empty-selection message is bracketed
            ' with ProcessingPause.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("There are no invoices selected to print", MsgBoxStyle.OkOnly, "Print Notice of Removal and Billing")
            TowAdminGlobal.ProcessingPause = False
        End If
        'Print Notice of Removal and Billing manually end.
    End Sub

    ''' <summary>
    ''' Follows the REG 280 flow but fills PrintList_CA_138 and auto-loads the REG 138 report. The
    ''' two lists live in separate globals, so this run leaves PrintList_CA_280 untouched.
    ''' </summary>
    Private Sub mnuCAPrint138_Click(sender As Object, e As EventArgs) Handles mnuCAPrint138.Click
        Dim xCounter As Integer = 0
        'Print REG 138 manually begin:
        Dim MaxCount As Integer = INVlvwImpoundList.CheckedItems.Count
        If MaxCount > 0 Then
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
            Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                myXProcessing.Start()
            End If
#End Region

            TowAdminGlobal.AppendSB("Print REG 138: " & MaxCount)
            TowAdminGlobal.PrintList_CA_138 = ""

            Do While xCounter < MaxCount
                TowAdminGlobal.AppendSB(CStr(xCounter + 1) & " of " & CStr(MaxCount))
                ' Same joining rule as the REG 280 list: the first code is stored bare and later
                ' codes are prefixed with a pipe.
                If TowAdminGlobal.PrintList_CA_138 = "" Then
                    TowAdminGlobal.PrintList_CA_138 = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                Else
                    TowAdminGlobal.PrintList_CA_138 = TowAdminGlobal.PrintList_CA_138 & "|" & INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                End If
                xCounter = xCounter + 1
            Loop

            TowAdminGlobal.LogGSB()
            TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                myXProcessing = Nothing
                GC.Collect()
            End If
            Try
                TowAdminGlobal.SubTPIndex = 0
                TowAdminGlobal.RefreshPrintMGRTP = True
                TowAdminGlobal.PMAutoLoad = True
                TowAdminGlobal.PMAutoLoadReport = "REG 138"
                TowAdminGlobal.ShowPrintManager = True
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": mnuPrint138")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: Unable to view Print Manager, please try again." & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        Else
            MsgBox("There are no invoices selected to print", MsgBoxStyle.OkOnly, "Print REG 138")
        End If
        'Print REG 138 manually end.
    End Sub

#End Region


#Region "Bid Up Data"

    ''' <summary>
    ''' Fetches bid data in mode 1 for each checked invoice and writes one status line per invoice
    ''' to a text report that is opened when done. Unlike the print handlers, the task counter and
    ''' WorkingBit are raised before the selection is checked, so the splash bracketing also runs
    ''' when nothing is checked.
    ''' </summary>
    Private Sub mnuGetBidData_Click(sender As Object, e As EventArgs) Handles mnuGetBidData.Click

        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            myXProcessing.Start()
        End If
#End Region

        Dim xCounter As Integer = 0
        Dim ActionAllowed As Boolean
        'START code: DO NOT change this section of code.
        Dim xMaxCount As Integer = INVlvwImpoundList.CheckedItems.Count

        ' Replaces the splash maximum of 100 set above with the selection size plus 10; the loop
        ' then sets progress to the 1-based row number. With 5 checked invoices, the maximum is 15
        ' and progress ends at 5.
        TowAdminGlobal.SplashProgressMax = xMaxCount + 10
        If xMaxCount > 0 Then
            Dim myAzureService As New TowAdminGlobal_NoObfuscate.AzureServices()
            ' An empty portal address is treated as no cloud connection and blocks the whole
            ' batch; any non-empty address lets it run.
            Dim xURL As String = myAzureService.GetPortal()
            If xURL = "" Then
                ActionAllowed = False
            Else
                ActionAllowed = True
            End If

            If ActionAllowed = True Then
                '= start the code.
                Dim xCurCode As String
                ' The number from AutoNumberGen appears both in the file name and in the report's
                ' header line, tying each GetBidData_ file under the CLOUD folder from TAFiles to
                ' its header.
                Dim xNumber As String = TowAdminGlobal.AutoNumberGen(True)
                Dim xFile As String = TowAdminGlobal.TAFiles(True, "CLOUD", "", True) & "\GetBidData_" & xNumber & ".txt"

                ' Passing False makes StreamWriter overwrite a file of the same name rather than
                ' append to it.
                Dim BidUpFile As New IO.StreamWriter(xFile, False)
                BidUpFile.WriteLine("Get Bid Data Download Report #" & xNumber)
                BidUpFile.WriteLine("(" & CStr(xMaxCount) & " Records)")
                BidUpFile.WriteLine("")
                BidUpFile.WriteLine("Invoice Number : Status")
                BidUpFile.WriteLine("=======================")

                Do While xCounter < xMaxCount
                    TowAdminGlobal.SplashProgress = xCounter + 1
                    xCurCode = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                    ' GetBidData gives True or False per invoice. A False result is written as
                    ' Error and the loop moves on, so one failed invoice does not stop the rest.
                    If GetBidData(xCurCode, 1) = True Then
                        BidUpFile.WriteLine(xCurCode & " : Success")
                    Else
                        BidUpFile.WriteLine(xCurCode & " : Error")
                    End If
                    xCounter = xCounter + 1
                Loop
                ' The writer is closed before the report is opened, so the whole report is flushed
                ' to disk first.
                BidUpFile.Close()

                '= end the code.
                OpenFileForViewing(xFile)
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The Tow Administrator was unable to connect to the cloud. Please check your Internet connection and try again later.", MsgBoxStyle.OkOnly, "Get Bid Data from the Cloud")
                ActionAllowed = False
                TowAdminGlobal.ProcessingPause = False
            End If
            '.. END code.
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Please select an auction vehicle.", vbOKOnly, "Fetch Auction Bid Data")
            TowAdminGlobal.ProcessingPause = False
        End If

        ' This release runs on every path, including the empty-selection and no-connection
        ' branches, and matches the increment made at the start.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            myXProcessing = Nothing
            GC.Collect()
        End If
        '= end task.

    End Sub

    ''' <summary>
    ''' Same flow as the bid data handler, with mode 2 passed to GetBidData. The report uses the
    ''' same GetBidData_ file name pattern and header text.
    ''' </summary>
    Private Sub mnuGetBidPaymentData_Click(sender As Object, e As EventArgs) Handles mnuGetBidPaymentData.Click
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            myXProcessing.Start()
        End If
#End Region

        Dim xCounter As Integer = 0
        Dim ActionAllowed As Boolean
        'START code: DO NOT change this section of code.
        Dim xMaxCount As Integer = INVlvwImpoundList.CheckedItems.Count

        TowAdminGlobal.SplashProgressMax = xMaxCount + 10
        If xMaxCount > 0 Then
            Dim myAzureService As New TowAdminGlobal_NoObfuscate.AzureServices()
            Dim xURL As String = myAzureService.GetPortal()
            If xURL = "" Then
                ActionAllowed = False
            Else
                ActionAllowed = True
            End If

            If ActionAllowed = True Then
                '= start the code.
                Dim xCurCode As String
                Dim xNumber As String = TowAdminGlobal.AutoNumberGen(True)
                Dim xFile As String = TowAdminGlobal.TAFiles(True, "CLOUD", "", True) & "\GetBidData_" & xNumber & ".txt"

                Dim BidUpFile As New IO.StreamWriter(xFile, False)
                BidUpFile.WriteLine("Get Bid Data Download Report #" & xNumber)
                BidUpFile.WriteLine("(" & CStr(xMaxCount) & " Records)")
                BidUpFile.WriteLine("")
                BidUpFile.WriteLine("Invoice Number : Status")
                BidUpFile.WriteLine("=======================")

                Do While xCounter < xMaxCount
                    TowAdminGlobal.SplashProgress = xCounter + 1
                    xCurCode = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                    ' Mode 2 is the only difference from the mode 1 handler above.
                    If GetBidData(xCurCode, 2) = True Then
                        BidUpFile.WriteLine(xCurCode & " : Success")
                    Else
                        BidUpFile.WriteLine(xCurCode & " : Error")
                    End If
                    xCounter = xCounter + 1
                Loop
                BidUpFile.Close()

                '= end the code.
                OpenFileForViewing(xFile)
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The Tow Administrator was unable to connect to the cloud. Please check your Internet connection and try again later.", MsgBoxStyle.OkOnly, "Get Bid Data from the Cloud")
                ActionAllowed = False
                TowAdminGlobal.ProcessingPause = False
            End If
            '.. END code.
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Please select an auction vehicle.", vbOKOnly, "Fetch Auction Bid Data")
            TowAdminGlobal.ProcessingPause = False
        End If

        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            myXProcessing = Nothing
            GC.Collect()
        End If
        '= end task.
    End Sub

    ''' <summary>
    ''' Same flow as the two bid handlers above, with mode 3 passed to GetBidData and the same
    ''' report naming and header.
    ''' </summary>
    Private Sub mnuGetBidPaymentDataRelease_Click(sender As Object, e As EventArgs) Handles mnuGetBidPaymentDataRelease.Click
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim myXProcessing As New ClassXProcessing(10)

#Region "Processing"
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            myXProcessing.Start()
        End If
#End Region

        Dim xCounter As Integer = 0
        Dim ActionAllowed As Boolean
        'START code: DO NOT change this section of code.
        Dim xMaxCount As Integer = INVlvwImpoundList.CheckedItems.Count

        TowAdminGlobal.SplashProgressMax = xMaxCount + 10
        If xMaxCount > 0 Then
            Dim myAzureService As New TowAdminGlobal_NoObfuscate.AzureServices()
            Dim xURL As String = myAzureService.GetPortal()
            If xURL = "" Then
                ActionAllowed = False
            Else
                ActionAllowed = True
            End If

            If ActionAllowed = True Then
                '= start the code.
                Dim xCurCode As String
                Dim xNumber As String = TowAdminGlobal.AutoNumberGen(True)
                Dim xFile As String = TowAdminGlobal.TAFiles(True, "CLOUD", "", True) & "\GetBidData_" & xNumber & ".txt"

                Dim BidUpFile As New IO.StreamWriter(xFile, False)
                BidUpFile.WriteLine("Get Bid Data Download Report #" & xNumber)
                BidUpFile.WriteLine("(" & CStr(xMaxCount) & " Records)")
                BidUpFile.WriteLine("")
                BidUpFile.WriteLine("Invoice Number : Status")
                BidUpFile.WriteLine("=======================")

                Do While xCounter < xMaxCount
                    TowAdminGlobal.SplashProgress = xCounter + 1
                    xCurCode = INVlvwImpoundList.CheckedItems(xCounter).SubItems(1).Text
                    ' Mode 3 is the only difference from the other two bid handlers.
                    If GetBidData(xCurCode, 3) = True Then
                        BidUpFile.WriteLine(xCurCode & " : Success")
                    Else
                        BidUpFile.WriteLine(xCurCode & " : Error")
                    End If
                    xCounter = xCounter + 1
                Loop
                BidUpFile.Close()

                '= end the code.
                OpenFileForViewing(xFile)
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The Tow Administrator was unable to connect to the cloud. Please check your Internet connection and try again later.", MsgBoxStyle.OkOnly, "Get Bid Data from the Cloud")
                ActionAllowed = False
                TowAdminGlobal.ProcessingPause = False
            End If
            '.. END code.
        Else
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Please select an auction vehicle.", vbOKOnly, "Fetch Auction Bid Data")
            TowAdminGlobal.ProcessingPause = False
        End If

        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            myXProcessing = Nothing
            GC.Collect()
        End If
        '= end task.
    End Sub

#End Region

    Private Sub mnuClose_Click(sender As Object, e As EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Once the user types search criteria, the search button becomes the form's AcceptButton, so
    ''' Enter runs the search. Changes made while SubFormLoading is set are ignored, so text filled
    ''' in during loading does not reassign it.
    ''' </summary>
    Private Sub NEWtxtSearchCriteria_TextChanged(sender As Object, e As EventArgs) Handles FNDtxtSearchCriteria.TextChanged
        If TowAdminGlobal.SubFormLoading = False Then
            Me.AcceptButton = FNDbtnExecuteSearch
        End If
    End Sub

    ''' <summary>
    ''' Auction Date shows the date picker and the no-auction check box; Lien Processing Status
    ''' shows the value combo. Any other text hides the date controls and leaves the value combo
    ''' visible but disabled.
    ''' </summary>
    Private Sub INVcboFilterList_TextChanged(sender As Object, e As EventArgs) Handles INVcboFilterList.TextChanged
        If TowAdminGlobal.SubFormLoading = False Then
            Select Case INVcboFilterList.Text
                Case "Auction Date"
                    INVdtpFilterEquals.Enabled = True
                    INVdtpFilterEquals.Visible = True
                    INVchkNoAuction.Enabled = True
                    INVchkNoAuction.Visible = True
                    INVcboFilterEquals.Enabled = False
                    INVcboFilterEquals.Visible = False
                Case "Lien Processing Status"
                    INVdtpFilterEquals.Enabled = False
                    INVdtpFilterEquals.Visible = False
                    INVchkNoAuction.Enabled = False
                    INVchkNoAuction.Visible = False
                    INVcboFilterEquals.Enabled = True
                    INVcboFilterEquals.Visible = True
                Case Else
                    INVdtpFilterEquals.Enabled = False
                    INVdtpFilterEquals.Visible = False
                    INVchkNoAuction.Enabled = False
                    INVchkNoAuction.Visible = False
                    INVcboFilterEquals.Enabled = False
                    INVcboFilterEquals.Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Auction Date shows the date picker; Certified Postal # or Vehicle Value shows the text box.
    ''' Any other text hides the date picker and leaves the text box visible but disabled.
    ''' </summary>
    Private Sub INVcboBUList_TextChanged(sender As Object, e As EventArgs) Handles INVcboBUList.TextChanged
        If TowAdminGlobal.SubFormLoading = False Then
            Select Case INVcboBUList.Text
                Case "Auction Date"
                    INVdtpBUUpdate.Enabled = True
                    INVdtpBUUpdate.Visible = True
                    INVtxtBUUpdate.Enabled = False
                    INVtxtBUUpdate.Visible = False
                Case "Certified Postal #", "Vehicle Value"
                    INVdtpBUUpdate.Enabled = False
                    INVdtpBUUpdate.Visible = False
                    INVtxtBUUpdate.Enabled = True
                    INVtxtBUUpdate.Visible = True
                Case Else
                    INVdtpBUUpdate.Enabled = False
                    INVdtpBUUpdate.Visible = False
                    INVtxtBUUpdate.Enabled = False
                    INVtxtBUUpdate.Visible = True
            End Select
        End If
    End Sub

End Class
