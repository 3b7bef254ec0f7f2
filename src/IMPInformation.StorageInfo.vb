' Part of the IMPInformation form that sets up the storage tab and fills blank fields on the other
' tabs. SetStorageInfo reads dates kept as text in labels and copies the real ones into the date
' pickers. From the remove-storage check, the auction date and the release date it picks the
' auction or release radio, then enables or disables each section's controls to match.
' SetLienSaleInfo shows the first lien sale row's date and amount. NoNulls replaces empty text
' with "." or "0", and that "." is the placeholder SetStorageInfo treats as no release alias.
' SetStorageInfo and NoNulls both change the shared NoEvents flag and restore the caller's value
' at their end.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works from the label texts, so the labels must already hold the record's values. Each date
    ''' label is empty (skipped), the sentinel date built in the code (treated as no date), or a
    ''' real date. Text that CDate cannot parse throws, and NoEvents is then not restored.
    ''' </summary>
    Private Sub SetStorageInfo()

        ' Keeps the caller's NoEvents so it can be put back at the end. The flag reads False
        ' during the radio and picker changes below.
        Dim current_no_events As Boolean = NoEvents
        NoEvents = False

        ' Set only when a past auction date is found on a vehicle marked for removal from storage.
        ' The release-date step checks it so it cannot override the auction choice.
        Dim auctionfixed As Boolean = False

        If STOchkRemoveStorage.Checked = True Then
            STOlblApplyOwnerInfo.Enabled = True
            STObtnUseLO.Enabled = True
            STObtnUseRO.Enabled = True
            STObtnUseSO.Enabled = True

            ' "." is the placeholder NoNulls writes into empty fields, so it means no alias is
            ' recorded and the checkbox keeps its existing caption.
            If STOlblDataReleaseAlias.Text <> "." Then
                STOchkRemoveStorage.Text = "Vehicle was released by " & STOlblDataReleaseAlias.Text
            End If
        End If

        If STOlblAuctionDate.Text = "" Then
            'do nothing
        ElseIf CDate(STOlblAuctionDate.Text) = New Date(1901, 1, 1) Then
            ' For the sentinel date the picker keeps its own day but takes PrimaryAuctionTime as
            ' its time. The day is formatted as a short date, the time string is appended, and the
            ' result is parsed back. If PrimaryAuctionTime is not a time CDate accepts, this
            ' throws.
            STOdtpAuctionDate.Value = CDate(FormatDateTime(FormatDateTime(STOdtpAuctionDate.Value, DateFormat.ShortDate) & " " & PrimaryAuctionTime, DateFormat.GeneralDate))
        Else
            STOdtpAuctionDate.Value = CDate(STOlblAuctionDate.Text)
            ' Compares against Now including the time of day, so an auction earlier today already
            ' counts as past.
            If CDate(STOlblAuctionDate.Text) < Now Then
                'vehicle is past auction date        
                If STOchkRemoveStorage.Checked = True Then
                    auctionfixed = True
                    STOradAuction.Checked = True
                    STOradRelease.Checked = False
                End If
            End If
        End If

        ' The advertisement date is copied only when it is real. Empty and sentinel values leave
        ' the picker as it was and never change the radios.
        If STOlblAuctionAdDate.Text = "" Then
            'do nothing
        ElseIf CDate(STOlblAuctionAdDate.Text) = New Date(1901, 1, 1) Then
            'do nothing
        Else
            STOdtpAuctionAd.Value = CDate(STOlblAuctionAdDate.Text)
        End If

        If STOlblReleaseDate.Text = "" Then
            'do nothing
        ElseIf CDate(STOlblReleaseDate.Text) = New Date(1901, 1, 1) Then
            'do nothing
        Else
            STOdtpReleaseDate.Value = CDate(STOlblReleaseDate.Text)
            'if this tow has been released by a company or officer and we don't have an auction date, 
            'then set the release button as clicked to help encourage to enter release info
            If STOchkRemoveStorage.Checked = True And Not auctionfixed Then
                STOradRelease.Checked = True
                STOradAuction.Checked = False
            End If
        End If

        ' When auction is selected its whole section is enabled, and when neither radio is
        ' selected it is disabled. If only release is selected, the auction controls keep whatever
        ' state they already had.
        If STOradAuction.Checked = True Then

            STObtnGetAuctionData.Enabled = True
            STOtxtAuctionName.Enabled = True
            STOtxtAuctionPhone.Enabled = True
            STOtxtAuctionAddress.Enabled = True
            STOtxtAuctionCity.Enabled = True
            STOtxtAuctionState.Enabled = True
            STOtxtAuctionZip.Enabled = True
            STOtxtAuctionDL.Enabled = True
            STObtnAuctionPayment.Enabled = True
            STOchkAuctionWriteOff.Enabled = True
            STOlblAuctionWriteOff.Enabled = True
            STOtxtAuctionWriteOff.Enabled = True
            STOcboAuctionWriteOff.Enabled = True
            STOcboAuctionPrint.Enabled = True
            STOtxtAuctionQTY.Enabled = True
            STObtnAuctionPrint.Enabled = True
            STOcboCustomerName.Enabled = True
            STOdtpSaleDate.Enabled = True
        Else
            If STOradRelease.Checked = False Then
                STOtxtAuctionName.Enabled = False
                STOtxtAuctionPhone.Enabled = False
                STOtxtAuctionAddress.Enabled = False
                STOtxtAuctionCity.Enabled = False
                STOtxtAuctionState.Enabled = False
                STOtxtAuctionZip.Enabled = False
                STOtxtAuctionDL.Enabled = False
                STObtnAuctionPayment.Enabled = False
                STOchkAuctionWriteOff.Enabled = False
                STOlblAuctionWriteOff.Enabled = False
                STOtxtAuctionWriteOff.Enabled = False
                STOcboAuctionWriteOff.Enabled = False
                STOcboAuctionPrint.Enabled = False
                STOtxtAuctionQTY.Enabled = False
                STObtnAuctionPrint.Enabled = False
                STOcboCustomerName.Enabled = False
                STOdtpSaleDate.Enabled = False 'used to help display what info should go where on reports
            End If
        End If

        ' Release controls are enabled when release is selected and disabled otherwise, whatever
        ' the auction radio shows.
        If STOradRelease.Checked = True Then
            STOtxtReleaseName.Enabled = True
            STOtxtReleasePhone.Enabled = True
            STOtxtReleaseAddress.Enabled = True
            STOtxtReleaseCity.Enabled = True
            STOtxtReleaseState.Enabled = True
            STOtxtReleaseZip.Enabled = True
            STOtxtReleaseDL.Enabled = True
            STObtnReleasePayment.Enabled = True
            STOchkReleaseWriteOff.Enabled = True
            STOlblReleaseWriteOff.Enabled = True
            STOtxtReleaseWriteOff.Enabled = True
            STOcboReleaseWriteOff.Enabled = True
            STOcboReleasePrint.Enabled = True
            STOtxtReleaseQTY.Enabled = True
            STObtnReleasePrint.Enabled = True
        Else
            If STOradRelease.Checked = False Then
                STOtxtReleaseName.Enabled = False
                STOtxtReleasePhone.Enabled = False
                STOtxtReleaseAddress.Enabled = False
                STOtxtReleaseCity.Enabled = False
                STOtxtReleaseState.Enabled = False
                STOtxtReleaseZip.Enabled = False
                STOtxtReleaseDL.Enabled = False
                STObtnReleasePayment.Enabled = False
                STOchkReleaseWriteOff.Enabled = False
                STOlblReleaseWriteOff.Enabled = False
                STOtxtReleaseWriteOff.Enabled = False
                STOcboReleaseWriteOff.Enabled = False
                STOcboReleasePrint.Enabled = False
                STOtxtReleaseQTY.Enabled = False
                STObtnReleasePrint.Enabled = False
            End If
        End If

        ' Restores the flag value the caller had on entry.
        NoEvents = current_no_events

    End Sub

    ''' <summary>
    ''' Shows lien sale data from the first row only; any further rows are ignored.
    ''' </summary>
    Private Sub SetLienSaleInfo()

        ' Counts rows through the form's BindingContext for the tbl_LIEN_SALE member of the
        ' dataset, not through the table itself.
        If Me.BindingContext.Item(DS_tbl_LIEN_SALE1, "tbl_LIEN_SALE").Count > 0 Then
            STOdtpSaleDate.Value = DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(0).LIEN_SALE_DATE
            ' FormatCurrency follows the current culture; under en-US an amount of 1250 shows as
            ' "$1,250.00".
            STOlblSaleAmount.Text = FormatCurrency(DS_tbl_LIEN_SALE1.tbl_LIEN_SALE.Item(0).LIEN_SALE_AMOUNT)
        Else
            ' With no row, the amount shows zero in currency format and the sale date picker keeps
            ' its current value.
            STOlblSaleAmount.Text = FormatCurrency(0)
        End If
    End Sub

    ''' <summary>
    ''' Fills each listed empty field with a placeholder: "." for text values and "0" for amounts,
    ''' rates, distances and odometer readings. Only exactly empty text is replaced, so a field
    ''' holding spaces is left as it is. Filled fields are untouched, so a second call changes
    ''' nothing more.
    ''' </summary>
    Private Sub NoNulls()

        ' NoEvents is True while the fields are filled, and the caller's value is restored at the
        ' end.
        Dim current_no_events As Boolean = NoEvents
        NoEvents = True

        'Vehicle Data
        If VEHtxtVIN.Text = "" Then VEHtxtVIN.Text = "."
        If VEHtxtMake.Text = "" Then VEHtxtMake.Text = "."
        If VEHtxtModel.Text = "" Then VEHtxtModel.Text = "."
        If VEHtxtYear.Text = "" Then VEHtxtYear.Text = "."
        If VEHtxtBody.Text = "" Then VEHtxtBody.Text = "."
        If VEHtxtColor.Text = "" Then VEHtxtColor.Text = "."
        If VEHtxtLicensePlateNumber.Text = "" Then VEHtxtLicensePlateNumber.Text = "."
        If VEHtxtLicensePlateState.Text = "" Then VEHtxtLicensePlateState.Text = "."
        If VEHtxtLicensePlateType.Text = "" Then VEHtxtLicensePlateType.Text = "."
        If VEHtxtLicensePlateYear.Text = "" Then VEHtxtLicensePlateYear.Text = "."
        If VEHtxtDriverNumber.Text = "" Then VEHtxtDriverNumber.Text = "."
        If VEHtxtDriverState.Text = "" Then VEHtxtDriverState.Text = "."
        ' The integer 0 is converted to the text "0" when assigned.
        If VEHtxtValue.Text = "" Then VEHtxtValue.Text = 0
        If VEHtxtEngineNumber.Text = "" Then VEHtxtEngineNumber.Text = "."

        'Owner Data
        If OWNtxtROName.Text = "" Then OWNtxtROName.Text = "."
        If OWNtxtROAddress.Text = "" Then OWNtxtROAddress.Text = "."
        If OWNtxtROCity.Text = "" Then OWNtxtROCity.Text = "."
        If OWNtxtROState.Text = "" Then OWNtxtROState.Text = "."
        If OWNtxtROZip.Text = "" Then OWNtxtROZip.Text = "."
        If OWNtxtROPhone.Text = "" Then OWNtxtROPhone.Text = "."
        If OWNtxtLOName.Text = "" Then OWNtxtLOName.Text = "."
        If OWNtxtLOAddress.Text = "" Then OWNtxtLOAddress.Text = "."
        If OWNtxtLOCity.Text = "" Then OWNtxtLOCity.Text = "."
        If OWNtxtLOState.Text = "" Then OWNtxtLOState.Text = "."
        If OWNtxtLOZip.Text = "" Then OWNtxtLOZip.Text = "."
        If OWNtxtLOPhone.Text = "" Then OWNtxtLOPhone.Text = "."
        If OWNtxtSROName.Text = "" Then OWNtxtSROName.Text = "."
        If OWNtxtSROAddress.Text = "" Then OWNtxtSROAddress.Text = "."
        If OWNtxtSROCity.Text = "" Then OWNtxtSROCity.Text = "."
        If OWNtxtSROState.Text = "" Then OWNtxtSROState.Text = "."
        If OWNtxtSROZip.Text = "" Then OWNtxtSROZip.Text = "."
        If OWNtxtSROPhone.Text = "" Then OWNtxtSROPhone.Text = "."

        'Tow Info
        If TOWlblAgencyName.Text = "" Then TOWlblAgencyName.Text = "."
        If TOWtxtAgentName.Text = "" Then TOWtxtAgentName.Text = "."
        If TOWlblCourtName.Text = "" Then TOWlblCourtName.Text = "."
        If TOWlblDriverName.Text = "" Then TOWlblDriverName.Text = "."
        If TOWlblPrivateTow.Text = "" Then TOWlblPrivateTow.Text = "."
        If TOWlblTruckNumber.Text = "" Then TOWlblTruckNumber.Text = "."
        If TOWtxtBadgeNumber.Text = "" Then TOWtxtBadgeNumber.Text = "."
        If TOWtxtDailyRate.Text = "" Then TOWtxtDailyRate.Text = "0" 'because most probably don't have a locked rate
        If TOWtxtDispatchCallNumber.Text = "" Then TOWtxtDispatchCallNumber.Text = "."
        If TOWtxtHourlyRate.Text = "" Then TOWtxtHourlyRate.Text = "0" 'because most probably don't have a locked rate
        If TOWtxtImpoundLocation.Text = "" Then TOWtxtImpoundLocation.Text = "."
        If TOWtxtImpoundLocCity.Text = "" Then TOWtxtImpoundLocCity.Text = "."
        If TOWtxtImpoundLocState.Text = "" Then TOWtxtImpoundLocState.Text = "."
        If TOWtxtImpoundLocStreet.Text = "" Then TOWtxtImpoundLocStreet.Text = "."
        If TOWtxtImpoundLocZip.Text = "" Then TOWtxtImpoundLocZip.Text = "."
        If TOWtxtIncidentNumber.Text = "" Then TOWtxtIncidentNumber.Text = "."
        If TOWtxtInfractionNumber.Text = "" Then TOWtxtInfractionNumber.Text = "."
        If TOWtxtOfficerName.Text = "" Then TOWtxtOfficerName.Text = "."
        If TOWtxtRFI.Text = "" Then TOWtxtRFI.Text = "."
        If TOWtxtTaxRate.Text = "" Then TOWtxtTaxRate.Text = "0" 'because most probably would have a locked rate
        If TOWtxtOdometerDrop.Text = "" Then TOWtxtOdometerDrop.Text = "0"
        If TOWtxtOdometerPickup.Text = "" Then TOWtxtOdometerPickup.Text = "0"

        'Storage
        If STOtxtAuctionAddress.Text = "" Then STOtxtAuctionAddress.Text = "."
        If STOtxtAuctionCity.Text = "" Then STOtxtAuctionCity.Text = "."
        If STOtxtAuctionDL.Text = "" Then STOtxtAuctionDL.Text = "."
        If STOtxtAuctionName.Text = "" Then STOtxtAuctionName.Text = "."
        If STOtxtAuctionPhone.Text = "" Then STOtxtAuctionPhone.Text = "."
        If STOtxtAuctionState.Text = "" Then STOtxtAuctionState.Text = "."
        If STOtxtAuctionZip.Text = "" Then STOtxtAuctionZip.Text = "."
        If STOtxtHoldTime.Text = "" Then STOtxtHoldTime.Text = "."
        If STOtxtReleaseAddress.Text = "" Then STOtxtReleaseAddress.Text = "."
        If STOtxtReleaseCity.Text = "" Then STOtxtReleaseCity.Text = "."
        If STOtxtReleaseDL.Text = "" Then STOtxtReleaseDL.Text = "."
        If STOtxtReleaseName.Text = "" Then STOtxtReleaseName.Text = "."
        If STOtxtReleasePhone.Text = "" Then STOtxtReleasePhone.Text = "."
        If STOtxtReleaseState.Text = "" Then STOtxtReleaseState.Text = "."
        If STOtxtReleaseZip.Text = "" Then STOtxtReleaseZip.Text = "."
        ' Remove-storage defaults to "0", unlike the "." used for the other fields in this group.
        If STOtxtRemoveStorage.Text = "" Then STOtxtRemoveStorage.Text = "0"
        If STOtxtStorageLot.Text = "" Then STOtxtStorageLot.Text = "."

        'Billing
        If BILtxtBillingName.Text = "" Then BILtxtBillingName.Text = "."
        ' Billing amounts, rates and distances get "0" so they read as numbers, while the name and
        ' PO number get ".".
        If BILtxtCollections.Text = "" Then BILtxtCollections.Text = "0"
        If BILtxtDailyRate.Text = "" Then BILtxtDailyRate.Text = "0"
        If BILtxtDropDist.Text = "" Then BILtxtDropDist.Text = "0"
        If BILtxtDropRate.Text = "" Then BILtxtDropRate.Text = "0"
        If BILtxtHourlyRate.Text = "" Then BILtxtHourlyRate.Text = "0"
        If BILtxtPickupDist.Text = "" Then BILtxtPickupDist.Text = "0"
        If BILtxtPickupRate.Text = "" Then BILtxtPickupRate.Text = "0"
        If BILtxtPONumber.Text = "" Then BILtxtPONumber.Text = "."

        'Misc
        If IMPlblCompanyName.Text = "" Then IMPlblCompanyName.Text = "."
        If MSCtxtComments.Text = "" Then MSCtxtComments.Text = "."
        If MSCtxtDataCertified.Text = "" Then MSCtxtDataCertified.Text = "."

        NoEvents = current_no_events

    End Sub

End Class
