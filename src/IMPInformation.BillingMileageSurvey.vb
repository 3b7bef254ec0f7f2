' Event handlers for the storage, billing and mileage survey tabs of the impound form. They copy
' values from data labels into editable textboxes, keep two write-off checkboxes in step, switch
' the collections state, and let users edit or clear a set of time pickers. Most handlers return
' at once while SubFormLoading or NoEvents is set, and handlers that change other controls raise
' NoEvents around that change so the linked handlers do not run again. The date 1/1/1901 stands
' for "no value" throughout. Write-off and reset actions add security log entries keyed by the
' invoice number of the first tbl_IMPOUNDS row, so that table must hold a row or the indexer
' throws.
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine

Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region "SuperTow Ops"
    ''' <summary>
    ''' Reads the STOlblData labels, not the combo itself, so the auction fields get whatever those
    ''' labels show when the selection is committed. Any manual edits in the six auction textboxes
    ''' are overwritten.
    ''' </summary>
    Private Sub STOcboCustomerName_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles STOcboCustomerName.SelectionChangeCommitted
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        STOtxtAuctionName.Text = STOlblDataCustName.Text
        STOtxtAuctionAddress.Text = STOlblDataCustAddress.Text
        STOtxtAuctionCity.Text = STOlblDataCustCity.Text
        STOtxtAuctionState.Text = STOlblDataCustState.Text
        STOtxtAuctionZip.Text = STOlblDataCustZip.Text
        STOtxtAuctionPhone.Text = STOlblDataCustPhone.Text
    End Sub
    ''' <summary>
    ''' Does the same copy as the customer combo handler, but fires on any change to the address
    ''' label after loading. Only the address label triggers it, so a change that leaves the address
    ''' text unchanged does not refresh the other five fields.
    ''' </summary>
    Private Sub STOlblDataCustAddress_TextChanged(sender As Object, e As System.EventArgs) Handles STOlblDataCustAddress.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        STOtxtAuctionName.Text = STOlblDataCustName.Text
        STOtxtAuctionAddress.Text = STOlblDataCustAddress.Text
        STOtxtAuctionCity.Text = STOlblDataCustCity.Text
        STOtxtAuctionState.Text = STOlblDataCustState.Text
        STOtxtAuctionZip.Text = STOlblDataCustZip.Text
        STOtxtAuctionPhone.Text = STOlblDataCustPhone.Text
    End Sub
    ''' <summary>
    ''' Does nothing unless the storage tab is shown (lclShowStorage). Save_tbl_SECLOG and
    ''' SaveDataset run before the new log entry is added, so earlier pending changes are stored
    ''' first.
    ''' </summary>
    Private Sub STOchkAuctionWriteOff_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles STOchkAuctionWriteOff.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If lclShowStorage = False Then Exit Sub

        Save_tbl_SECLOG()
        SaveDataset()
        If STOchkAuctionWriteOff.Checked = True Then
            ' The fourth and fifth arguments carry the new and old values, so checking logs TRUE
            ' over FALSE.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LIEN_SALE_WRITEOFF", "TRUE", "FALSE", "tbl_LIEN_SALE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
            ' NoEvents makes the mirrored checkbox's handler exit at its guard, so one click saves
            ' and logs only once and the two handlers do not bounce back and forth.
            NoEvents = True
            STOchkReleaseWriteOff.Checked = True
            NoEvents = False
        Else
            NoEvents = True
            STOchkReleaseWriteOff.Checked = False
            NoEvents = False
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LIEN_SALE_WRITEOFF", "FALSE", "TRUE", "tbl_LIEN_SALE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
            ' ResetDiscount runs only when the write-off is cleared, after the partner box is
            ' unchecked and the FALSE-over-TRUE entry is logged.
            ResetDiscount()
        End If

    End Sub
    ''' <summary>
    ''' Mirror of the auction write-off handler. Either checkbox writes the same LIEN_SALE_WRITEOFF
    ''' field, so the two boxes always end up in the same state.
    ''' </summary>
    Private Sub STOchkReleaseWriteOff_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles STOchkReleaseWriteOff.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If lclShowStorage = False Then Exit Sub

        Save_tbl_SECLOG()
        SaveDataset()
        If STOchkReleaseWriteOff.Checked = True Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LIEN_SALE_WRITEOFF", "TRUE", "FALSE", "tbl_LIEN_SALE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
            NoEvents = True
            STOchkAuctionWriteOff.Checked = True
            NoEvents = False
        Else
            NoEvents = True
            STOchkAuctionWriteOff.Checked = False
            NoEvents = False
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LIEN_SALE_WRITEOFF", "FALSE", "TRUE", "tbl_LIEN_SALE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
            ResetDiscount()
        End If

    End Sub

    ''' <summary>
    ''' Copies the write-off label into the textbox when the combo changes, which overwrites any
    ''' typed value.
    ''' </summary>
    Private Sub STOcboAuctionWriteOff_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles STOcboAuctionWriteOff.SelectedIndexChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        STOtxtAuctionWriteOff.Text = STOlblDataAuctionWriteOff.Text
    End Sub
    ''' <summary>
    ''' Keeps the auction write-off textbox in step when the label changes after load, such as on a
    ''' data refresh.
    ''' </summary>
    Private Sub STOlblDataAuctionWriteOff_TextChanged(sender As Object, e As System.EventArgs) Handles STOlblDataAuctionWriteOff.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        STOtxtAuctionWriteOff.Text = STOlblDataAuctionWriteOff.Text
    End Sub
    ''' <summary>
    ''' Keeps the release write-off textbox in step with its data label after load.
    ''' </summary>
    Private Sub STOlblDataReleaseWriteOff_TextChanged(sender As Object, e As System.EventArgs) Handles STOlblDataReleaseWriteOff.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        STOtxtReleaseWriteOff.Text = STOlblDataReleaseWriteOff.Text
    End Sub
    ''' <summary>
    ''' Copies the release write-off label into its textbox on a combo change, as the auction combo
    ''' does.
    ''' </summary>
    Private Sub STOcboReleaseWriteOff_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles STOcboReleaseWriteOff.SelectedIndexChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        STOtxtReleaseWriteOff.Text = STOlblDataReleaseWriteOff.Text
    End Sub
