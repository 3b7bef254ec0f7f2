' Event handlers on the impound information form that restrict one client's departure date, switch
' commission editing on and off, and record field edits in a security log. Almost every handler
' returns at once while SubFormLoading or NoEvents is True, so values the code sets itself do not
' run these rules. Most audited fields work in pairs: Enter copies the field's text into a shared
' SecurityOldValue slot, and Leave compares the current text with it. Leave calls
' GlobalAdd_tbl_SECLOG only when the two differ, keyed by INVOICE_NUMBER of the first impound row.
' The commission handler counts nested work in XProcessCount, so only the first caller starts a
' ClassXProcessing instance and only the last one to finish clears WorkingBit.
Imports Telerik.Windows.Documents
Imports Telerik.Windows.Documents.Fixed
Imports Telerik.Windows.Documents.Fixed.Model

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies only to the one company name tested below: users with Security_Level below 6 may
    ''' only enter today's date, and any other day is rejected and replaced by the current time.
    ''' </summary>
    Private Sub MSCdtpDepartureTime_TextChanged(sender As Object, e As EventArgs) Handles MSCdtpDepartureTime.TextChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                    ' Departure text equal to 01/01/1901 00:00 skips the date check entirely.
                    If MSCdtpDepartureTime.Text <> "01/01/1901 00:00" Then

                        ' Assigning Text on the reset below raises TextChanged again; with
                        ' NoEvents True that nested call skips the check and only updates the
                        ' label.
                        NoEvents = True

                        ' FormatDateTime returns only the short date, so converting back to Date
                        ' drops the time and the check compares calendar days. For example 17:40
                        ' and 09:00 on the same day give a difference of 0 and pass.
                        Dim DepartureTime As Date = FormatDateTime(MSCdtpDepartureTime.Text, DateFormat.ShortDate)
                        Dim DateRange As Date = FormatDateTime(DateAdd(DateInterval.Day, -14, Now()), DateFormat.ShortDate)
                        Dim DateToday As Date = FormatDateTime(Now(), DateFormat.ShortDate)
                        If Security_Level < 6 Then
                            ' Any nonzero day difference is rejected in both directions: yesterday
                            ' gives 1 and tomorrow gives -1.
                            If DateDiff(DateInterval.Day, DepartureTime, DateToday) <> 0 Then
                                ' ProcessingPause stays True only while the modal message box is
                                ' open.
                                ProcessingPause = True
                                MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "Client Business Rules")
                                ProcessingPause = False
                                MSCdtpDepartureTime.Text = Now()
                            End If
                        End If

                        NoEvents = False
                    End If
                End If
            End If
        End If
        ' Runs even when the guards above skip the check, so the label always mirrors the picker
        ' text.
        MSClblDepartureTime.Text = MSCdtpDepartureTime.Text
    End Sub
    ''' <summary>
    ''' Captures the current base and mileage text into SecurityOldValue4 and SecurityOldValue5
    ''' first, because both branches below overwrite or clear those boxes.
    ''' </summary>
    Private Sub MSCchkCommission_CheckedChanged(sender As Object, e As EventArgs) Handles MSCchkCommission.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue4 = MSCtxtCommissionBase.Text
        SecurityOldValue5 = MSCtxtCommissionMileage.Text
        If MSCchkCommission.Checked = True Then
            WorkingBit = True
            ' Reference count of active work: moving from 0 to 1 starts processing, while a call
            ' made during other work only raises the count. For example, a count of 1 becomes 2
            ' and nothing new is started.
            XProcessCount += 1
            Dim FFProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                FFProcessing.Start()
            End If
            AppendSB("Begin Commission Selected")
            Load_tbl_COMMISSION()
            ' Rows already loaded for this record are passed to Delete_tbl_COMMISSION; with no
            ' rows, the delete is skipped.
            If BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                Delete_tbl_COMMISSION()
            End If
            AppendSB("End Commission Selected")
            LogGSB()
            XProcessCount -= 1
            ' Releases this call's share of the count, clamped at 0, and clears WorkingBit only
            ' when no other work is still counted.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                FFProcessing = Nothing
                GC.Collect()
            End If

            ' Runs after the count is released, so an error here is logged and shown without
            ' affecting XProcessCount.
            Try
                MSCpnlCommission.Enabled = True
                MSCtxtCommissionBase.Enabled = True
                MSCtxtCommissionMileage.Enabled = True
                MSCbtnCommissionSave.Enabled = True
                MSCradRateDefault.Enabled = True
                MSCradRateSelect.Enabled = True
                MSCcboRateSelect.Enabled = True
                MSClblCustomRate.Enabled = True
                MSClblRateSelect.Enabled = True
                ' NoEvents is False here, so this can raise MSCradRateDefault_CheckedChanged and
                ' update the rate label visibility.
                MSCradRateDefault.Checked = True
                ' Base equals the agency hourly rate times HoursWorked over the impound start and
                ' end with lclAgencyFlat. For example, a rate of 50 and 2.5 hours gives 125.
                MSCtxtCommissionBase.Text = Convert.ToDouble(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_HOURLY_RATE) * HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END, lclAgencyFlat)
                ' Mileage equals pickup distance times pickup rate plus drop distance times drop
                ' rate. For example, 10 × 2 + 5 × 3 gives 35.
                MSCtxtCommissionMileage.Text = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_DISTANCE * Convert.ToSingle(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_RATE) + DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_DISTANCE * Convert.ToSingle(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_RATE)
                ' This branch sets the flag on the in-memory row only; no save call follows here.
                DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMISSION = True
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Activate_Commission (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ' Unchecking clears and disables the commission inputs before any data work, so the
            ' boxes stay empty even if the save below fails.
            MSCtxtCommissionBase.Text = ""
            MSCtxtCommissionMileage.Text = ""
            MSCtxtCommissionBase.Enabled = False
            MSCtxtCommissionMileage.Enabled = False
            MSCbtnCommissionSave.Enabled = False
            MSCpnlCommission.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False
            WorkingBit = True
            XProcessCount += 1
            Dim FFProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                FFProcessing.Start()
            End If
            AppendSB("Begin Commission UnSelected")
            Try
                AppendSB("Saving Changes...")
                ' The order matters: remove commission rows, clear the flag, save the security
                ' log, then save the dataset. The form is then rebuilt from the saved data through
                ' ReloadDataSet, ComboSelect and DataFill. An exception skips every later step.
                Delete_tbl_COMMISSION()
                DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMISSION = False
                Save_tbl_SECLOG()
                SaveDataset()
                AppendSB("Changes Saved")
                ReloadDataSet()
                ComboSelect()
                DataFill()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Activate_Commission (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            AppendSB("End Commission UnSelected")
            LogGSB()
            ' Same release as the checked branch, but it runs after the try block, so the count is
            ' released even when the save fails.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                FFProcessing = Nothing
                GC.Collect()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only toggles whether commission values can be edited and saved; no data is read or written.
    ''' </summary>
    Private Sub MSCchkCommissionModify_CheckedChanged(sender As Object, e As EventArgs) Handles MSCchkCommissionModify.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If MSCchkCommissionModify.Checked = True Then
            MSCtxtCommissionBase.Enabled = True
            MSCtxtCommissionMileage.Enabled = True
            MSCbtnCommissionSave.Enabled = True
            MSCradRateDefault.Enabled = True
            MSCradRateSelect.Enabled = True
            MSCcboRateSelect.Enabled = True
            MSClblCustomRate.Enabled = True
            MSClblRateSelect.Enabled = True
            ' With custom selection active, the custom-rate label is hidden as soon as editing is
            ' turned on.
            If MSCradRateSelect.Checked = True Then MSClblCustomRate.Visible = False
        Else
            MSCtxtCommissionBase.Enabled = False
            MSCtxtCommissionMileage.Enabled = False
            MSCbtnCommissionSave.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The label swap happens only when the commission rate table has at least one row; with none,
    ''' visibility is left as it was.
    ''' </summary>
    Private Sub MSCradRateDefault_CheckedChanged(sender As Object, e As EventArgs) Handles MSCradRateDefault.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If MSCradRateDefault.Checked = True Then
            If BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
                MSClblCustomRate.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unlike the default option, this swap does not depend on the rate table having rows.
    ''' </summary>
    Private Sub MSCradRateSelect_CheckedChanged(sender As Object, e As EventArgs) Handles MSCradRateSelect.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If MSCradRateSelect.Checked = True Then
            MSClblRateSelect.Visible = True
            MSClblCustomRate.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The checkbox only gates editing of the account reference box; its text is left as it is.
    ''' </summary>
    Private Sub TOWchkAccountRef_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkAccountRef.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWchkAccountRef.Checked = True Then
            TOWtxtAccountRef.Enabled = True
        Else
            TOWtxtAccountRef.Enabled = False
        End If

    End Sub
    Private Sub TOWchkPDCode_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkPDCode.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWchkPDCode.Checked = True Then
            TOWtxtPDCode.Enabled = True
        Else
            TOWtxtPDCode.Enabled = False
        End If
    End Sub
    Private Sub TOWchkReasonCode_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkReasonCode.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWchkReasonCode.Checked = True Then
            TOWtxtReasonCode.Enabled = True
        Else
            TOWtxtReasonCode.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the editable box equal to the data label whenever the label text changes outside
    ''' loading.
    ''' </summary>
    Private Sub TOWlblDataAccountRef_TextChanged(sender As Object, e As EventArgs) Handles TOWlblDataAccountRef.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        TOWtxtAccountRef.Text = TOWlblDataAccountRef.Text
    End Sub

    Private Sub TOWlblDataPDCode_TextChanged(sender As Object, e As EventArgs) Handles TOWlblDataPDCode.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        TOWtxtPDCode.Text = TOWlblDataPDCode.Text
    End Sub

    Private Sub TOWlblDataReasonCode_TextChanged(sender As Object, e As EventArgs) Handles TOWlblDataReasonCode.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        TOWtxtReasonCode.Text = TOWlblDataReasonCode.Text
    End Sub


    ''' <summary>
    ''' Copies from the data label rather than from the combo's own text, so the box gets whatever
    ''' the label holds at that moment.
    ''' </summary>
    Private Sub TOWcboAccountRef_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TOWcboAccountRef.SelectedIndexChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        TOWtxtAccountRef.Text = TOWlblDataAccountRef.Text
    End Sub

    Private Sub TOWcboPDCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TOWcboPDCode.SelectedIndexChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        TOWtxtPDCode.Text = TOWlblDataPDCode.Text
    End Sub

    Private Sub TOWcboReasonCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TOWcboReasonCode.SelectedIndexChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        TOWtxtReasonCode.Text = TOWlblDataReasonCode.Text
    End Sub
    ''' <summary>
    ''' SecurityOldValue2 is also written by the agency and agent combos on focus, so it holds the
    ''' rate from the most recent of those captures.
    ''' </summary>
    Private Sub TOWtxtHourlyRate_Enter(sender As Object, e As EventArgs) Handles TOWtxtHourlyRate.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue2 = TOWtxtHourlyRate.Text
    End Sub
    ''' <summary>
    ''' Logs a typed change once, when focus leaves, comparing against the value captured on Enter.
    ''' </summary>
    Private Sub TOWtxtHourlyRate_Leave(sender As Object, e As EventArgs) Handles TOWtxtHourlyRate.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = TOWtxtHourlyRate.Text
        If SecurityOldValue2 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "AGENCY_HOURLY_RATE", SecurityNewValue, SecurityOldValue2, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    ''' <summary>
    ''' Logs rate changes that happen while the box lacks focus, such as after an agency or agent
    ''' pick; typed changes are left to Leave. In VB a string compared with Nothing also matches an
    ''' empty string, so an empty captured value also returns early.
    ''' </summary>
    Private Sub TOWtxtHourlyRate_TextChanged(sender As Object, e As EventArgs) Handles TOWtxtHourlyRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub
        If SecurityOldValue2 = Nothing Then Exit Sub
        If TOWtxtHourlyRate.Focused = True Then Exit Sub
        SecurityNewValue = TOWtxtHourlyRate.Text
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "AGENCY_HOURLY_RATE", SecurityNewValue, SecurityOldValue2, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)

    End Sub

    ''' <summary>
    ''' Uses its own slot, SecurityOldValue3, which the agency and agent combos also fill on focus.
    ''' </summary>
    Private Sub TOWtxtDailyRate_Enter(sender As Object, e As EventArgs) Handles TOWtxtDailyRate.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue3 = TOWtxtDailyRate.Text
    End Sub
    Private Sub TOWtxtDailyRate_Leave(sender As Object, e As EventArgs) Handles TOWtxtDailyRate.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = TOWtxtDailyRate.Text
        If SecurityOldValue3 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "AGENCY_DAILY_RATE", SecurityNewValue, SecurityOldValue3, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    ''' <summary>
    ''' Same rules as the hourly rate: only unfocused changes are logged, and a captured value of
    ''' Nothing or empty stops logging.
    ''' </summary>
    Private Sub TOWtxtDailyRate_TextChanged(sender As Object, e As EventArgs) Handles TOWtxtDailyRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub
        If SecurityOldValue3 = Nothing Then Exit Sub
        If TOWtxtDailyRate.Focused = True Then Exit Sub
        SecurityNewValue = TOWtxtDailyRate.Text
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "AGENCY_DAILY_RATE", SecurityNewValue, SecurityOldValue3, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)

    End Sub

    ''' <summary>
    ''' Snapshots the selected index and both rate texts before a new agency is picked, so the rate
    ''' TextChanged handlers have an old value to log against.
    ''' </summary>
    Private Sub TOWcboAgency_GotFocus(sender As Object, e As EventArgs) Handles TOWcboAgency.GotFocus
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub
        SecurityCBOIndex = TOWcboAgency.SelectedIndex
        SecurityOldValue2 = TOWtxtHourlyRate.Text
        SecurityOldValue3 = TOWtxtDailyRate.Text
    End Sub
    ''' <summary>
    ''' Same snapshot as the agency combo, taken when the agent combo gets focus.
    ''' </summary>
    Private Sub TOWcboAgent_GotFocus(sender As Object, e As EventArgs) Handles TOWcboAgent.GotFocus
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If SecurityNoEvents = True Then Exit Sub
        SecurityCBOIndex = TOWcboAgent.SelectedIndex
        SecurityOldValue2 = TOWtxtHourlyRate.Text
        SecurityOldValue3 = TOWtxtDailyRate.Text
    End Sub
    ''' <summary>
    ''' Start, end, hold time, remove storage, collections and the billing distance and rate fields
    ''' all share SecurityOldValue1. This works because a field's own Enter always fires before its
    ''' Leave.
    ''' </summary>
    Private Sub TOWdtpImpoundStart_Enter(sender As Object, e As EventArgs) Handles TOWdtpImpoundStart.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = TOWdtpImpoundStart.Text
    End Sub
    ''' <summary>
    ''' Field name IMPOUND_START is written with the new and old picker text; an unchanged value
    ''' writes nothing.
    ''' </summary>
    Private Sub TOWdtpImpoundStart_Leave(sender As Object, e As EventArgs) Handles TOWdtpImpoundStart.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = TOWdtpImpoundStart.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "IMPOUND_START", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    Private Sub TOWdtpImpoundEnd_Enter(sender As Object, e As EventArgs) Handles TOWdtpImpoundEnd.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = TOWdtpImpoundEnd.Text
    End Sub
    ''' <summary>
    ''' Compares against the value captured by this picker's own Enter.
    ''' </summary>
    Private Sub TOWdtpImpoundEnd_Leave(sender As Object, e As EventArgs) Handles TOWdtpImpoundEnd.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = TOWdtpImpoundEnd.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "IMPOUND_END", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub

    Private Sub STOdtpReleaseDate_Enter(sender As Object, e As EventArgs) Handles STOdtpReleaseDate.Enter

    End Sub

    Private Sub STOdtpReleaseDate_Leave(sender As Object, e As EventArgs) Handles STOdtpReleaseDate.Leave

    End Sub

    Private Sub STOdtpAuctionDate_Enter(sender As Object, e As EventArgs) Handles STOdtpAuctionDate.Enter

    End Sub

    Private Sub STOdtpAuctionDate_Leave(sender As Object, e As EventArgs) Handles STOdtpAuctionDate.Leave

    End Sub
    Private Sub STOtxtHoldTime_Enter(sender As Object, e As EventArgs) Handles STOtxtHoldTime.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = STOtxtHoldTime.Text
    End Sub
    ''' <summary>
    ''' Logged under HOLD_TIME when the text changed since Enter.
    ''' </summary>
    Private Sub STOtxtHoldTime_Leave(sender As Object, e As EventArgs) Handles STOtxtHoldTime.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = STOtxtHoldTime.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "HOLD_TIME", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    Private Sub STOtxtRemoveStorage_Enter(sender As Object, e As EventArgs) Handles STOtxtRemoveStorage.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = STOtxtRemoveStorage.Text
    End Sub
    ''' <summary>
    ''' Logged under REMOVE_STORAGE when the text changed since Enter.
    ''' </summary>
    Private Sub STOtxtRemoveStorage_Leave(sender As Object, e As EventArgs) Handles STOtxtRemoveStorage.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = STOtxtRemoveStorage.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "REMOVE_STORAGE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    Private Sub BILtxtCollections_Enter(sender As Object, e As EventArgs) Handles BILtxtCollections.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = BILtxtCollections.Text
    End Sub
    Private Sub BILtxtCollections_Leave(sender As Object, e As EventArgs) Handles BILtxtCollections.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' An emptied box becomes 0 before the comparison, so clearing a field that held 0 logs
        ' nothing, and clearing any other value logs 0 as the new value.
        If BILtxtCollections.Text = "" Then BILtxtCollections.Text = "0"
        SecurityNewValue = BILtxtCollections.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "COLLECTIONS", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    Private Sub BILtxtPickupDist_Enter(sender As Object, e As EventArgs) Handles BILtxtPickupDist.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = BILtxtPickupDist.Text
    End Sub
    ''' <summary>
    ''' Logged under PICKUP_DISTANCE, one of the inputs to the mileage commission formula above.
    ''' </summary>
    Private Sub BILtxtPickupDist_Leave(sender As Object, e As EventArgs) Handles BILtxtPickupDist.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = BILtxtPickupDist.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "PICKUP_DISTANCE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    Private Sub BILtxtPickupRate_Enter(sender As Object, e As EventArgs) Handles BILtxtPickupRate.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = BILtxtPickupRate.Text
    End Sub
    ''' <summary>
    ''' Logged under PICKUP_RATE, the multiplier applied to the pickup distance in the mileage
    ''' commission.
    ''' </summary>
    Private Sub BILtxtPickupRate_Leave(sender As Object, e As EventArgs) Handles BILtxtPickupRate.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = BILtxtPickupRate.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "PICKUP_RATE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    Private Sub BILtxtDropDist_Enter(sender As Object, e As EventArgs) Handles BILtxtDropDist.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = BILtxtDropDist.Text
    End Sub
    ''' <summary>
    ''' Logged under DROP_DISTANCE when the text differs from the value captured on Enter.
    ''' </summary>
    Private Sub BILtxtDropDist_Leave(sender As Object, e As EventArgs) Handles BILtxtDropDist.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityNewValue = BILtxtDropDist.Text
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now().ToString, "DROP_DISTANCE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
    End Sub
    ''' <summary>
    ''' Captures the drop rate into the shared SecurityOldValue1 slot on entry, like the other
    ''' billing fields.
    ''' </summary>
    Private Sub BILtxtDropRate_Enter(sender As Object, e As EventArgs) Handles BILtxtDropRate.Enter
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = BILtxtDropRate.Text
    End Sub

End Class
