' Builds the print manager form's selection lists and its two print-queue views. FillReportList
' and FillFilterList fill the report combo box and the filter checked list with matching report
' names, chosen by the shared StateName and CountyName values. The combo box also gets print-set
' names from the database, plus section headers and blank spacer rows. RefreshAll reloads two
' datasets from tbl_PRINT_MGR, status 0 into DS_tbl_PRINT_MGR1 and status 1 into
' DS_tbl_PRINT_MGR2, then has FillToPrintListView and FillPrintListView copy them row by row into
' the pending and active list views, so each fill must follow its load. Every method catches its
' own exceptions and logs them through AppendSB and LogGSB, and the three queue methods also show
' a message box while ProcessingPause and SplashPause are raised.
Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds cboReportType in section order: print sets from the database, then the state forms
    ''' for StateName, then the TALVETIA forms, then envelopes. Headers and empty strings are
    ''' ordinary items that split the list into sections, and clearing first means a repeat call
    ''' does not duplicate entries.
    ''' </summary>
    Private Sub FillReportList()
        Try
            Me.cboReportType.Items.Clear()
            Dim count As Integer = 0

            'Fill PrintSets First
            Call Load_tbl_TEMPLATE_PRINT_SET("SELECT PRINT_SET_NAME FROM tbl_TEMPLATE_PRINT_SET GROUP BY PRINT_SET_NAME")
            ' The row count comes from the binding manager over tbl_TEMPLATE_PRINT_SET, and the
            ' loop below uses it as the bound for reading that table by position. The GROUP BY
            ' query returns one row per distinct set name, so no set name repeats.
            Dim setCount As Integer = Me.BindingContext(DS_tbl_TEMPLATE_PRINT_SET1, "tbl_TEMPLATE_PRINT_SET").Count

            ' With no print sets, neither the header nor the spacers are added, and
            ' PrintSetcboCount keeps its previous value.
            If setCount > 0 Then
                ' PrintSetcboCount records how many combo items the print-set section takes: one
                ' header, one blank, one per set and a trailing blank. With 4 sets that is 7 items
                ' at indices 0 to 6, so the State Forms header lands at index 7.
                PrintSetcboCount = setCount + 3
                Me.cboReportType.Items.Add("---<<< Print Sets >>>---")
                Me.cboReportType.Items.Add("")
                While count < setCount
                    Me.cboReportType.Items.Add(DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET(count).PRINT_SET_NAME.ToString)
                    count += 1
                End While
                Me.cboReportType.Items.Add("")
            End If

            'Fill StateForms
            Me.cboReportType.Items.Add("---<<< State Forms >>>---")
            Me.cboReportType.Items.Add("")
            ' Only CA, IN, OR and WA add forms. FL, TX and any other StateName add nothing here,
            ' not even a trailing blank, so the State Forms header and its blank are followed
            ' directly by the TALVETIA header.
            Select Case StateName
                Case "CA"
                    Me.cboReportType.Items.Add("NOTICE OF REMOVAL AND BILLING")
                    Me.cboReportType.Items.Add("INF 1126")
                    Me.cboReportType.Items.Add("INF 70")
                    Me.cboReportType.Items.Add("REG 138")
                    Me.cboReportType.Items.Add("REG 168")
                    Me.cboReportType.Items.Add("REG 168A")
                    Me.cboReportType.Items.Add("REG 256")
                    Me.cboReportType.Items.Add("REG 262")
                    Me.cboReportType.Items.Add("REG 280")
                    Me.cboReportType.Items.Add("REG 656")
                    Me.cboReportType.Items.Add("REG 659")
                    Me.cboReportType.Items.Add("REG 668")
                    Me.cboReportType.Items.Add("REG 684")
                    Me.cboReportType.Items.Add("REG 686")

                    ' Each state that adds forms ends its block with a blank item that spaces it
                    ' from the next section.
                    Me.cboReportType.Items.Add("")
                Case "FL"
                Case "IN"
                    Me.cboReportType.Items.Add("IMPOUND NOTICE - RO")
                    Me.cboReportType.Items.Add("IMPOUND NOTICE - LO")
                    Me.cboReportType.Items.Add("IMPOUND NOTICE - BLANK")
                    Me.cboReportType.Items.Add("AUCTION NOTICE - RO")
                    Me.cboReportType.Items.Add("AUCTION NOTICE - LO")
                    Me.cboReportType.Items.Add("AUCTION NOTICE - BLANK")

                    Me.cboReportType.Items.Add("SALES CERTIFICATE")
                    Me.cboReportType.Items.Add("AFFIDAVIT OF POLICE OFFICER")

                    Me.cboReportType.Items.Add("")
                Case "OR"
                    Me.cboReportType.Items.Add("CLAIM OF POSSESSORY LIEN")
                    Me.cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-520")
                    Me.cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-6605")
                    Me.cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-519")
                    Me.cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-6604")

                    Me.cboReportType.Items.Add("NOTICE OF SALE OR TRANSFER: 735-6890")
                    Me.cboReportType.Items.Add("NOTICE OF LIEN FORECLOSURE: 735-6890A")
                    Me.cboReportType.Items.Add("VEHICLE BILL OF SALE: 735-501")
                    Me.cboReportType.Items.Add("ABANDONED VEHICLE CERTIFICATE: 735-271")

                    Me.cboReportType.Items.Add("")
                Case "TX"
                Case "WA"
                    Me.cboReportType.Items.Add("AVR")
                    Me.cboReportType.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST")
                    ' The values ALL, KING, King and king add the three King County forms between
                    ' the general hearing request and the notices; any other county skips them.
                    Select Case CountyName
                        Case "ALL", "KING", "King", "king"
                            Me.cboReportType.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST (KING)")
                            Me.cboReportType.Items.Add("KING CO. HEARING REQUEST")
                            Me.cboReportType.Items.Add("KING CO. IMPOUND REPORT")
                        Case Else
                    End Select
                    Me.cboReportType.Items.Add("NOTICE OF CUSTODY AND SALE")
                    Me.cboReportType.Items.Add("NOTICE OF RIGHT OF REDEMPTION")
                    Me.cboReportType.Items.Add("NOTICE OF VEHICLE IMPOUND")
                    Me.cboReportType.Items.Add("REPORT OF SURPLUS FUNDS")
                    Me.cboReportType.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT")
                    Me.cboReportType.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)")
                    Me.cboReportType.Items.Add("IMPORTANT LEGAL NOTICE")
                    Me.cboReportType.Items.Add("BELONGINGS STORAGE REQUEST")
                    Me.cboReportType.Items.Add("REDEMPTION CLAIM")
                    Me.cboReportType.Items.Add("VEHICLE BID")
                    Me.cboReportType.Items.Add("")

                Case Else
            End Select

            'Fill TALVETIA Style Reports
            Me.cboReportType.Items.Add("---<<< TALVETIA Forms >>>---")
            Me.cboReportType.Items.Add("")
            ' These TALVETIA forms are added for every state, after whichever state block ran
            ' above.
            Me.cboReportType.Items.Add("CHECK RETURNED NOTICE (BLANK)")
            Me.cboReportType.Items.Add("CHECK RETURNED NOTICE (RO)")
            Me.cboReportType.Items.Add("COLLECTIONS NOTICE")
            Me.cboReportType.Items.Add("COLLECTIONS NOTICE (SRO)")
            Me.cboReportType.Items.Add("OPTIONS NOTICE")
            Me.cboReportType.Items.Add("PAYMENT CONTRACT")
            Me.cboReportType.Items.Add("PAYMENT CONTRACT (RO)")
            Me.cboReportType.Items.Add("RECEIPT IMPOUND (AUCTION NAME)")
            Me.cboReportType.Items.Add("RECEIPT IMPOUND (BILLING NAME)")
            Me.cboReportType.Items.Add("RECEIPT IMPOUND (LO)")
            Me.cboReportType.Items.Add("RECEIPT IMPOUND (RN)")
            Me.cboReportType.Items.Add("RECEIPT IMPOUND (RO)")
            Me.cboReportType.Items.Add("RECEIPT IMPOUND (SO)")
            Me.cboReportType.Items.Add("RECEIPT STANDARD TOW (BILLING NAME)")
            Me.cboReportType.Items.Add("RECEIPT STANDARD TOW (OWNER)")
            Me.cboReportType.Items.Add("IMPOUND SUMMARY")
            Me.cboReportType.Items.Add("IMPOUND SUMMARY w/o FINANCIAL")
            Me.cboReportType.Items.Add("IMPOUND SUMMARY (ADVANCE)")
            Me.cboReportType.Items.Add("STANDARD TOW INVOICE")
            Me.cboReportType.Items.Add("STANDARD TOW SUMMARY")
            Me.cboReportType.Items.Add("STANDARD TOW SUMMARY w/o FINANCIAL")
            Me.cboReportType.Items.Add("DISPATCH SUMMARY")

            ' A second StateName switch appends forms to the end of the TALVETIA section. Only WA
            ' adds any; the other listed states and Case Else add nothing.
            Select Case StateName
                Case "CA"
                Case "FL"
                Case "IN"
                Case "OR"
                Case "TX"
                Case "WA"
                    Me.cboReportType.Items.Add("IMPORTANT LEGAL NOTICE TO RO")
                    Me.cboReportType.Items.Add("SUSPENDED LICENSE REDEMPTION INSTRUCTIONS")
                Case Else
            End Select

            ' The envelope group follows one blank spacer, is the same for every state and ends
            ' the list with no trailing blank.
            Me.cboReportType.Items.Add("")
            Me.cboReportType.Items.Add("ENVELOPE, to BILLING")
            Me.cboReportType.Items.Add("ENVELOPE, to BILLING w/o RA")
            Me.cboReportType.Items.Add("ENVELOPE, to LO")
            Me.cboReportType.Items.Add("ENVELOPE, to LO w/o RA")
            Me.cboReportType.Items.Add("ENVELOPE, to RO")
            Me.cboReportType.Items.Add("ENVELOPE, to RO w/o RA")
            Me.cboReportType.Items.Add("ENVELOPE, to SRO")
            Me.cboReportType.Items.Add("ENVELOPE, to SRO w/o RA")


        Catch ex As Exception
            ' The failure is logged with the form name and method, the message and the stack, and
            ' no message box is shown. The combo box keeps whatever items were added before the
            ' exception.
            AppendSB(Me.Name.ToString & ": FillReportList")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()
        End Try
    End Sub
    ''' <summary>
    ''' Fills COMclbReportFilter with the same state-based and TALVETIA report names as
    ''' cboReportType, but without print sets, headers, spacers or envelopes. For WA it also adds
    ''' AVR (INFO ONLY) and AVR (INFO / LASER), which the combo box does not list.
    ''' </summary>
    Private Sub FillFilterList()
        Try
            Me.COMclbReportFilter.Items.Clear()
            ' FL, TX and unrecognized states add no state forms, which leaves only the TALVETIA
            ' names.
            Select Case StateName
                Case "CA"
                    Me.COMclbReportFilter.Items.Add("NOTICE OF REMOVAL AND BILLING")
                    Me.COMclbReportFilter.Items.Add("INF 1126")
                    Me.COMclbReportFilter.Items.Add("INF 70")
                    Me.COMclbReportFilter.Items.Add("REG 138")
                    Me.COMclbReportFilter.Items.Add("REG 168")
                    Me.COMclbReportFilter.Items.Add("REG 168A")
                    Me.COMclbReportFilter.Items.Add("REG 256")
                    Me.COMclbReportFilter.Items.Add("REG 262")
                    Me.COMclbReportFilter.Items.Add("REG 280")
                    Me.COMclbReportFilter.Items.Add("REG 656")
                    Me.COMclbReportFilter.Items.Add("REG 659")
                    Me.COMclbReportFilter.Items.Add("REG 668")
                    Me.COMclbReportFilter.Items.Add("REG 684")
                    Me.COMclbReportFilter.Items.Add("REG 686")
                Case "FL"
                Case "IN"
                    Me.COMclbReportFilter.Items.Add("IMPOUND NOTICE - RO")
                    Me.COMclbReportFilter.Items.Add("IMPOUND NOTICE - LO")
                    Me.COMclbReportFilter.Items.Add("IMPOUND NOTICE - BLANK")
                    Me.COMclbReportFilter.Items.Add("AUCTION NOTICE - RO")
                    Me.COMclbReportFilter.Items.Add("AUCTION NOTICE - LO")
                    Me.COMclbReportFilter.Items.Add("AUCTION NOTICE - BLANK")

                    Me.COMclbReportFilter.Items.Add("SALES CERTIFICATE")
                    Me.COMclbReportFilter.Items.Add("AFFIDAVIT OF POLICE OFFICER")
                Case "OR"
                    Me.COMclbReportFilter.Items.Add("CLAIM OF POSSESSORY LIEN")
                    Me.COMclbReportFilter.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-520")
                    Me.COMclbReportFilter.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-6605")
                    Me.COMclbReportFilter.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-519")
                    Me.COMclbReportFilter.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-6604")

                    Me.COMclbReportFilter.Items.Add("NOTICE OF SALE OR TRANSFER: 735-6890")
                    Me.COMclbReportFilter.Items.Add("NOTICE OF LIEN FORECLOSURE: 735-6890A")
                    Me.COMclbReportFilter.Items.Add("VEHICLE BILL OF SALE: 735-501")
                    Me.COMclbReportFilter.Items.Add("ABANDONED VEHICLE CERTIFICATE: 735-271")
                Case "TX"
                Case "WA"
                    Me.COMclbReportFilter.Items.Add("AVR")
                    Me.COMclbReportFilter.Items.Add("AVR (INFO ONLY)")
                    Me.COMclbReportFilter.Items.Add("AVR (INFO / LASER)")
                    Me.COMclbReportFilter.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST")
                    Select Case CountyName
                        Case "ALL", "KING", "King", "king"
                            Me.COMclbReportFilter.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST (KING)")
                            Me.COMclbReportFilter.Items.Add("KING CO. HEARING REQUEST")
                            Me.COMclbReportFilter.Items.Add("KING CO. IMPOUND REPORT")
                    End Select
                    Me.COMclbReportFilter.Items.Add("NOTICE OF CUSTODY AND SALE")
                    Me.COMclbReportFilter.Items.Add("NOTICE OF RIGHT OF REDEMPTION")
                    Me.COMclbReportFilter.Items.Add("NOTICE OF VEHICLE IMPOUND")
                    Me.COMclbReportFilter.Items.Add("REPORT OF SURPLUS FUNDS")
                    Me.COMclbReportFilter.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT")
                    Me.COMclbReportFilter.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)")
                    Me.COMclbReportFilter.Items.Add("IMPORTANT LEGAL NOTICE")
                    Me.COMclbReportFilter.Items.Add("BELONGINGS STORAGE REQUEST")
                    Me.COMclbReportFilter.Items.Add("REDEMPTION CLAIM")
                    Me.COMclbReportFilter.Items.Add("VEHICLE BID")

                Case Else
            End Select

            'Fill TALVETIA Style Reports
            Me.COMclbReportFilter.Items.Add("CHECK RETURNED NOTICE (BLANK)")
            Me.COMclbReportFilter.Items.Add("CHECK RETURNED NOTICE (RO)")
            Me.COMclbReportFilter.Items.Add("COLLECTIONS NOTICE")
            Me.COMclbReportFilter.Items.Add("COLLECTIONS NOTICE (SRO)")
            Me.COMclbReportFilter.Items.Add("OPTIONS NOTICE")
            Me.COMclbReportFilter.Items.Add("PAYMENT CONTRACT")
            Me.COMclbReportFilter.Items.Add("PAYMENT CONTRACT (RO)")
            Me.COMclbReportFilter.Items.Add("RECEIPT IMPOUND (AUCTION NAME)")
            Me.COMclbReportFilter.Items.Add("RECEIPT IMPOUND (BILLING NAME)")
            Me.COMclbReportFilter.Items.Add("RECEIPT IMPOUND (LO)")
            Me.COMclbReportFilter.Items.Add("RECEIPT IMPOUND (RN)")
            Me.COMclbReportFilter.Items.Add("RECEIPT IMPOUND (RO)")
            Me.COMclbReportFilter.Items.Add("RECEIPT IMPOUND (SO)")
            Me.COMclbReportFilter.Items.Add("RECEIPT STANDARD TOW (BILLING NAME)")
            Me.COMclbReportFilter.Items.Add("RECEIPT STANDARD TOW (OWNER)")
            Me.COMclbReportFilter.Items.Add("IMPOUND SUMMARY")
            Me.COMclbReportFilter.Items.Add("IMPOUND SUMMARY w/o FINANCIAL")
            Me.COMclbReportFilter.Items.Add("IMPOUND SUMMARY (ADVANCE)")
            Me.COMclbReportFilter.Items.Add("STANDARD TOW INVOICE")
            Me.COMclbReportFilter.Items.Add("STANDARD TOW SUMMARY")
            Me.COMclbReportFilter.Items.Add("STANDARD TOW SUMMARY w/o FINANCIAL")
            Me.COMclbReportFilter.Items.Add("DISPATCH SUMMARY")

            ' As in FillReportList, only WA appends the two extra TALVETIA names.
            Select Case StateName
                Case "CA"
                Case "FL"
                Case "IN"
                Case "OR"
                Case "TX"
                Case "WA"
                    Me.COMclbReportFilter.Items.Add("IMPORTANT LEGAL NOTICE TO RO")
                    Me.COMclbReportFilter.Items.Add("SUSPENDED LICENSE REDEMPTION INSTRUCTIONS")
                Case Else
            End Select

        Catch ex As Exception
            ' Only logged; the filter list keeps the items added before the failure.
            AppendSB(Me.Name.ToString & ": FillFilterList")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads both print-queue datasets and refreshes the two list views. A nesting counter
    ''' ensures that overlapping calls start the progress display only once.
    ''' </summary>
    Private Sub RefreshAll()

        ' WorkingBit is set and XProcessCount is incremented before any work, so other code
        ' sharing these globals sees that processing is under way. XProcessCount counts nested or
        ' overlapping entries.
        WorkingBit = True : XProcessCount += 1
        ' A ClassXProcessing instance is created on every call, but it is started below only by
        ' the outermost call.
        Dim TmpXProcessing As New ClassXProcessing(10)

        ' Only the first entry, with a count of 1 after the increment, resets the progress values
        ' and starts TmpXProcessing. A nested call with a count of 2 skips this block.
        If XProcessCount <= 1 Then
            XProcessCount = 1 : SplashProgressMax = 100
            SplashProgress = 1 : TmpXProcessing.Start()
        End If

        Try
            ' Both loads must finish before the fills, because the fills read these datasets by
            ' row position.
            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR1, " WHERE PRINT_MGR_STATUS = 0")
            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR2, " WHERE PRINT_MGR_STATUS = 1")

            ' DS_tbl_PRINT_MGR1 (status 0) feeds the pending view and DS_tbl_PRINT_MGR2 (status 1)
            ' feeds the active view.
            Call FillToPrintListView()
            Call FillPrintListView()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": RefreshAll")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()
            ' Both pause flags stay raised while the modal message box is open and are lowered
            ' after it closes. The decrement below still runs, because the exception is handled
            ' here.
            ProcessingPause = True : SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine &
                   vbNewLine & ex.Message & vbNewLine & ex.StackTrace _
                   , MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            SplashPause = False : ProcessingPause = False
        End Try

        ' The decrement pairs with the increment at entry, so a nested call cannot clear
        ' WorkingBit while an outer call is still running.
        XProcessCount -= 1

        ' When the outermost call finishes, the count is set to 0, WorkingBit is cleared and the
        ' local reference is dropped before GC.Collect. Inner calls leave all of this to the outer
        ' one.
        If XProcessCount <= 0 Then
            XProcessCount = 0 : WorkingBit = False : TmpXProcessing = Nothing
            GC.Collect()
        End If

    End Sub
    ''' <summary>
    ''' Copies DS_tbl_PRINT_MGR1 into lvwPendingPrintQueue, one list item per row. The ID is the
    ''' item text, followed by quantity, invoice and report as sub-items in that order.
    ''' </summary>
    Private Sub FillToPrintListView()
        Try
            Dim count As Integer = 0
            ' The bound comes from the binding manager for tbl_PRINT_MGR, while the loop reads
            ' rows from the typed table by index.
            Dim rowCount As Integer = Me.BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").Count
            ' Clearing first makes Items(count) the item just added for row count. With 3 rows,
            ' items 0, 1 and 2 line up with table rows 0, 1 and 2.
            Me.lvwPendingPrintQueue.Items.Clear()

            While count < rowCount
                Me.lvwPendingPrintQueue.Items.Add(DS_tbl_PRINT_MGR1.tbl_PRINT_MGR(count).PRINT_MGR_ID.ToString)
                Me.lvwPendingPrintQueue.Items(count).SubItems.Add(DS_tbl_PRINT_MGR1.tbl_PRINT_MGR(count).PRINT_MGR_QTY.ToString)
                Me.lvwPendingPrintQueue.Items(count).SubItems.Add(DS_tbl_PRINT_MGR1.tbl_PRINT_MGR(count).PRINT_MGR_INVOICE.ToString)
                Me.lvwPendingPrintQueue.Items(count).SubItems.Add(DS_tbl_PRINT_MGR1.tbl_PRINT_MGR(count).PRINT_MGR_REPORT.ToString)
                count += 1
            End While

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillToPrintListView")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()
            ' An exception stops the copy partway, so the view keeps the rows added so far; the
            ' pause flags bracket the modal message.
            ProcessingPause = True : SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine &
                   vbNewLine & ex.Message & vbNewLine & ex.StackTrace _
                   , MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            SplashPause = False : ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors FillToPrintListView, copying DS_tbl_PRINT_MGR2 into lvwActivePrintQueue with the
    ''' same column order.
    ''' </summary>
    Private Sub FillPrintListView()
        Try
            Dim count As Integer = 0
            Dim rowCount As Integer = Me.BindingContext(DS_tbl_PRINT_MGR2, "tbl_PRINT_MGR").Count
            Me.lvwActivePrintQueue.Items.Clear()

            ' Item index equals row index only because the view was cleared just before this loop.
            While count < rowCount
                Me.lvwActivePrintQueue.Items.Add(DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(count).PRINT_MGR_ID.ToString)
                Me.lvwActivePrintQueue.Items(count).SubItems.Add(DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(count).PRINT_MGR_QTY.ToString)
                Me.lvwActivePrintQueue.Items(count).SubItems.Add(DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(count).PRINT_MGR_INVOICE.ToString)
                Me.lvwActivePrintQueue.Items(count).SubItems.Add(DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(count).PRINT_MGR_REPORT.ToString)
                count += 1
            End While

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillPrintListView")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()
            ' Same error path as the pending view: the failure is logged, and the pause flags are
            ' raised for the message box and lowered afterwards.
            ProcessingPause = True : SplashPause = True

            MsgBox("An error has been detected: " & vbNewLine &
                   vbNewLine & ex.Message & vbNewLine & ex.StackTrace _
                   , MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            SplashPause = False : ProcessingPause = False
        End Try
    End Sub
End Class
