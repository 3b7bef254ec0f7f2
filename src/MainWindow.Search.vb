Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Find Views"

    ''' <summary>
    ''' Runs the impound search that the caller put in DA_Impound_Info (and the state's lien
    ''' command) into DS_IMP_Find_Results1, then lists each row in FNDIMPlvwInventory through
    ''' GetIMPFindData. The results stay in DS_IMP_Find_Results1 for View All, the print summary
    ''' and the CSV export. A search that matches nothing says so.
    ''' </summary>
    Private Sub FillIMPFindView()
        ' The fill has three outcomes: rows are listed, the search matched nothing (FindNoMatch
        ' tells the user), or the load failed (FindLoadFailed tells the user). In each case the
        ' list has already been emptied beforehand.
        AppendSB("Begin FillIMPFindView")
        ' The dataset is emptied so the new results do not merge with the last search. View All,
        ' the print summary and the CSV export read DS_IMP_Find_Results1 afterwards.
        DS_IMP_Find_Results1.Clear()
        ' The sorter is let go while the list fills, so the rows keep the order of the query; a
        ' column click sorts them again.
        lvwColumnSorterIMP.SortColumn = 0
        lvwColumnSorterIMP.Order = SortOrder.None
        FNDIMPlvwInventory.ListViewItemSorter = Nothing
        FNDIMPlvwInventory.Items.Clear()
        ' Setting KeepDBConnectionOpen to True makes any StartFill run during StateFillDataSet
        ' leave oConnTowAdmin open in its Finally. The flag is reset before the step returns, so
        ' the outer StartFill still closes the connection as usual.
        If StartFill("FillIMPFindView", Sub()
                                                DA_Impound_Info.Fill(DS_IMP_Find_Results1)
                                                KeepDBConnectionOpen = True
                                                StateFillDataSet()
                                                KeepDBConnectionOpen = False
                                            End Sub) Then
            Dim xInvoice, xLicense, xVIN, xMake, xModel, xColor, xRO, xLienStatus, xStorage, xLot, xHold, xYear, xLicYear, xInvStatus, xLicState As String
            Dim xImpoundEnd, xReleaseDate As Date
            Dim xMoney, xCollections, xPayment As Double
            Dim xAmountDue, xStorageDays As Single
            ' The row count is read once, and the loop, the progress range and FindNoMatch all use
            ' it. Zero rows skips the loop and leads to the no-match message.
            Dim xCount As Integer = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Count
            AppendSB("Record Count = " & xCount)
            If xCount > 0 Then
                ' The progress range is set only when there are rows. For example, 10 rows give a
                ' maximum of 11, and progress rises by one for each fully listed row. A row that
                ' falls back to its invoice number alone does not advance progress, because
                ' Continue For skips that step.
                SplashProgressMax = xCount + 1
                SplashProgress = 0
            End If
            FNDIMPlvwInventory.BeginUpdate()
            ' The flag stays True for the whole loop, so a StartFill used while listing does not
            ' close the connection after every row. The Finally block clears the flag and closes
            ' the connection once, even after an error.
            KeepDBConnectionOpen = True
            Try
                For xIndex As Integer = 0 To xCount - 1
                    ' A row that GetIMPFindData cannot read (a Null that the start's clean-up did not
                    ' replace) is logged and listed by its invoice number alone.
                    Dim xItem As New ListViewItem(DS_IMP_Find_Results1.qry_IMPOUND_INFO(xIndex).INVOICE_NUMBER)
                    Try
                        GetIMPFindData(xIndex, xInvoice, xImpoundEnd, xLicense, xVIN, xMake, xModel, xColor, xRO, xMoney, xLienStatus, xStorage, xLot, xHold, xReleaseDate, xYear, xLicYear, xInvStatus, xCollections, xPayment, xLicState, xAmountDue, xStorageDays)
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": FillIMPFindView (2)")
                        AppendSB("Message: " & ex.Message)
                        LogGSB()
                        FNDIMPlvwInventory.Items.Add(xItem)
                        Continue For
                    End Try
                    ' #12/31/1899# marks an impound end with no date and is shown as N/A.
                    ' GetTRNFindData uses the same marker for an empty TOW_START.
                    If xImpoundEnd = #12/31/1899# Then xItem.SubItems.Add("N/A") Else xItem.SubItems.Add(Format(xImpoundEnd, "MM/dd/yyyy HH:mm"))
                    xItem.SubItems.Add(xVIN)
                    xItem.SubItems.Add(xLicense)
                    xItem.SubItems.Add(xMake)
                    xItem.SubItems.Add(xModel)
                    xItem.SubItems.Add(xYear)
                    xItem.SubItems.Add(xColor)
                    xItem.SubItems.Add(xRO)
                    ' The money columns follow the headers in this order: amount due, payment,
                    ' collections, then the lien money. FormatCurrency uses the workstation's
                    ' currency format.
                    xItem.SubItems.Add(FormatCurrency(xAmountDue))
                    xItem.SubItems.Add(FormatCurrency(xPayment))
                    xItem.SubItems.Add(FormatCurrency(xCollections))
                    xItem.SubItems.Add(FormatCurrency(xMoney))
                    xItem.SubItems.Add(xLienStatus)
                    xItem.SubItems.Add(xStorage)
                    xItem.SubItems.Add(xLot)
                    xItem.SubItems.Add(xHold)
                    FNDIMPlvwInventory.Items.Add(xItem)
                    SplashProgress = SplashProgress + 1
                Next
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": FillIMPFindView (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            Finally
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
            End Try
            FNDIMPlvwInventory.EndUpdate()
            ' The no-match test counts dataset rows, not listed items. A search whose rows all
            ' fail to list therefore still does not report "no records".
            FindNoMatch(xCount)
        Else
            ' StartFill returned False, either because the user stopped waiting on a lock or
            ' because it logged another error. The list and dataset stay empty.
            FindLoadFailed("FillIMPFindView")
        End If
        AppendSB("End FillIMPFindView")
    End Sub

    ''' <summary>
    ''' Runs the standard tow search that the caller put in DA_Transport_Info into
    ''' DS_TRN_Find_Results1 and lists each row in FNDTRNlvwInventory through GetTRNFindData.
    ''' </summary>
    Private Sub FillTRNFindView()
        AppendSB("Begin FillTRNFindView")
        DS_TRN_Find_Results1.Clear()
        lvwColumnSorterTRN.SortColumn = 0
        lvwColumnSorterTRN.Order = SortOrder.None
        FNDTRNlvwInventory.ListViewItemSorter = Nothing
        FNDTRNlvwInventory.Items.Clear()
        ' The step is a single Fill with no KeepDBConnectionOpen, so StartFill closes
        ' oConnTowAdmin straight after it.
        If StartFill("FillTRNFindView", Sub() DA_Transport_Info.Fill(DS_TRN_Find_Results1)) Then
            Dim xInvoice, xLicense, xVIN, xMake, xModel, xColor, xBillingName As String
            Dim xTowDate As Date
            Dim xBalance, xBase, xTax, xPayments As Double
            Dim xCount As Integer = DS_TRN_Find_Results1.qry_TRANSPORT_INFO.Count
            AppendSB("Record Count = " & xCount)
            FNDTRNlvwInventory.BeginUpdate()
            Try
                For xIndex As Integer = 0 To xCount - 1
                    ' This call sits outside any per-row Try. A row it cannot read goes to the
                    ' outer Catch and stops the rest of the list.
                    GetTRNFindData(xIndex, xInvoice, xTowDate, xLicense, xVIN, xMake, xModel, xColor, xBillingName, xBalance, xBase, xTax, xPayments)
                    ' The invoice comes from FindText, so a Null invoice is shown as "" rather
                    ' than "N/A".
                    Dim xItem As New ListViewItem(xInvoice)
                    If xTowDate = #12/31/1899# Then xItem.SubItems.Add("N/A") Else xItem.SubItems.Add(Format(xTowDate, "MM/dd/yyyy HH:mm"))
                    xItem.SubItems.Add(xVIN)
                    xItem.SubItems.Add(xLicense)
                    xItem.SubItems.Add(xMake)
                    xItem.SubItems.Add(xModel)
                    xItem.SubItems.Add(xColor)
                    ' The CONTACT NAME column shows the contact, as the find details label does.
                    xItem.SubItems.Add(FindText(DS_TRN_Find_Results1.qry_TRANSPORT_INFO(xIndex), "CONTACT_NAME"))
                    ' The balance is the BalanceDue result worked in GetTRNFindData from the row's
                    ' charges, tax, payments and collections.
                    xItem.SubItems.Add(FormatCurrency(xBalance))
                    FNDTRNlvwInventory.Items.Add(xItem)
                Next
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": FillTRNFindView (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            FNDTRNlvwInventory.EndUpdate()
            FindNoMatch(xCount)
        Else
            FindLoadFailed("FillTRNFindView")
        End If
        AppendSB("End FillTRNFindView")
    End Sub

    ''' <summary>
    ''' Runs the dispatch search that the caller put in DA_tbl_DISPATCH_Find into DS_DSP_Find1 and
    ''' lists each call in FNDDSPlvwFindSum through GetDSPFindData.
    ''' </summary>
    Private Sub FillDSPFindView()
        AppendSB("Begin FillDSPFindView")
        DS_DSP_Find1.Clear()
        FNDDSPlvwFindSum.Items.Clear()
        If StartFill("FillDSPFindView", Sub() DA_tbl_DISPATCH_Find.Fill(DS_DSP_Find1)) Then
            ' xF holds 23 strings and xT holds 6 dates. Together they match GetDSPFindData's 29
            ' outputs: 8 strings, then 6 times, then 15 strings.
            Dim xF(22) As String
            Dim xT(5) As Date
            Dim xCount As Integer = DS_DSP_Find1.tbl_DISPATCH.Count
            AppendSB("Record Count = " & xCount)
            FNDDSPlvwFindSum.BeginUpdate()
            Try
                For xIndex As Integer = 0 To xCount - 1
                    GetDSPFindData(xIndex, xF(0), xF(1), xF(2), xF(3), xF(4), xF(5), xF(6), xF(7), xT(0), xT(1), xT(2), xT(3), xT(4), xT(5), _
                                   xF(8), xF(9), xF(10), xF(11), xF(12), xF(13), xF(14), xF(15), xF(16), xF(17), xF(18), xF(19), xF(20), xF(21), xF(22))
                    ' Call number, license, VIN, make, model, year, color, billing name, then the
                    ' requested and actual pickup times.
                    Dim xItem As New ListViewItem(xF(0))
                    ' Indexes 1 to 7 take the license through the billing name, in the order
                    ' GetDSPFindData fills them.
                    For xField As Integer = 1 To 7
                        xItem.SubItems.Add(xF(xField))
                    Next
                    For xTime As Integer = 0 To 1
                        ' Anything before #1/1/2001# shows as NONE. This covers Date's default,
                        ' which FindDate returns for an empty time. xT(0) is the requested pickup
                        ' and xT(1) the actual pickup.
                        If xT(xTime) < #1/1/2001# Then xItem.SubItems.Add("NONE") Else xItem.SubItems.Add(Format(xT(xTime), "MM/dd/yyyy HH:mm"))
                    Next
                    FNDDSPlvwFindSum.Items.Add(xItem)
                Next
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": FillDSPFindView (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            ' EndUpdate pairs with the BeginUpdate above and runs even when the Catch handled an
            ' error, so the list always redraws.
            FNDDSPlvwFindSum.EndUpdate()
            FindNoMatch(xCount)
        Else
            FindLoadFailed("FillDSPFindView")
        End If
        AppendSB("End FillDSPFindView")
    End Sub

    ''' <summary>
    ''' A count of zero is the only case that shows a message; any other count returns quietly.
    ''' </summary>
    Private Sub FindNoMatch(ByVal parCount As Integer)
        If parCount = 0 Then
            ' ProcessingPause stays True only while the modal box is open, as StartFill does
            ' around its own lock prompt.
            ProcessingPause = True
            MsgBox("No records were found that match the search criteria.", MsgBoxStyle.OkOnly, "Record Not Found")
            ProcessingPause = False
        End If
    End Sub

    Private Sub FindLoadFailed(ByVal parName As String)
        ProcessingPause = True
        ' The name given by the caller is put in the message and the log line. For example, the
        ' standard tow search reports MainWindow_FillTRNFindView.
        MsgBox("Unable to Load Search Results (MainWindow_" & parName & ")", MsgBoxStyle.OkOnly, "Load Search Results Failed")
        ProcessingPause = False
        AppendSB("Load Dataset Failed - MainWindow_" & parName)
    End Sub

#End Region

#Region "Find Data"

    ''' <summary>
    ''' Empty text of a field as "", a Null as "".
    ''' </summary>
    Private Shared Function FindText(ByVal parRow As DataRow, ByVal parColumn As String) As String
        ' A Null field is DBNull, whose ToString is "". A column name the row lacks throws, and
        ' the caller's Try handles that.
        Return parRow(parColumn).ToString
    End Function

    Private Shared Function FindDouble(ByVal parRow As DataRow, ByVal parColumn As String) As Double
        ' A Null or empty field counts as 0. Text that is not a number makes CDbl throw to the
        ' caller.
        If parRow(parColumn).ToString = "" Then Return 0
        Return CDbl(parRow(parColumn))
    End Function

    ''' <summary>
    ''' Fills the ByRef outputs from the qry_TRANSPORT_INFO row at parRowCount of
    ''' DS_TRN_Find_Results1, "N/A" for an empty text. The balance is worked as the Standard Tow
    ''' Details tab works it: charges, tax (with tax on the base rate and on the mileage), base
    ''' rate and mileage, less payments and collections.
    ''' </summary>
    Private Sub GetTRNFindData(parRowCount As Integer, _
                             ByRef parInvoiceNumber As String, _
                             ByRef parTowDate As Date, _
                             ByRef parLicense As String, _
                             ByRef parVIN As String, _
                             ByRef parMake As String, _
                             ByRef parModel As String, _
                             ByRef parColor As String, _
                             ByRef parBillingName As String, _
                             ByRef parBalanceDue As Double, _
                             ByRef parPaymentBase As Double, _
                             ByRef parPaymentTax As Double, _
                             ByRef parPaymentsTotal As Double)
        ' The row is taken by position. An index past the last row throws, so callers loop from 0
        ' to Count - 1.
        Dim xRow As DataRow = DS_TRN_Find_Results1.qry_TRANSPORT_INFO(parRowCount)
        parInvoiceNumber = FindText(xRow, "INVOICE_NUMBER")
        ' An empty TOW_START becomes the #12/31/1899# marker that FillTRNFindView shows as N/A.
        If FindText(xRow, "TOW_START") = "" Then parTowDate = #12/31/1899# Else parTowDate = CDate(xRow("TOW_START"))
        ' The vehicle and billing texts fall back to "N/A", unlike the invoice, which stays "".
        parLicense = FindText(xRow, "VEHICLE_LICENSE_NUMBER") : If parLicense = "" Then parLicense = "N/A"
        parVIN = FindText(xRow, "VEHICLE_VIN") : If parVIN = "" Then parVIN = "N/A"
        parMake = FindText(xRow, "VEHICLE_MAKE") : If parMake = "" Then parMake = "N/A"
        parModel = FindText(xRow, "VEHICLE_MODEL") : If parModel = "" Then parModel = "N/A"
        parColor = FindText(xRow, "VEHICLE_COLOR") : If parColor = "" Then parColor = "N/A"
        parBillingName = FindText(xRow, "BILLING_NAME") : If parBillingName = "" Then parBillingName = "N/A"

        Dim xTaxRate As Double = FindDouble(xRow, "TAX_RATE")
        Dim xBase As Double = FindDouble(xRow, "BASE_RATE")
        ' Each missing distance or rate counts as 0. For example, 10 extra miles at 3 gives 30,
        ' plus 5 pickup miles at 2 gives 10, plus no drop miles, for a total of 40.
        Dim xMileage As Double = (FindDouble(xRow, "EXTRA_MILES") * FindDouble(xRow, "EXTRA_MILES_RATE")) + (FindDouble(xRow, "PICKUP_DISTANCE") * FindDouble(xRow, "PICKUP_RATE")) + (FindDouble(xRow, "DROP_DISTANCE") * FindDouble(xRow, "DROP_RATE"))
        ' TOTAL_TAX is the starting point, and tax on the base rate is added only when BASE_RATE
        ' has a value. For example, a tax of 5, a base of 100 and a rate of 8 give 5 + 8 = 13.
        Dim xTax As Double = FindDouble(xRow, "TOTAL_TAX")
        If FindText(xRow, "BASE_RATE") <> "" Then xTax += xBase * (xTaxRate / 100)
        ' Mileage tax is added only when EXTRA_MILES has a value, even though pickup and drop
        ' distances also count in xMileage. With the mileage of 40 above, the 13 becomes 16.2.
        If FindText(xRow, "EXTRA_MILES") <> "" Then xTax += xMileage * (xTaxRate / 100)
        ' The charge and the tax are rounded to cents before AmountOfLien works the lien amount
        ' from them, the base, the mileage and the rate.
        Dim xAmount As Double = TowAdminWA.AmountOfLien(Math.Round(FindDouble(xRow, "TOTAL_CHARGE"), 2), Math.Round(xTax, 2), xBase, 0, xMileage, xTaxRate)

        parPaymentsTotal = FindDouble(xRow, "PAYMENTS_TOTAL")
        parPaymentBase = FindDouble(xRow, "PAYMENT_BASE_AMOUNT")
        parPaymentTax = FindDouble(xRow, "PAYMENT_TAX_PAID")
        ' The amount, payments and collections are narrowed to Single for BalanceDue, and the
        ' result is widened back to Double.
        parBalanceDue = TowAdminWA.BalanceDue(CSng(xAmount), CSng(parPaymentsTotal), CSng(FindDouble(xRow, "COLLECTIONS")))
    End Sub

    ''' <summary>
    ''' Fills the ByRef outputs from the tbl_DISPATCH row at parRowCount of DS_DSP_Find1: call
    ''' number, vehicle, billing name, the six times (a Null time as Date's default, which the CSV
    ''' export writes as NONE), the account, PD, reason, department and zone codes (from the call's
    ''' tbl_RC_DATA row when DS_tbl_RC_DATA1 holds one, else from the call), truck, driver,
    ''' locations, addresses, status, invoice number and contact.
    ''' </summary>
    Private Sub GetDSPFindData(parRowCount As Integer, _
                             ByRef parCallNumber As String, _
                             ByRef parLicense As String, _
                             ByRef parVIN As String, _
                             ByRef parMake As String, _
                             ByRef parModel As String, _
                             ByRef parYear As String, _
                             ByRef parColor As String, _
                             ByRef parBillingName As String, _
                             ByRef parPickupRequested As Date, _
                             ByRef parPickupActual As Date, _
                             ByRef parDropActual As Date, _
                             ByRef parDropEstimated As Date, _
                             ByRef parCallTime As Date, _
                             ByRef parPickupEstimated As Date, _
                             ByRef parAcctReference As String, _
                             ByRef parPDCode As String, _
                             ByRef parReasonCode As String, _
                             ByRef parDeptRecord As String, _
                             ByRef parZoneNumber As String, _
                             ByRef parTruckNumber As String, _
                             ByRef parEmployeeCode As String, _
                             ByRef parPickupLocation As String, _
                             ByRef parDropLocation As String, _
                             ByRef parPickupAddress As String, _
                             ByRef parDropAddress As String, _
                             ByRef parCurrentStatus As String, _
                             ByRef parInvoiceNumber As String, _
                             ByRef parContactName As String, _
                             ByRef parContactPhone As String)
        ' As in GetTRNFindData, the row is taken by position in DS_DSP_Find1.
        Dim xRow As DataRow = DS_DSP_Find1.tbl_DISPATCH(parRowCount)
        parCallNumber = FindText(xRow, "CALL_NUMBER")
        parLicense = FindText(xRow, "VEHICLE_LICENSE_NUMBER")
        parVIN = FindText(xRow, "VEHICLE_VIN")
        parMake = FindText(xRow, "VEHICLE_MAKE")
        parModel = FindText(xRow, "VEHICLE_MODEL")
        parYear = FindText(xRow, "VEHICLE_YEAR")
        parColor = FindText(xRow, "VEHICLE_COLOR")
        parBillingName = FindText(xRow, "BILLING_NAME")
        ' FindDate gives Date's default for an empty time, so every time output is always set,
        ' never left unassigned.
        parPickupRequested = FindDate(xRow, "PICKUP_TIME_REQUESTED")
        parPickupActual = FindDate(xRow, "PICKUP_TIME_ACTUAL")
        parDropActual = FindDate(xRow, "DROP_TIME_ACTUAL")
        parDropEstimated = FindDate(xRow, "DROP_TIME_ESTIMATED")
        parCallTime = FindDate(xRow, "CALL_TIME")
        parPickupEstimated = FindDate(xRow, "PICKUP_TIME_ESTIMATED")

        Dim xCodes As DataRow = xRow
        Dim xCodeColumns() As String = {"ACCT_REFERENCE", "PD_CODE", "REASON_CODE", "DEPT_RECORD", "ZONE_NUMBER"}
        Dim xPrefix As String = ""
        ' Doubling single quotes keeps a call number such as 12'3 inside the filter as '12''3'. No
        ' fill happens here, so the lookup only sees rows DS_tbl_RC_DATA1 already holds.
        Dim xRC() As DataRow = DS_tbl_RC_DATA1.Tables("tbl_RC_DATA").Select("RC_DATA_DSP_CALL = '" & parCallNumber.Replace("'", "''") & "'")
        If xRC.Length > 0 Then
            ' Only the first matching row is used. The prefix turns each column name into, for
            ' example, RC_DATA_PD_CODE.
            xCodes = xRC(0)
            xPrefix = "RC_DATA_"
        End If
        ' The five code columns are read from one source together, either all from the tbl_RC_DATA
        ' row or all from the call. They are never mixed.
        parAcctReference = FindText(xCodes, xPrefix & xCodeColumns(0))
        parPDCode = FindText(xCodes, xPrefix & xCodeColumns(1))
        parReasonCode = FindText(xCodes, xPrefix & xCodeColumns(2))
        parDeptRecord = FindText(xCodes, xPrefix & xCodeColumns(3))
        parZoneNumber = FindText(xCodes, xPrefix & xCodeColumns(4))

        ' The remaining fields always come from the call itself, whatever source the codes used.
        parTruckNumber = FindText(xRow, "TRUCK_NUMBER")
        parEmployeeCode = FindText(xRow, "EMPLOYEE_CODE")
        parPickupLocation = FindText(xRow, "PICKUP_LOCATION")
        parDropLocation = FindText(xRow, "DROP_LOCATION")
        parPickupAddress = FindText(xRow, "PICKUP_ADDRESS")
        parDropAddress = FindText(xRow, "DROP_ADDRESS")
        parCurrentStatus = FindText(xRow, "CURRENT_STATUS")
        parInvoiceNumber = FindText(xRow, "INVOICE_NUMBER")
        parContactName = FindText(xRow, "CONTACT_NAME")
        parContactPhone = FindText(xRow, "CONTACT_PHONE")
    End Sub

    Private Shared Function FindDate(ByVal parRow As DataRow, ByVal parColumn As String) As Date
        ' Returning Nothing from a Date function gives 1/1/0001 00:00, which is below the cut-off
        ' FillDSPFindView tests.
        If parRow(parColumn).ToString = "" Then Return Nothing
        Return CDate(parRow(parColumn))
    End Function

#End Region

#Region "Notes"

    ''' <summary>
    ''' One block per note of the invoice and type (newest first): date, " - ", alias (left out
    ''' when "Alias_Not_Set"), a line break, the comments and a line break. "" when there is none.
    ''' </summary>
    Private Function ParseNotes(ByVal parInvoiceNumber As String, ByVal parType As String) As String
        ' OleDb matches ? parameters by position. The invoice must therefore be added before the
        ' type, to fit the order of the WHERE text.
        DA_tbl_NOTES.SelectCommand.Parameters.Clear()
        DA_tbl_NOTES.SelectCommand.Parameters.AddWithValue("NOTES_INVOICE", parInvoiceNumber)
        DA_tbl_NOTES.SelectCommand.Parameters.AddWithValue("NOTES_TYPE", parType)
        Load_tbl_NOTES(" WHERE (NOTES_INVOICE = ?) AND (NOTES_TYPE = ?)")
        ' The two parameters are cleared again so a later fill through DA_tbl_NOTES does not carry
        ' them.
        DA_tbl_NOTES.SelectCommand.Parameters.Clear()

        Dim xNotes As New System.Text.StringBuilder
        ' The loop walks whatever rows Load_tbl_NOTES left in DS_tbl_NOTES1, in their order. For
        ' example, one note with its alias set gives "date - alias", a line break, the comments
        ' and a line break.
        For xCount As Integer = 0 To DS_tbl_NOTES1.tbl_NOTES.Count - 1
            xNotes.Append(DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_DATE.ToString)
            xNotes.Append(" - ")
            ' An alias of "Alias_Not_Set" is the value the start puts in Security_Alias when
            ' security is off. Here it leaves "date - " with nothing after it.
            If DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_ALIAS.ToString <> "Alias_Not_Set" Then xNotes.Append(DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_ALIAS.ToString)
            xNotes.Append(vbNewLine)
            xNotes.Append(DS_tbl_NOTES1.tbl_NOTES(xCount).NOTES_COMMENTS.ToString)
            xNotes.Append(vbNewLine)
        Next
        Return xNotes.ToString
    End Function

#End Region

#Region "Find Column Sort"

    Private Sub FNDIMPlvwInventory_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles FNDIMPlvwInventory.ColumnClick
        AppendSB("Impound Search - Column Click")
        ' Each search list has its own sorter, so sorting one tab does not change the other's
        ' order.
        FindColumnSort(FNDIMPlvwInventory, lvwColumnSorterIMP, e.Column)
    End Sub

    Private Sub FNDTRNlvwInventory_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles FNDTRNlvwInventory.ColumnClick
        AppendSB("Transport Search - Column Click")
        FindColumnSort(FNDTRNlvwInventory, lvwColumnSorterTRN, e.Column)
    End Sub

    ''' <summary>
    ''' As the impound and standard tow search tabs: the group box shows today's date.
    ''' </summary>
    Private Sub TPDispatchSearch_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPDispatchSearch.VisibleChanged
        ' VisibleChanged also fires when the tab is hidden, and that case does nothing.
        If TPDispatchSearch.Visible Then
            AppendSB("Dispatch Search Tab Visible")
            ' The date is written as weekday, month name, day, year, and 24-hour time.
            GroupBox19.Text = Format(Now, "dddd, MMMM dd, yyyy HH:mm")
            LogGSB()
        End If
    End Sub

    ''' <summary>
    ''' A click on the sorted column turns the order round; another column sorts ascending.
    ''' </summary>
    Private Sub FindColumnSort(ByVal parList As ListView, ByVal parSorter As ListViewColumnSorter, ByVal parColumn As Integer)
        ' After a fill, the sorter's Order is None, so the first click on any column sorts
        ' ascending. For example, clicking column 2 while it is ascending turns it descending. A
        ' further click on 2 makes it ascending again, and a click on column 5 sorts column 5
        ' ascending.
        If parColumn = parSorter.SortColumn And parSorter.Order = SortOrder.Ascending Then
            parSorter.Order = SortOrder.Descending
        Else
            parSorter.SortColumn = parColumn
            parSorter.Order = SortOrder.Ascending
        End If
        ' The fill views detach the sorter while listing, so it is attached again here before
        ' sorting.
        parList.ListViewItemSorter = parSorter
        parList.Sort()
        AppendSB("End Column Click")
        LogGSB()
    End Sub

#End Region

End Class