#End Region

#Region "Billing Information"
    Private Sub BILcboBillingName_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles BILcboBillingName.SelectionChangeCommitted
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' The name is copied even when the label is empty, unlike the rates below, which are
        ' copied only when positive.
        BILtxtBillingName.Text = BILlblBillingNameData.Text
        ' The label text is converted to Double for this comparison. Empty text is skipped, and
        ' non-numeric text raises InvalidCastException. A zero or negative rate leaves the textbox
        ' as it is, so an existing rate is not wiped.
        If BILlblData_HourlyRate.Text <> "" AndAlso BILlblData_HourlyRate.Text > 0.0# Then
            ' FormatCurrency uses the current culture, so a label of "12.5" becomes "$12.50" under
            ' a US culture.
            BILtxtHourlyRate.Text = FormatCurrency(CDbl(BILlblData_HourlyRate.Text))
        End If
        If BILlblData_DailyRate.Text <> "" AndAlso BILlblData_DailyRate.Text > 0.0# Then
            BILtxtDailyRate.Text = FormatCurrency(CDbl(BILlblData_DailyRate.Text))
        End If
        If BILlblData_DropRate.Text <> "" AndAlso BILlblData_DropRate.Text > 0.0# Then
            BILtxtDropRate.Text = FormatCurrency(CDbl(BILlblData_DropRate.Text))
        End If
        If BILlblData_PickupRate.Text <> "" AndAlso BILlblData_PickupRate.Text > 0.0# Then
            BILtxtPickupRate.Text = FormatCurrency(CDbl(BILlblData_PickupRate.Text))
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the billing name label after load. Unlike the combo handler, it does not touch the
    ''' rate textboxes.
    ''' </summary>
    Private Sub BILlblBillingNameData_TextChanged(sender As Object, e As System.EventArgs) Handles BILlblBillingNameData.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        BILtxtBillingName.Text = BILlblBillingNameData.Text
    End Sub

    ''' <summary>
    ''' Runs only when the billing tab is shown. When checked, it saves and then sets the date
    ''' caption and button text. When unchecked, it clears the stored collection date and amount
    ''' before saving.
    ''' </summary>
    Private Sub BILchkCollections_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BILchkCollections.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If lclShowBilling = False Then Exit Sub
        If BILchkCollections.Checked = True Then
            ' Setting Checked under NoEvents does not re-enter this handler, and the value already
            ' matches, so only Save_tbl_RC_DATA has an effect here.
            NoEvents = True
            BILchkCollections.Checked = True
            NoEvents = False
            Save_tbl_RC_DATA()
            NoEvents = True
            BILchkCollections.Checked = True
            NoEvents = False
            Save_tbl_RC_DATA()

            ' The 1/2/1901 cut-off treats the 1/1/1901 marker as "no date". For example, a stored
            ' 1/1/1901 leads to the else branch, which clears the caption and sets the button text
            ' to "Save Collections Date". CDate throws if the label is empty or not a date.
            If CDate(BILlblDataCollectionsDate.Text).Date > CDate("1/2/1901").Date Then
                BILlblCollectionsDate.Text = "Date Invoice Sent to Collections: " & FormatDateTime(CDate(BILlblDataCollectionsDate.Text), DateFormat.ShortDate)
                BILbtnCollectionsDate.Text = "Edit Collections Date"
            Else
                BILlblCollectionsDate.Text = ""
                BILbtnCollectionsDate.Text = "Save Collections Date"
            End If

            ' The date and amount buttons are enabled only while collections is checked. The else
            ' branch disables them again.
            BILbtnCollectionsDate.Enabled = True
            BILbtnCollectionsAmount.Enabled = True
            BILchkCollections.Text = "Clear Collections"

        Else

            ' Writes the marker date and clears the amount on the first RC_DATA row before saving,
            ' so the row must exist. After this, the date test above falls to its "no date"
            ' branch.
            DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_COLLECTION_DATE = #1/1/1901#
            DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_COLLECTION_AMOUNT = Nothing
            NoEvents = True
            BILchkCollections.Checked = False
            NoEvents = False
            Save_tbl_RC_DATA()
            NoEvents = True
            BILchkCollections.Checked = False
            NoEvents = False
            Save_tbl_RC_DATA()
            BILlblCollectionsDate.Text = ""
            BILbtnCollectionsDate.Text = "Save Collections Date"
            BILbtnCollectionsDate.Enabled = False
            BILbtnCollectionsAmount.Enabled = False
            BILchkCollections.Text = "Send to Collections"
        End If

    End Sub

    ''' <summary>
    ''' Same rule as in the billing combo handler: empty, zero or negative rates leave the textbox
    ''' alone. This one fires whenever bound data changes the label after load.
    ''' </summary>
    Private Sub BILlblData_HourlyRate_TextChanged(sender As Object, e As System.EventArgs) Handles BILlblData_HourlyRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If BILlblData_HourlyRate.Text <> "" AndAlso BILlblData_HourlyRate.Text > 0.0# Then
            BILtxtHourlyRate.Text = FormatCurrency(CDbl(BILlblData_HourlyRate.Text))
        End If
    End Sub
    ''' <summary>
    ''' Daily rate follows the same positive-only copy rule as the hourly rate.
    ''' </summary>
    Private Sub BILlblData_DailyRate_TextChanged(sender As Object, e As System.EventArgs) Handles BILlblData_DailyRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If BILlblData_DailyRate.Text <> "" AndAlso BILlblData_DailyRate.Text > 0.0# Then
            BILtxtDailyRate.Text = FormatCurrency(CDbl(BILlblData_DailyRate.Text))
        End If
    End Sub
    ''' <summary>
    ''' Drop rate follows the same positive-only copy rule.
    ''' </summary>
    Private Sub BILlblData_DropRate_TextChanged(sender As Object, e As System.EventArgs) Handles BILlblData_DropRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If BILlblData_DropRate.Text <> "" AndAlso BILlblData_DropRate.Text > 0.0# Then
            BILtxtDropRate.Text = FormatCurrency(CDbl(BILlblData_DropRate.Text))
        End If
    End Sub
    ''' <summary>
    ''' Pickup rate follows the same positive-only copy rule.
    ''' </summary>
    Private Sub BILlblData_PickupRate_TextChanged(sender As Object, e As System.EventArgs) Handles BILlblData_PickupRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If BILlblData_PickupRate.Text <> "" AndAlso BILlblData_PickupRate.Text > 0.0# Then
            BILtxtPickupRate.Text = FormatCurrency(CDbl(BILlblData_PickupRate.Text))
        End If
    End Sub

