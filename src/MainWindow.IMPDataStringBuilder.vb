' Turns the currently selected impound record into sentence-style captions on the main form and
' works out its charges, tax and balance due. It reads the raw values shown in the "...Data"
' labels and the typed qry_IMPOUND_INFO row, and reuses one StringBuilder for caption after
' caption, emptying it each time. Blank date, salvage, removal and hold fields are written back
' with placeholder values before the TowAdminWA helpers are called, so their CDate and CDbl
' conversions get text they can parse. TowAdminWA.StateName is checked three times to pick the
' storage-time, lien-status and hold-notification helpers. When the binding has no rows, every
' summary caption is blanked instead.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.ComponentModel
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Must run after the data labels show the current qry_IMPOUND_INFO row, because nearly every
    ''' value comes from their Text. Several of those data labels are also overwritten here with
    ''' placeholders, so anything that reads them afterwards sees "0", "." or the 1901 date instead
    ''' of blank.
    ''' </summary>
    Private Sub IMPDataStringBuilder()

        ' Logging marker that pairs with the "End ISB" entry written when the routine finishes, on
        ' both the data and no-data paths.
        AppendSB("Begin Populating Impound Details - ISB")
        ' Copies the time-limit checkbox; it is passed only to WA_StorageTime.
        Dim BIStateBoolean As Boolean

        ' Zero rows means no current record, so the Else branch clears the captions instead of
        ' building them.
        If BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Count > 0 Then

            'Added 03/28/2019 to get rid of retired terms
            IMPlblNotes.Text = ParseNotes(IMPlblInvoiceNumberData.Text, "IMP")

            Dim IMPI_Current_Position As Integer
            Dim TaxCharged As Double
            Dim AVRReturnDate As Date

            ' Binding position captured once; the IN lien-status branch later uses it to index the
            ' typed rows directly.
            IMPI_Current_Position = BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position
            Dim ISB As New System.Text.StringBuilder

            ' Each caption follows the same pattern: empty the builder with Remove(0, Length),
            ' then Insert at 0. On an empty builder Insert(0, ...) behaves like Append, so
            ' leftover text from the previous caption never leaks in.
            ISB.Remove(0, ISB.Length)
            ISB.Insert(0, "Invoice #" & IMPlblInvoiceNumberData.Text)
            IMPlblInvoiceNumber.Text = ISB.ToString

            Dim IMPI_Total_Time_Worked As Double

            ' Without both timestamps the hours are zero, which makes the base-charge caption, its
            ' tax and the lien's [Class] term zero as well.
            If IMPlblImpoundStartData.Text = "" Or IMPlblImpoundEndData.Text = "" Then

                IMPI_Total_Time_Worked = 0

            Else
                Dim IMPIAgencyFlat As Boolean

                ' A blank flag counts as False; any other text goes through CBool, so text that is
                ' not a Boolean raises an InvalidCastException.
                If IMPlblAgencyFlat.Text = "" Then
                    IMPIAgencyFlat = False
                Else
                    IMPIAgencyFlat = CBool(Me.IMPlblAgencyFlat.Text)
                End If

                ' The hours returned here multiply the base charge in three places: the tax at
                ' 363, the caption at 391 and the lien amount at 461.
                IMPI_Total_Time_Worked = HoursWorked(CDate(IMPlblImpoundStartData.Text), CDate(IMPlblImpoundEndData.Text), IMPIAgencyFlat)

            End If

            ISB.Remove(0, ISB.Length)
            ' Written even when one or both times are blank, giving for example "Start Time: ;
            ' End: ".
            ISB.Insert(0, "Start Time: " & Me.IMPlblImpoundStartData.Text)

            ISB.Append(";   End: " & Me.IMPlblImpoundEndData.Text)

            IMPlblTimeWorked.Text = ISB.ToString

            ISB.Remove(0, ISB.Length)
            ISB.Remove(0, ISB.Length)
            ISB.Insert(0, "Authorizing Agency: " & IMPlblAgencyNameData.Text)
            ' The private-property checkbox decides whether the agent name is shown or a "no
            ' private property" note is added.
            If IMPchkPrivate.Checked = True Then
                ISB.Append(";   Private Property: " & IMPlblAgentNameData.Text)
            Else
                ISB.Append(";   No Private Property on Record")

            End If
            IMPlblAgencyName.Text = ISB.ToString

            ISB.Remove(0, ISB.Length)
            ISB.Insert(0, "VIN: " & Me.IMPlblVehicleInfoVIN.Text)
            ISB.Append("  License: " & Me.IMPlblVehicleInfoLicense.Text)
            ISB.Append(",")
            ISB.Append(" " & IMPlblVehicleInfoYear.Text)
            ISB.Append(" " & IMPlblVehicleInfoMake.Text)
            ISB.Append(" " & IMPlblVehicleInfoModel.Text)
            ' The colour comes straight from the typed dataset row at the current binding position
            ' rather than from a label, and ToString turns it into text.
            ISB.Append(" " & DS_Impound_Info1.qry_IMPOUND_INFO(BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position).VEHICLE_COLOR.ToString)
            IMPlblVehicleInfo.Text = ISB.ToString

            ' Storage days can be computed only when both impound times exist; otherwise the
            ' caption explains why they are missing.
            If IMPlblImpoundStartData.Text = "" Or IMPlblImpoundEndData.Text = "" Then
                IMPlblStorageTime.Text = "No Start or End Time defined!"

            Else
                ' Placeholders are written into the labels themselves so the CDbl and CDate calls
                ' in the Select below always parse. A removal value of 0 and the 1901 date stand
                ' for "none", and later checks use Like "*1901*" to treat such a date as absent.
                If IMPlblRemoveStorageData.Text = "" Then

                    IMPlblRemoveStorageData.Text = 0

                End If
                If IMPlblAVRReturnData.Text = "" Then
                    IMPlblAVRReturnData.Text = CDate(#1/1/1901#)
                End If
                If IMPlblReleaseDateData.Text = "" Then
                    IMPlblReleaseDateData.Text = CDate(#1/1/1901#)
                End If
                If IMPlblAuctionDateData.Text = "" Then
                    IMPlblAuctionDateData.Text = CDate(#1/1/1901#)
                End If

                ' Reduced to a plain Boolean here because only the WA storage helper takes it.
                If IMPchkTimeLimitData.Checked = True Then

                    BIStateBoolean = True

                Else

                    BIStateBoolean = False

                End If


                ' Salvage value falls back to 0 for the same reason: CA_StorageTime,
                ' FL_StorageTime, IN_StorageTime and TX_StorageTime receive it through CDbl.
                If IMPlblSalvageValueData.Text = "" Then
                    IMPlblSalvageValueData.Text = CDbl(0)
                End If

                ' "." is the empty marker this file uses elsewhere too, for the release alias,
                ' billing name, PO and owner fields.
                If IMPlblEngineNumberData.Text = "" Then
                    IMPlblEngineNumberData.Text = CStr(".")
                End If

                ' Each branch writes its helper's result into IMPlblStorageTimeData. That text is
                ' later parsed with CDbl at 322 and shown in the storage captions, so it has to be
                ' numeric or blank.
                Select Case TowAdminWA.StateName

                    Case "CA"

                        ' DataTable.Select filter on the invoice number, with single quotes
                        ' doubled so a quote inside the number cannot end the filter literal. If a
                        ' lien row exists, its CA_INF1126_PRINT date is passed; otherwise the 1901
                        ' placeholder date is passed.
                        If DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'").Length > 0 Then
                            ' The county check only chooses which timestamp goes in second: the
                            ' impound end time for SANTA CRUZ, the start time otherwise.
                            If TowAdminWA.CountyName = "SANTA CRUZ" Then
                                'less time for one lot
                                IMPlblStorageTimeData.Text = TowAdminWA.CA_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundEndData.Text), CDbl(IMPlblSalvageValueData.Text), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_INF1126_PRINT")), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)
                            Else
                                IMPlblStorageTimeData.Text = TowAdminWA.CA_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundStartData.Text), CDbl(IMPlblSalvageValueData.Text), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_INF1126_PRINT")), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)
                            End If

                        Else
                            If TowAdminWA.CountyName = "SANTA CRUZ" Then
                                'less time for one lot
                                IMPlblStorageTimeData.Text = TowAdminWA.CA_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundEndData.Text), CDbl(IMPlblSalvageValueData.Text), #1/1/1901#, CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)
                            Else
                                IMPlblStorageTimeData.Text = TowAdminWA.CA_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundStartData.Text), CDbl(IMPlblSalvageValueData.Text), #1/1/1901#, CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)
                            End If
                        End If

                    Case "FL"

                        'no use of BIStateBoolean so it's the same for both.
                        IMPlblStorageTimeData.Text = TowAdminWA.FL_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundStartData.Text), CDbl(IMPlblSalvageValueData.Text), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)

                    Case "IN"

                        ' Both arms pass identical arguments, so the result does not depend on
                        ' whether an IN lien row exists.
                        If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'").Length > 0 Then
                            IMPlblStorageTimeData.Text = TowAdminWA.IN_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundStartData.Text), CDbl(IMPlblSalvageValueData.Text), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)
                        Else
                            IMPlblStorageTimeData.Text = TowAdminWA.IN_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundStartData.Text), CDbl(IMPlblSalvageValueData.Text), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)
                        End If

                    Case "TX"

                        'no use of BIStateBoolean so it's the same for both.
                        IMPlblStorageTimeData.Text = TowAdminWA.TX_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundStartData.Text), CDbl(IMPlblSalvageValueData.Text), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblVehicleInfoState.Text, True, FooBarDate)

                    Case "WA"

                        ' WA passes the end time, the AVR return date and the time-limit flag
                        ' instead of the salvage value and the vehicle's state.
                        IMPlblStorageTimeData.Text = TowAdminWA.WA_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundEndData.Text), CDate(IMPlblAVRReturnData.Text), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), BIStateBoolean, True, FooBarDate)

                    Case Else

                        ' Any other state name uses the shortest argument list: end time, removal
                        ' value, release and auction dates.
                        IMPlblStorageTimeData.Text = TowAdminWA.Default_StorageTime(IMPlblInvoiceNumberData.Text, CDate(IMPlblImpoundEndData.Text), CDbl(IMPlblRemoveStorageData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), True, FooBarDate)

                End Select

                ISB.Remove(0, ISB.Length)
                ' The trailing tab is part of the caption text.
                ISB.Insert(0, "Storage Time: " & IMPlblStorageTimeData.Text & " days" & vbTab)
                IMPlblStorageTime.Text = ISB.ToString

            End If

            ISB.Remove(0, ISB.Length)

            ' The removed-from-inventory checkbox sets the tense of the storage sentence ("was in"
            ' or "is in").
            If IMPchkRemoveInventory.Checked = True Then

                ISB.Insert(0, "Vehicle was in Storage Lot " & IMPlblStorageData.Text & " for " & Me.IMPlblStorageTimeData.Text & " days")

                ' A hold of blank or "0" reads as no hold, a negative value as indefinite, and
                ' anything else is quoted as given. For example "-1" gives "an indefinite hold"
                ' and "10" gives "a 10 day hold".
                If IMPlblHoldTimeData.Text = "" Or IMPlblHoldTimeData.Text = "0" Then

                    ISB.Append(" and there was no hold on it")

                Else

                    If CDbl(IMPlblHoldTimeData.Text) < 0 Then
                        ISB.Append(" and there was an indefinite hold on it")
                    Else
                        ISB.Append(" and there was a " & IMPlblHoldTimeData.Text & " day hold on it")
                    End If

                End If

            Else

                ISB.Insert(0, "Vehicle is in Storage Lot " & IMPlblStorageData.Text & " for " & Me.IMPlblStorageTimeData.Text & " days")

                If IMPlblHoldTimeData.Text = "" Or IMPlblHoldTimeData.Text = "0" Then

                    ISB.Append(" and there is no hold on it")

                Else

                    If CDbl(IMPlblHoldTimeData.Text) < 0 Then
                        ISB.Append(" and there is an indefinite hold on it")
                    Else
                        ISB.Append(" and there is a " & IMPlblHoldTimeData.Text & " day hold on it")
                    End If

                End If

            End If

            IMPlblStorage.Text = ISB.ToString

            ISB.Remove(0, ISB.Length)

            ' Removed vehicles can no longer be auctioned or released, so both buttons are
            ' switched off.
            If IMPchkRemoveInventory.Checked = True Then
                IMPAuction.Enabled = False
                IMPRelease.Enabled = False

                ' An auction date takes precedence over a release date. A date counts as absent
                ' when it is blank or contains "1901"; it is blank when the storage block was
                ' skipped and holds "1901" when that block filled in the placeholder.
                If IMPlblAuctionDateData.Text = "" Or IMPlblAuctionDateData.Text Like "*1901*" Then
                    If IMPlblReleaseDateData.Text = "" Or IMPlblReleaseDateData.Text Like "*1901*" Then
                        ' An alias of "." means nobody was recorded as removing the vehicle.
                        If IMPlblReleaseAliasData.Text <> "." Then
                            ISB.Insert(0, "Vehicle was removed from inventory by ")
                            ISB.Append(IMPlblReleaseAliasData.Text)
                            ISB.Append(" with no Release or Auction date")
                        Else
                            ISB.Insert(0, "Vehicle is no longer in your inventory - No Release or Auction Date")
                        End If
                    Else
                        ISB.Insert(0, "Vehicle was released on ")
                        ' The release date uses the regional short-date format, while the auction
                        ' date below uses a fixed MM/dd/yyyy pattern.
                        ISB.Append(FormatDateTime(CDate(IMPlblReleaseDateData.Text), DateFormat.ShortDate))
                        If IMPlblReleaseAliasData.Text <> "." Then
                            ISB.Append(" by ")
                            ISB.Append(IMPlblReleaseAliasData.Text)
                        End If
                    End If
                Else
                    ISB.Insert(0, "Vehicle was auctioned on ")
                    ISB.Append(Format(CDate(IMPlblAuctionDateData.Text), "MM/dd/yyyy"))
                    If IMPlblReleaseAliasData.Text <> "." Then
                        ISB.Append(" and removed from inventory by ")
                        ISB.Append(IMPlblReleaseAliasData.Text)
                    End If

                End If

            Else

                ' With security off, both buttons are enabled. With advanced security, a level
                ' above 3 is needed; otherwise the Impound_Edit permission decides. When a check
                ' fails, the buttons keep whatever Enabled state they already had.
                If Security_Activate Then
                    If Security_Advanced Then

                        If Security_Level > 3 Then

                            IMPAuction.Enabled = True
                            IMPRelease.Enabled = True

                        End If

                    Else

                        If Security_Impound_Edit Then

                            IMPAuction.Enabled = True
                            IMPRelease.Enabled = True

                        End If

                    End If
                Else

                    IMPAuction.Enabled = True
                    IMPRelease.Enabled = True

                End If

                ' Same date precedence as above, but worded for a vehicle that is still held.
                If IMPlblAuctionDateData.Text = "" Or IMPlblAuctionDateData.Text Like "*1901*" Then
                    If IMPlblReleaseDateData.Text = "" Or IMPlblReleaseDateData.Text Like "*1901*" Then
                        ISB.Insert(0, "This vehicle is still in the inventory")
                    Else
                        ISB.Insert(0, "This vehicle is still in the inventory, but storage was stopped on ")
                        ISB.Append(Format(CDate(IMPlblReleaseDateData.Text), "MM/dd/yyyy"))

                    End If
                Else
                    ISB.Insert(0, "This vehicle is still in the inventory and scheduled for auction on ")
                    ISB.Append(Format(CDate(IMPlblAuctionDateData.Text), "MM/dd/yyyy"))

                End If

            End If

            IMPlblInventory.Text = ISB.ToString

            ' Working amounts for the charge breakdown; each is parsed from its label, and a blank
            ' label becomes 0.
            Dim BaseChargeDblI As Double
            Dim StorageRateDblI As Double
            Dim StorageTimeDblI As Double
            Dim DropRateDblI As Double
            Dim DropDistDblI As Double
            Dim PickupRateDblI As Double
            Dim PickupDistDblI As Double
            Dim TaxRateDblI As Double
            Dim TaxChargedDblI As Double
            Dim NetChargeDblI As Double
            Dim TotalPaymentsDblI As Double
            Dim CollectionsDblI As Double

            ' Each of these conversions raises an exception if the label holds text that is not
            ' numeric.
            If IMPlblBaseChargeData.Text = "" Then
                BaseChargeDblI = CDbl(0)
            Else
                BaseChargeDblI = CDbl(IMPlblBaseChargeData.Text)
            End If

            If IMPlblStorageRateData.Text = "" Then
                StorageRateDblI = CDbl(0)
            Else
                StorageRateDblI = CDbl(IMPlblStorageRateData.Text)
            End If

            If IMPlblStorageTimeData.Text = "" Then
                StorageTimeDblI = 0
            Else
                StorageTimeDblI = CDbl(IMPlblStorageTimeData.Text)
            End If

            If IMPlblDropRateData.Text = "" Then
                DropRateDblI = CDbl(0)
            Else
                DropRateDblI = CDbl(IMPlblDropRateData.Text)
            End If

            If IMPlblDropDistData.Text = "" Then
                DropDistDblI = CDbl(0)
            Else
                DropDistDblI = CDbl(IMPlblDropDistData.Text)
            End If

            If IMPlblPickupRateData.Text = "" Then
                PickupRateDblI = CDbl(0)
            Else
                PickupRateDblI = CDbl(IMPlblPickupRateData.Text)
            End If

            If IMPlblPickupDistData.Text = "" Then
                PickupDistDblI = CDbl(0)
            Else
                PickupDistDblI = CDbl(IMPlblPickupDistData.Text)
            End If

            If IMPlblTaxRateData.Text = "" Then
                TaxRateDblI = CDbl(0)
            Else
                TaxRateDblI = CDbl(IMPlblTaxRateData.Text)
            End If

            ' Tax starts from the stored tax-charged value, then adds tax on labour, storage and
            ' mileage. For example: stored 0, base 100, 2 hours, rate 8.5 gives 17; storage due 50
            ' adds 4.25; pickup 3 × 10 miles adds 2.55; total 23.80.
            If IMPlblTaxChargedData.Text = "" Then
                TaxChargedDblI = CDbl(0)
            Else
                TaxChargedDblI = CDbl(IMPlblTaxChargedData.Text)
            End If

            ' The empty Then branch means labour tax is added only when the base-charge label has
            ' text; when it is blank, BaseChargeDblI is 0 anyway.
            If IMPlblBaseChargeData.Text = "" Then
            Else
                TaxChargedDblI = TaxChargedDblI + BaseChargeDblI * IMPI_Total_Time_Worked * (TaxRateDblI / 100)
            End If

            If IMPlblStorageRateData.Text = "" Then
            Else
                ' StorageDue gets the parsed days and rate plus the raw end-time text, and is
                ' called again with the same inputs for the caption and the lien amount.
                TaxChargedDblI = TaxChargedDblI + (StorageDue(StorageTimeDblI, StorageRateDblI, IMPlblImpoundEndData.Text) * (TaxRateDblI / 100))
            End If

            ' Mileage tax is always added; with blank rates or distances it adds 0.
            TaxChargedDblI = TaxChargedDblI + (((PickupRateDblI * PickupDistDblI) + (DropRateDblI * DropDistDblI)) * (TaxRateDblI / 100))

            If IMPlblNetChargeData.Text = "" Then
                NetChargeDblI = CDbl(0)
            Else
                NetChargeDblI = CDbl(IMPlblNetChargeData.Text)
            End If

            If IMPlblTotalPaymentsData.Text = "" Then
                TotalPaymentsDblI = CDbl(0)
            Else
                TotalPaymentsDblI = CDbl(IMPlblTotalPaymentsData.Text)
            End If


            ' The three TriState.True arguments turn on a leading zero, parentheses for negative
            ' amounts and digit grouping. The digit count is omitted, so the regional default
            ' applies.
            IMPlblTaxCharged.Text = FormatCurrency(TaxChargedDblI, , TriState.True, TriState.True, TriState.True)

            IMPlblNetCharge.Text = FormatCurrency(NetChargeDblI, , TriState.True, TriState.True, TriState.True)
            IMPlblTotalPayments.Text = FormatCurrency(TotalPaymentsDblI, , TriState.True, TriState.True, TriState.True)

            ' Each caption is recomputed from the parsed inputs with the same formulas used for
            ' the tax above, so caption and tax agree.
            IMPlblBaseCharge.Text = FormatCurrency(BaseChargeDblI * IMPI_Total_Time_Worked, , TriState.True, TriState.True, TriState.True)
            IMPlblStorageRate.Text = FormatCurrency(StorageDue(StorageTimeDblI, StorageRateDblI, IMPlblImpoundEndData.Text), , TriState.True, TriState.True, TriState.True)
            IMPlblMileage.Text = FormatCurrency((PickupRateDblI * PickupDistDblI) + (DropRateDblI * DropDistDblI), , TriState.True, TriState.True, TriState.True)

            ISB.Remove(0, ISB.Length)

            ' A deposit is mentioned only when there is a hold; the hold text is tested the same
            ' way as in the storage sentence.
            If IMPlblHoldTimeData.Text = "" Or IMPlblHoldTimeData.Text = "0" Then

                ISB.Insert(0, "No deposit is necessary for this invoice.")
                IMPlblDeposit.Text = ISB.ToString

            Else

                If IMPchkDepositData.Checked = True Then

                    ISB.Insert(0, "The deposit for this invoice has been made.")
                    IMPlblDeposit.Text = ISB.ToString

                Else

                    ISB.Insert(0, "The deposit for this invoice has been NOT made.")
                    IMPlblDeposit.Text = ISB.ToString

                End If

            End If


            ISB.Remove(0, ISB.Length)

            ' A blank or "." billing name means no billing customer; the PO number is described
            ' only when a customer exists.
            If IMPlblBillingNameData.Text = "" Or IMPlblBillingNameData.Text = "." Then

                IMPlblBilling.Text = "There is no Billing Customer associated with this invoice"

            Else
                ISB.Insert(0, "The Billing Customer is " & IMPlblBillingNameData.Text)
                If IMPlblBillingPOData.Text = "" Or IMPlblBillingPOData.Text = "." Then
                    ISB.Append(" and there is no PO Number on record")
                    IMPlblBilling.Text = ISB.ToString
                Else
                    ISB.Append(" and the PO Number is " & IMPlblBillingPOData.Text)
                    IMPlblBilling.Text = ISB.ToString
                End If


            End If


            ISB.Remove(0, ISB.Length)
            ' The caption and the numeric value are set together; a blank field shows the literal
            ' "$0.00".
            If IMPlblCollectionsData.Text = "" Then
                ISB.Insert(0, "$0.00")
                CollectionsDblI = 0
            Else
                ISB.Insert(0, FormatCurrency(IMPlblCollectionsData.Text, , ,))
                CollectionsDblI = CDbl(IMPlblCollectionsData.Text)
            End If
            IMPlblCollections.Text = ISB.ToString

            ISB.Remove(0, ISB.Length)
            Dim Amount As Double
            Dim [Class] As Double
            Dim MilePickup As Double
            Dim MileDropoff As Double
            Dim TaxRate2 As Double
            Dim Due As Double

            'Calculating LIEN.
            Amount = CDbl(IMPlblNetCharge.Text)
            TaxCharged = CDbl(IMPlblTaxCharged.Text)

            ' The lien components mirror the caption formulas: labour is base × hours, and mileage
            ' is pickup plus dropoff, passed as one sum.
            [Class] = BaseChargeDblI * IMPI_Total_Time_Worked
            Due = StorageDue(StorageTimeDblI, StorageRateDblI, IMPlblImpoundEndData.Text)
            MilePickup = (PickupRateDblI * PickupDistDblI)
            MileDropoff = (DropRateDblI * DropDistDblI)
            TaxRate2 = TaxRateDblI
            Amount = AmountOfLien(Amount, TaxCharged, [Class], Due, MilePickup + MileDropoff, TaxRate2)

            ' Payments and collections are narrowed to Single here, so they reach BalanceDue with
            ' about seven significant digits.
            Amount = BalanceDue(Amount, CSng(IMPlblTotalPayments.Text), CSng(CollectionsDblI))

            ' The balance is written to a data label and then repeated in the captioned label with
            ' a trailing tab.
            IMPlblBalanceDueData.Text = FormatCurrency(Amount, , ,)
            ISB.Insert(0, "Balance Due: " & IMPlblBalanceDueData.Text & vbTab)
            IMPlblBalanceDue.Text = ISB.ToString

            ' A positive balance is shown in maroon; zero or a credit is shown in dark green.
            If Amount > 0 Then

                IMPlblBalanceDue.ForeColor = Color.Maroon

            Else

                IMPlblBalanceDue.ForeColor = Color.DarkGreen

            End If

            ISB.Remove(0, ISB.Length)

            ' Registered owner, legal owner and seller report are joined with CRLF. Each one is
            ' either a "No ... on Record" line or a heading with the indented name on the next
            ' line.
            If IMPlblROData.Text = "" Or IMPlblROData.Text = "." Then
                ISB.Insert(0, "No Registered Owner on Record")
            Else
                ISB.Insert(0, "Registered Owner: " & vbCrLf & "     " & IMPlblROData.Text)
            End If
            ISB.Append(vbCrLf)

            If IMPlblLOData.Text = "" Or IMPlblLOData.Text = "." Then
                ISB.Append("No Legal Owner on Record")
            Else
                ISB.Append("Legal Owner: " & vbCrLf & "     " & IMPlblLOData.Text)
            End If

            ISB.Append(vbCrLf)

            If IMPlblSOData.Text = "" Or IMPlblSOData.Text = "." Then
                ISB.Append("No Seller's Report on Record")
            Else
                ISB.Append("Name on the Seller's Report: " & vbCrLf & "     " & IMPlblSOData.Text)
            End If

            IMPtxtOwnerInfo.Text = ISB.ToString

            ' The placeholders are filled in again because the first fill ran only when both
            ' impound times existed. The lien and hold-notification calls below parse these labels
            ' regardless, and hold time needs "0" for CDbl at 589.
            If IMPlblHoldTimeData.Text = "" Then
                IMPlblHoldTimeData.Text = 0
            End If

            If IMPlblAVRReturnData.Text = "" Then
                IMPlblAVRReturnData.Text = CDate(#1/1/1901#)
            End If
            If IMPlblReleaseDateData.Text = "" Then
                IMPlblReleaseDateData.Text = CDate(#1/1/1901#)
            End If
            If IMPlblAuctionDateData.Text = "" Then
                IMPlblAuctionDateData.Text = CDate(#1/1/1901#)
            End If


            If IMPlblSalvageValueData.Text = "" Then
                IMPlblSalvageValueData.Text = CDbl(0)
            End If


            ' The second state switch produces the lien or AVR status text shown in
            ' IMPlblAVRReturn.
            Select Case TowAdminWA.StateName

                Case "CA"
                    If DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'").Length > 0 Then
                        ' Every argument runs the same Select filter again and reads one column
                        ' from the first matching row. CDate and CBool on a DBNull column value
                        ' raise an exception, so each of these columns needs a value. The numeric
                        ' status code then feeds CA_LienStatusText together with the printed,
                        ' DMV-record and opposition-cleared fields.
                        Dim code As Integer = TowAdminWA.CA_LienStatus(CDbl(IMPlblSalvageValueData.Text), IMPlblInvoiceNumberData.Text, CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_INF1126_PRINT")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_INF1126_RETURN")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_STOP")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_LSU_CONTACTED")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_STOP_CLEARED")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_DMV_RECORD")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_REG6xx_PRINT")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_LIEN_SALE_APPROVED")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_LSA_DATE")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_ADVERTISE_DATE")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPPOSITION")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPPOSITION_DATE")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_COURT_ACTION_FILED")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_COURT_FILE_DATE")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPPOSITION_CLEARED")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_DATE")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_RELEASE")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_COURT")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_CVC22851")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_REQUEST_LS")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_REQUEST_LS_DATE")), CDate(IMPlblAuctionDateData.Text))
                        IMPlblAVRReturn.Text = TowAdminWA.CA_LienStatusText(code, 2, CDate(IMPlblAuctionDateData.Text), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_REG6xx_PRINT")), CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_DMV_RECORD")), CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_DATE")))
                    Else
                        ' With no CA lien row, the status text is asked for code 0 with 1901 dates
                        ' and no DMV record.
                        IMPlblAVRReturn.Text = TowAdminWA.CA_LienStatusText(0, 2, #1/1/1901#, #1/1/1901#, False, #1/1/1901#)
                    End If

                Case "FL"

                    'not much check needed for lien status.
                    IMPlblAVRReturn.Text = TowAdminWA.Default_LienStatusText(TowAdminWA.Default_LienStatus, 3)

                Case "IN"

                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'").Length > 0 Then
                        ' IN mixes impound fields taken from the typed row at the position
                        ' captured at the start with BMV, notification and search fields from the
                        ' tbl_LIEN_IN row.
                        Dim code As Integer = TowAdminWA.IN_LienStatus(DS_Impound_Info1.qry_IMPOUND_INFO(IMPI_Current_Position).IMPOUND_END, DS_Impound_Info1.qry_IMPOUND_INFO(IMPI_Current_Position).AUCTION_DATE, DS_Impound_Info1.qry_IMPOUND_INFO(IMPI_Current_Position).AUCTION_ADVERTISED, DS_Impound_Info1.qry_IMPOUND_INFO(IMPI_Current_Position).JUNK, CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_BMV_OWNER_INFO_DATE")), CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_BMV_RESPONSE_DATE")), CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_OWNER_NOTIFY_DATE")), CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_AUCTION_NOTIFY_DATE")), CBool(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_NO_IN_RECORD")), CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_SEARCH_OTHER_DATE")), CBool(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_NO_OTHER_RECORD")))
                        IMPlblAVRReturn.Text = TowAdminWA.IN_LienStatusText(code, 2, DS_Impound_Info1.qry_IMPOUND_INFO(IMPI_Current_Position).IMPOUND_END, DS_Impound_Info1.qry_IMPOUND_INFO(IMPI_Current_Position).AUCTION_DATE, CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_BMV_OWNER_INFO_DATE")), CDate(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & IMPlblInvoiceNumberData.Text.Replace("'", "''") & "'")(0).Item("IN_OWNER_NOTIFY_DATE")))
                    Else
                        ' No IN lien row: code 0 with 1901 placeholder dates.
                        IMPlblAVRReturn.Text = TowAdminWA.IN_LienStatusText(0, 2, #1/1/1901#, #1/1/1901#, #1/1/1901#, #1/1/1901#)
                    End If


                Case "TX"

                    'not much check needed for lien status.
                    IMPlblAVRReturn.Text = TowAdminWA.Default_LienStatusText(TowAdminWA.Default_LienStatus, 3)

                Case "WA"

                    ' Both a blank date and the 1901 placeholder mean the AVR has not been
                    ' returned.
                    If IMPlblAVRReturnData.Text = "" Then
                        IMPlblAVRReturn.Text = "AVR has not been returned at this time"
                    ElseIf CDate(IMPlblAVRReturnData.Text) = #1/1/1901# Then
                        IMPlblAVRReturn.Text = "AVR has not been returned at this time"
                    Else
                        ISB.Remove(0, ISB.Length)
                        ISB.Insert(0, IMPlblAVRReturnData.Text)

                        ' The date is parsed, formatted as a long date and parsed back into a
                        ' Date, which drops any time part. The concatenation below then converts
                        ' it with the default Date-to-string conversion, which gives the short
                        ' date when there is no time part.
                        AVRReturnDate = CDate(FormatDateTime(CDate(ISB.ToString), DateFormat.LongDate))
                        ISB.Remove(0, ISB.Length)
                        ISB.Insert(0, "AVR was returned on " & AVRReturnDate)
                        IMPlblAVRReturn.Text = ISB.ToString
                    End If

                Case Else

                    ' Any other state name uses the default lien-status helper, the same as FL and
                    ' TX.
                    IMPlblAVRReturn.Text = TowAdminWA.Default_LienStatusText(TowAdminWA.Default_LienStatus, 3)

            End Select

            ' The third state switch builds the hold or abandonment notice. HoldNotification
            ' receives the end time, hold days, release and auction dates, the label's current
            ' ForeColor and the deposit flag.
            Select Case TowAdminWA.StateName

                Case "CA", "FL", "IN", "TX"

                    If IMPlblImpoundStartData.Text = "" Or IMPlblImpoundEndData.Text = "" Then
                        IMPlblDateAbandoned.Text = "No Start or End Time defined!"
                    Else

                        IMPlblDateAbandoned.Text = TowAdminWA.HoldNotification(CDate(IMPlblImpoundEndData.Text), CDbl(IMPlblHoldTimeData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblDateAbandoned.ForeColor, IMPchkDepositData.Checked) & vbTab

                    End If

                    ' For these states a pending status message does not replace the notice; it
                    ' only resets the colour to the form's ForeColor.
                    If IMPStatusMessage = "" Then

                    Else

                        IMPlblDateAbandoned.ForeColor = Me.ForeColor

                    End If


                ' WA calls the same HoldNotification as the group above but skips the
                ' status-message colour check.
                Case "WA"

                    If IMPlblImpoundStartData.Text = "" Or IMPlblImpoundEndData.Text = "" Then
                        IMPlblDateAbandoned.Text = "No Start or End Time defined!"
                    Else

                        IMPlblDateAbandoned.Text = TowAdminWA.HoldNotification(CDate(IMPlblImpoundEndData.Text), CDbl(IMPlblHoldTimeData.Text), CDate(IMPlblReleaseDateData.Text), CDate(IMPlblAuctionDateData.Text), IMPlblDateAbandoned.ForeColor, IMPchkDepositData.Checked) & vbTab

                    End If

                Case Else

                    ' Any other state shows the pending status message itself, in maroon when it
                    ' is not empty.
                    IMPlblDateAbandoned.Text = IMPStatusMessage

                    If IMPStatusMessage = "" Then
                        'do nothing
                    Else
                        IMPlblDateAbandoned.ForeColor = Color.Maroon
                    End If

            End Select

            ' An empty notice falls back to the inventory sentence built earlier.
            If IMPlblDateAbandoned.Text = "" Then
                IMPlblDateAbandoned.Text = IMPlblInventory.Text
            End If
            ' The shared status message is cleared after use so it is not shown again for the next
            ' record.
            TowAdminGlobal.IMPStatusMessage = ""

            ' Comments containing either alert phrase are shown in maroon; all others are reset to
            ' black, so colour from a previous record does not carry over.
            If IMPlblCommentsData.Text Like "*DO NOT RELEASE VEHICLE*" Or IMPlblCommentsData.Text Like "*DMV RECORD ALERT CONDITION*" Then
                IMPlblCommentsData.ForeColor = Color.Maroon
            Else
                IMPlblCommentsData.ForeColor = Color.Black
            End If

            ISB.Remove(0, ISB.Length)
            ' The builder is released; nothing after this point uses it.
            ISB = Nothing

        Else

            ' With no current record, captions and several data labels are blanked. Clearing the
            ' hold, date and salvage labels removes the placeholders left by the previous record.
            IMPlblInvoiceNumber.Text = ""
            IMPlblTimeWorked.Text = ""
            IMPlblAgencyName.Text = ""
            IMPlblAgentName.Text = ""
            IMPlblVehicleInfo.Text = ""
            IMPlblStorageTime.Text = ""
            IMPlblStorage.Text = ""
            IMPlblInventory.Text = ""
            IMPlblTaxCharged.Text = ""
            IMPlblNetCharge.Text = ""
            IMPlblTotalPayments.Text = ""
            IMPlblBaseCharge.Text = ""
            IMPlblStorageRate.Text = ""
            IMPlblMileage.Text = ""
            IMPlblDeposit.Text = ""
            IMPlblBilling.Text = ""
            IMPlblCollections.Text = ""
            IMPlblBalanceDue.Text = ""
            IMPtxtOwnerInfo.Text = ""
            IMPlblHoldTimeData.Text = ""
            IMPlblAVRReturnData.Text = ""
            IMPlblReleaseDateData.Text = ""
            IMPlblAuctionDateData.Text = ""
            IMPlblSalvageValueData.Text = ""
            IMPlblAVRReturn.Text = ""

            IMPlblDateAbandoned.Text = ""
            TowAdminGlobal.IMPStatusMessage = ""

        End If

        ' Written on both the data and no-data paths, closing the log entry started at the top.
        AppendSB("End ISB")

    End Sub

End Class