#End Region


#Region "Mileage Survey"

    ''' <summary>
    ''' Has no guard, so the count also updates during loading. Length counts every character,
    ''' including line breaks.
    ''' </summary>
    Private Sub MSCtxtComments_TextChanged(sender As Object, e As System.EventArgs) Handles MSCtxtComments.TextChanged
        MSClblCount.Text = MSCtxtComments.Text.Length.ToString
    End Sub
    ''' <summary>
    ''' When checked, it hides the read-only time labels and enables the pickers and the reset
    ''' button. When unchecked, it does the reverse and rebuilds each label from its picker, showing
    ''' "None" for the marker date. The marker is found with Like on the displayed text, so this
    ''' depends on the picker format showing "01/01/1901".
    ''' </summary>
    Private Sub MSCchkModifyTimes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles MSCchkModifyTimes.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If MSCchkModifyTimes.Checked = True Then
            MSClblTimeCallTaken.Visible = False
            MSClblEstPickupTime.Visible = False
            MSClblTimeDropAct.Visible = False
            MSClblTimePickupAct.Visible = False
            MSClblDepartureTime.Visible = False
            MSCdtpActDropTime.Enabled = True
            MSCdtpActPickUpTime.Enabled = True
            MSCdtpCallTime.Enabled = True
            MSCdtpEstPickupTime.Enabled = True
            MSCdtpDepartureTime.Enabled = True
            MSCbtnReset.Enabled = True

            If MSCdtpActDropTime.Text Like "*01/01/1901*" Then
                ' A picker still on the marker gets one minute before Now. Setting Value changes
                ' Text, which runs the matching TextChanged handler below, including its date
                ' rule.
                MSCdtpActDropTime.Value = DateAdd(DateInterval.Minute, -1, Now)
            End If
            If MSCdtpActPickUpTime.Text Like "*01/01/1901*" Then
                MSCdtpActPickUpTime.Value = DateAdd(DateInterval.Minute, -1, Now)
            End If
            If MSCdtpCallTime.Text Like "*01/01/1901*" Then
                MSCdtpCallTime.Value = DateAdd(DateInterval.Minute, -1, Now)
            End If
            If MSCdtpEstPickupTime.Text Like "*01/01/1901*" Then
                MSCdtpEstPickupTime.Value = DateAdd(DateInterval.Minute, -1, Now)
            End If
            If MSCdtpDepartureTime.Text Like "*01/01/1901*" Then
                MSCdtpDepartureTime.Value = DateAdd(DateInterval.Minute, -1, Now)
            End If

        Else
            MSClblTimeCallTaken.Visible = True
            MSClblEstPickupTime.Visible = True
            MSClblTimeDropAct.Visible = True
            MSClblTimePickupAct.Visible = True
            MSClblDepartureTime.Visible = True
            MSCdtpActDropTime.Enabled = False
            MSCdtpActPickUpTime.Enabled = False
            MSCdtpCallTime.Enabled = False
            MSCdtpEstPickupTime.Enabled = False
            MSCdtpDepartureTime.Enabled = False
            MSCbtnReset.Enabled = False

            ' Reading Text rather than Value means each label shows exactly the picker's displayed
            ' format.
            If MSCdtpCallTime.Text Like "*01/01/1901*" Then
                MSClblTimeCallTaken.Text = "None"
            Else
                MSClblTimeCallTaken.Text = MSCdtpCallTime.Text
            End If
            If MSCdtpActDropTime.Text Like "*01/01/1901*" Then
                MSClblTimeDropAct.Text = "None"
            Else
                MSClblTimeDropAct.Text = MSCdtpActDropTime.Text
            End If
            If MSCdtpActPickUpTime.Text Like "*01/01/1901*" Then
                MSClblTimePickupAct.Text = "None"
            Else
                MSClblTimePickupAct.Text = MSCdtpActPickUpTime.Text
            End If
            If MSCdtpEstPickupTime.Text Like "*01/01/1901*" Then
                MSClblEstPickupTime.Text = "None"
            Else
                MSClblEstPickupTime.Text = MSCdtpEstPickupTime.Text
            End If

            If MSCdtpDepartureTime.Text Like "*01/01/1901*" Then
                MSClblDepartureTime.Text = "None"
            Else
                MSClblDepartureTime.Text = MSCdtpDepartureTime.Text
            End If
        End If

    End Sub
    ''' <summary>
    ''' For one fixed company name only, users with Security_Level below 6 are told the date must be
    ''' today, and the picker is reset to Now. The marker text "01/01/1901 00:00" is exempt; this
    ''' exact string match differs from the Like test used elsewhere. The label is updated on every
    ''' change, even during loading or when NoEvents is set.
    ''' </summary>
    Private Sub MSCdtpActDropTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles MSCdtpActDropTime.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                    If Not MSCdtpActDropTime.Text = "01/01/1901 00:00" Then
                        ' NoEvents keeps the assignment to Now below from running this check
                        ' again. ProcessingPause is set only while the message box is open.
                        NoEvents = True
                        ' FormatDateTime returns a short-date string, and converting it back to
                        ' Date drops the time. For example, yesterday 14:30 and today 09:00 give
                        ' different dates and trigger the reset, while two times on the same day
                        ' pass. CDate throws on text that is not a date.
                        Dim lclFrom_Date As Date = FormatDateTime(CDate(MSCdtpActDropTime.Text), DateFormat.ShortDate)
                        Dim lclEnd_Date As Date = FormatDateTime(Now, DateFormat.ShortDate)

                        If Not lclFrom_Date = lclEnd_Date Then
                            If Security_Level < 6 Then
                                ProcessingPause = True
                                MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                                ProcessingPause = False

                                ' Now is turned into text in the current culture's format, which
                                ' raises TextChanged again. That call only updates the label,
                                ' because NoEvents is set.
                                MSCdtpActDropTime.Text = Now
                            End If
                        End If
                        NoEvents = False
                    End If
                End If
            End If
        End If
        MSClblTimeDropAct.Text = MSCdtpActDropTime.Text
    End Sub
    ''' <summary>
    ''' Same today-only rule and label mirror as the actual drop time handler, applied to the actual
    ''' pickup time.
    ''' </summary>
    Private Sub MSCdtpActPickUpTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles MSCdtpActPickUpTime.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                    If Not MSCdtpActPickUpTime.Text = "01/01/1901 00:00" Then
                        NoEvents = True
                        Dim lclFrom_Date As Date = FormatDateTime(CDate(MSCdtpActPickUpTime.Text), DateFormat.ShortDate)
                        Dim lclEnd_Date As Date = FormatDateTime(Now, DateFormat.ShortDate)
                        If Not lclFrom_Date = lclEnd_Date Then
                            If Security_Level < 6 Then
                                ProcessingPause = True
                                MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                                ProcessingPause = False
                                MSCdtpActPickUpTime.Text = Now
                            End If
                        End If
                        NoEvents = False
                    End If
                End If
            End If
        End If

        MSClblTimePickupAct.Text = MSCdtpActPickUpTime.Text
    End Sub
    ''' <summary>
    ''' Same today-only rule and label mirror, applied to the call time.
    ''' </summary>
    Private Sub MSCdtpCallTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles MSCdtpCallTime.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                    If Not MSCdtpCallTime.Text = "01/01/1901 00:00" Then
                        NoEvents = True
                        Dim lclFrom_Date As Date = FormatDateTime(CDate(MSCdtpCallTime.Text), DateFormat.ShortDate)
                        Dim lclEnd_Date As Date = FormatDateTime(Now, DateFormat.ShortDate)
                        If Not lclFrom_Date = lclEnd_Date Then
                            If Security_Level < 6 Then
                                ProcessingPause = True
                                MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                                ProcessingPause = False
                                MSCdtpCallTime.Text = Now
                            End If
                        End If
                        NoEvents = False
                    End If
                End If
            End If
        End If
        MSClblTimeCallTaken.Text = MSCdtpCallTime.Text
    End Sub
    ''' <summary>
    ''' Same today-only rule and label mirror, applied to the estimated pickup time.
    ''' </summary>
    Private Sub MSCdtpEstPickupTime_TextChanged(sender As System.Object, e As System.EventArgs) Handles MSCdtpEstPickupTime.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                    If Not MSCdtpEstPickupTime.Text = "01/01/1901 00:00" Then
                        NoEvents = True
                        Dim lclFrom_Date As Date = FormatDateTime(CDate(MSCdtpEstPickupTime.Text), DateFormat.ShortDate)
                        Dim lclEnd_Date As Date = FormatDateTime(Now, DateFormat.ShortDate)
                        If Not lclFrom_Date = lclEnd_Date Then
                            If Security_Level < 6 Then
                                ProcessingPause = True
                                MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                                ProcessingPause = False
                                MSCdtpEstPickupTime.Text = Now
                            End If
                        End If
                        NoEvents = False
                    End If
                End If
            End If
        End If
        MSClblEstPickupTime.Text = MSCdtpEstPickupTime.Text
    End Sub
    ''' <summary>
    ''' Logs each time with the marker as the new value and the current picker text as the old
    ''' value, before the pickers are cleared, so the old values are captured. Setting each picker
    ''' to the exact marker text skips the date rule in the TextChanged handlers.
    ''' </summary>
    Private Sub MSCbtnReset_Click(sender As System.Object, e As System.EventArgs) Handles MSCbtnReset.Click
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_TIME_ACTUAL", "01/01/1901 12:00 AM", MSCdtpActDropTime.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_TIME_ACTUAL", "01/01/1901 12:00 AM", MSCdtpActPickUpTime.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "CALL_TIME", "01/01/1901 12:00 AM", MSCdtpCallTime.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_TIME_ESTIMATED", "01/01/1901 12:00 AM", MSCdtpDepartureTime.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_TIME_ESTIMATED", "01/01/1901 12:00 AM", MSCdtpEstPickupTime.Text, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        MSCdtpActDropTime.Text = "01/01/1901 00:00"
        MSCdtpActPickUpTime.Text = "01/01/1901 00:00"
        MSCdtpCallTime.Text = "01/01/1901 00:00"
        MSCdtpEstPickupTime.Text = "01/01/1901 00:00"
        MSCdtpDepartureTime.Text = "01/01/1901 00:00"
        ' Unchecking runs the modify-times handler, which disables the pickers and shows "None" in
        ' the labels. The button is enabled only while that box is checked.
        MSCchkModifyTimes.Checked = False
    End Sub

#End Region

End Class
