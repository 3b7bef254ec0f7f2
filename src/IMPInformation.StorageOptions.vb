' Handlers for the storage tab of the impound form that take a vehicle out of inventory, or put it
' back, and switch between an auction sale and an owner release. The checkbox handler does the
' work: it checks for payment and storage holds, picks auction or release, sets dates through
' SetAuction or SetRelease, logs to tbl_SECLOG and enables the owner-info buttons by state. The
' two radio handlers enable their own field groups and can trigger the checkbox handler. All three
' do nothing while SubFormLoading or NoEvents is set. Code that sets a control programmatically
' raises NoEvents around the assignment so the handler does not run again.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class IMPInformation
    Inherits Form

    ''' <summary>
    ''' Runs only when lclShowStorage is True. A check walks through the payment override, the
    ''' storage-hold warning and the auction or release choice. An uncheck asks for delete rights
    ''' before the vehicle goes back into inventory.
    ''' </summary>
    Private Sub STOchkRemoveStorage_CheckedChanged(sender As Object, e As EventArgs) Handles STOchkRemoveStorage.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If lclShowStorage = True Then
                    ' Saves the caller's ProcessingPause, because the message-box paths below set
                    ' and clear it; the saved value is put back at the end of both branches.
                    Dim lclHoldProcessingPause As Boolean = ProcessingPause
                    If STOchkRemoveStorage.Checked = True Then
                        ' Starts as allowed. Only the payment gate (one company name,
                        ' Security_Level below 5, total payment zero or less) or a declined
                        ' storage hold can set it to False and stop the removal.
                        Dim lclOverRide As Boolean = True
                        'REQUIRE A PAYMENT FOR THIS COMPANY
                        If CompanyName1 = "SAMPLE MUNICIPAL IMPOUND SERVICES" Then
                            If Security_Level < 5 Then
                                If lclTotalPaymentAmount <= 0 Then
                                    ' If credentials were already verified, the removal goes ahead
                                    ' without a prompt. Either way, SecCredVerified is cleared
                                    ' after this block.
                                    If SecCredVerified = True Then
                                        lclOverRide = True
                                    Else
                                        ' Answering No undoes the check at once. Answering Yes
                                        ' opens the logon screen with LogonAlias set to
                                        ' "VERIFY:5", so an override needs a level-5 verification.
                                        Dim lclMSG As Integer = MsgBox("No payment has been applied, do you wish to override?", MsgBoxStyle.YesNo, "No Payment Applied")
                                        If lclMSG = vbYes Then
                                            ' SplashPause and TimerBypass are held for the whole
                                            ' modal logon, and SplashPause is restored afterwards,
                                            ' so other timer-driven code stays quiet while the
                                            ' dialog is open.
                                            Dim lclHoldSplash As Boolean = SplashPause
                                            SplashPause = True
                                            Dim lclStartLogon As Boolean = True
                                            Dim SecurityLogonScreen1 As SecurityLogonScreen = New SecurityLogonScreen()
                                            LogonAlias = "VERIFY:5"
                                            TimerBypass = True
                                            SecurityLogonScreen1.ShowDialog(Me)
                                            TimerBypass = False
                                            SplashPause = lclHoldSplash
                                            SecurityLogonScreen1.Dispose()
                                            SecurityLogonScreen1 = Nothing
                                            ' The logon screen reports its result through the
                                            ' shared SecCredVerified flag. The log entry records
                                            ' whatever LogonAlias holds once the dialog has
                                            ' closed.
                                            If SecCredVerified = True Then
                                                GlobalAdd_tbl_SECLOG(LogonAlias, CDate(Now.ToString), "REMOVE_INVENTORY", "OVERRIDE SUCCESS", "VERIFY LEVEL 5", "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                                                lclOverRide = True
                                            Else
                                                ' Unchecks the box with NoEvents raised so this
                                                ' handler does not run again. STOradAuction is
                                                ' cleared without suppression, so its handler runs
                                                ' and disables the auction fields.
                                                lclOverRide = False
                                                NoEvents = True
                                                STOchkRemoveStorage.Checked = False
                                                NoEvents = False
                                                STOradAuction.Checked = False
                                                MsgBox("You cannot release a vehicle from inventory unless a payment has been entered first.", , "No Payment Applied")
                                            End If
                                            ' Clears the verification so the next removal has to
                                            ' verify again and cannot reuse this one.
                                            SecCredVerified = False
                                        Else
                                            lclOverRide = False
                                            NoEvents = True
                                            STOchkRemoveStorage.Checked = False
                                            NoEvents = False
                                            STOradAuction.Checked = False
                                            MsgBox("You cannot release a vehicle from inventory unless a payment has been entered first.", , "No Payment Applied")
                                        End If
                                    End If
                                    SecCredVerified = False
                                End If
                            End If
                        End If
                        If lclOverRide = True Then
                            'CHECK FOR STORAGE HOLD!
                            Dim StorageHoldDate As Date = DateAdd(DateInterval.Hour, CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).HOLD_TIME * 24), DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END)
                            ' The hold ends HOLD_TIME days after IMPOUND_END, with days converted
                            ' to hours: a HOLD_TIME of 3 adds 72 hours. If IMPOUND_END was two
                            ' days ago, the hold date is still in the future, the compare is
                            ' positive and the warning appears.
                            Dim lclCompare As Integer = DateTime.Compare(StorageHoldDate, Now)

                            If lclCompare > 0 Then
                                'THERE IS A STORAGE HOLD
                                ProcessingPause = True
                                Dim lclMSGA As Integer = MsgBox("There is a Hold on this vehicle: The number of days specified to hold this vehicle in inventory has not passed." & vbNewLine & vbNewLine & "Are you sure you want to remove this vehicle from your inventory?", MsgBoxStyle.YesNo, "Remove from Inventory - Hold Still in Effect")
                                ' Declining the hold warning resets the tab to its not-removed
                                ' state: the release label and the checkbox caption (only when
                                ' security is active), the owner-info buttons and both radios.
                                If lclMSGA = vbNo Then
                                    ProcessingPause = False
                                    lclOverRide = False
                                    If Security_Activate = True Then
                                        STOlblDataReleaseAlias.Text = "."
                                        STOchkRemoveStorage.Text = "Remove Vehicle from Current Inventory"
                                    End If
                                    STObtnUseLO.Enabled = False
                                    STObtnUseRO.Enabled = False
                                    STObtnUseSO.Enabled = False
                                    STOlblApplyOwnerInfo.Enabled = False
                                    STOradAuction.Checked = False
                                    STOradRelease.Checked = False
                                    ' The checkbox is set back last, with NoEvents, so the uncheck
                                    ' branch of this handler and its security prompt never run for
                                    ' this revert.
                                    NoEvents = True
                                    STOchkRemoveStorage.Checked = False
                                    NoEvents = False
                                Else
                                    ProcessingPause = False
                                End If
                            End If
                        End If

                        ' Logs the removal with "TRUE"/"FALSE" for remove/re-add, the opposite of
                        ' the uncheck branch's log entry. When security is active, the caption
                        ' then shows who released the vehicle.
                        If lclOverRide = True Then
                            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "REMOVE_INVENTORY", "TRUE", "FALSE", "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                            STOlblApplyOwnerInfo.Enabled = True
                            If Security_Activate = True Then
                                STOlblDataReleaseAlias.Text = Security_Alias
                                STOchkRemoveStorage.Text = "Vehicle was released by " & Security_Alias
                            End If
                            ' If a radio was already chosen, for example because STOradAuction's
                            ' handler checked this box, that choice decides the path. Otherwise
                            ' GlobalStringParam or a prompt decides it.
                            If STOradAuction.Checked = True Or STOradRelease.Checked = True Then
                                ' The release date is set to now with no overwrite prompt.
                                If STOradRelease.Checked = True Then
                                    STOdtpReleaseDate.Value = Now
                                    SetRelease(False)
                                    ' Puts the checkbox and radio back after the set-up call.
                                    ' NoEvents keeps the checkbox assignment from re-entering this
                                    ' handler. The radio assignment raises its own handler only if
                                    ' its value actually changes.
                                    NoEvents = True
                                    STOchkRemoveStorage.Checked = True
                                    NoEvents = False
                                    STOradRelease.Checked = True
                                Else
                                    ' A label date after 1/2/1901 counts as an existing auction
                                    ' date and gets an overwrite prompt. A date on or before it
                                    ' counts as unset, and now is used.
                                    If CDate(STOlblAuctionDate.Text).Date > CDate("1/2/1901").Date Then
                                        ProcessingPause = True
                                        Dim lclMsg As Integer = MsgBox("Do you want to overwrite the existing Auction Date? (" & STOlblAuctionDate.Text & ")", MsgBoxStyle.YesNo, "Set Auction Date")
                                        If lclMsg = vbYes Then
                                            AppendSB("Clicked YES to overwrite Auction Date: Invoice " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)
                                            LogGSB()
                                            ProcessingPause = False
                                            'OVERWRITE
                                            STOdtpAuctionDate.Value = Now
                                            ' In this branch SetAuction gets the same arguments
                                            ' whether or not the user agreed to overwrite. Only
                                            ' the date picker value differs.
                                            SetAuction(False, False, True)
                                        Else
                                            ProcessingPause = False
                                            SetAuction(False, False, True)
                                        End If
                                    Else
                                        'USE NOW
                                        STOdtpAuctionDate.Value = Now
                                        SetAuction(False, False, True)
                                    End If
                                    ' Same re-assertion as the release path, this time for the
                                    ' auction radio.
                                    NoEvents = True
                                    STOchkRemoveStorage.Checked = True
                                    NoEvents = False
                                    STOradAuction.Checked = True
                                End If
                            Else
                                'DETERMINE TYPE OF RELEASE (AUCTION OR OWNER RELEASE)
                                If GlobalStringParam = "ReleaseVehicle" Then
                                    ' GlobalStringParam "ReleaseVehicle" means owner release
                                    ' without asking. An existing Stop Storage date (after
                                    ' 1/2/1901) may be overwritten with now. SetRelease gets True
                                    ' only when the user agreed to overwrite.
                                    If CDate(STOlblReleaseDate.Text).Date > CDate("1/2/1901").Date Then
                                        ProcessingPause = True
                                        Dim lclMsg As Integer = MsgBox("Do you want to overwrite the existing Stop Storage Date? (" & STOlblReleaseDate.Text & ")", MsgBoxStyle.YesNo, "Set Release Date")
                                        If lclMsg = vbYes Then
                                            AppendSB("Clicked YES to overwrite Stop Storage Date: Invoice " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)
                                            LogGSB()
                                            ProcessingPause = False
                                            'OVERWRITE
                                            STOdtpReleaseDate.Value = Now
                                            SetRelease(True)
                                        Else
                                            ProcessingPause = False
                                            SetRelease(False)
                                        End If
                                    Else
                                        'USE NOW
                                        STOdtpReleaseDate.Value = Now
                                        SetRelease(False)
                                    End If
                                    ' Marks the box and the release radio as checked. Setting the
                                    ' radio runs its handler, which finds the box already checked
                                    ' and enables the release fields.
                                    NoEvents = True
                                    STOchkRemoveStorage.Checked = True
                                    NoEvents = False
                                    STOradRelease.Checked = True
                                ElseIf GlobalStringParam = "AuctionVehicle" Then
                                    If CDate(STOlblAuctionDate.Text).Date > CDate("1/2/1901").Date Then
                                        ' An auction date equal to today is treated as set moments
                                        ' ago by an earlier check of this box, so no overwrite
                                        ' prompt is shown. An unchecked-then-rechecked box
                                        ' therefore does not ask twice on the same day.
                                        If CDate(STOlblAuctionDate.Text).Date = Now.Date Then
                                            'BYPASS DIALOG BECAUSE CHECKBOX WAS UNCHECKED AND NOW CHECKED. DON'T REASK OVERWRITE.
                                            ProcessingPause = False
                                            SetAuction(False, False, True)
                                        Else
                                            ProcessingPause = True
                                            Dim lclMsg As Integer = MsgBox("Do you want to overwrite the existing Auction Date? (" & STOlblAuctionDate.Text & ")", MsgBoxStyle.YesNo, "Set Auction Date")
                                            If lclMsg = vbYes Then
                                                AppendSB("Clicked YES to overwrite Auction Date: Invoice " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)
                                                LogGSB()
                                                ProcessingPause = False
                                                'OVERWRITE
                                                STOdtpAuctionDate.Value = Now
                                                ' In this path SetAuction gets True as its first
                                                ' argument only when the user chose to overwrite the
                                                ' existing date.
                                                SetAuction(True, False, True)
                                            Else
                                                ProcessingPause = False
                                                SetAuction(False, False, True)
                                            End If
                                        End If
                                    Else
                                        'USE NOW
                                        STOdtpAuctionDate.Value = Now
                                        SetAuction(False, False, True)
                                    End If
                                    NoEvents = True
                                    STOchkRemoveStorage.Checked = True
                                    NoEvents = False
                                    STOradAuction.Checked = True
                                Else
                                    ' With no radio selected and no recognised GlobalStringParam,
                                    ' the user is asked. No means auction, Yes means owner
                                    ' release.
                                    ProcessingPause = True
                                    Dim lclMSG As Integer = MsgBox("Are you releasing the vehicle to an owner?" & vbNewLine & "(Select 'No' if the vehicle sold at auction)", MsgBoxStyle.YesNo, "Remove Vehicle from Inventory")
                                    If lclMSG = vbNo Then
                                        ProcessingPause = False
                                        ' Same overwrite rule as the other auction paths: a date
                                        ' after 1/2/1901 prompts, otherwise now is used.
                                        If CDate(STOlblAuctionDate.Text).Date > CDate("1/2/1901").Date Then
                                            ProcessingPause = True
                                            Dim lclMsgOverwrite As Integer = MsgBox("Do you want to overwrite the existing Auction Date? (" & STOlblAuctionDate.Text & ")", MsgBoxStyle.YesNo, "Set Auction Date")
                                            If lclMsgOverwrite = vbYes Then
                                                AppendSB("Clicked YES to overwrite Auction Date: Invoice " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)
                                                LogGSB()
                                                ProcessingPause = False
                                                'OVERWRITE
                                                STOdtpAuctionDate.Value = Now
                                                SetAuction(True, False, True)
                                            Else
                                                ProcessingPause = False
                                                SetAuction(False, False, True)
                                            End If
                                        Else
                                            'USE NOW
                                            STOdtpAuctionDate.Value = Now
                                            SetAuction(False, False, True)
                                        End If
                                        ' NoEvents keeps the checkbox assignment quiet. Setting
                                        ' the auction radio runs its handler, which enables the
                                        ' auction fields and, with the box already checked, does
                                        ' not check it again.
                                        NoEvents = True
                                        STOchkRemoveStorage.Checked = True
                                        NoEvents = False
                                        STOradAuction.Checked = True
                                    Else
                                        ProcessingPause = False
                                        ' Owner release: an existing Stop Storage date prompts for
                                        ' overwrite, and SetRelease(True) is passed only when the
                                        ' user agrees.
                                        If CDate(STOlblReleaseDate.Text).Date > CDate("1/2/1901").Date Then
                                            ProcessingPause = True
                                            Dim lclMsgOverwrite As Integer = MsgBox("Do you want to overwrite the existing Stop Storage Date? (" & STOlblReleaseDate.Text & ")", MsgBoxStyle.YesNo, "Set Release Date")
                                            If lclMsgOverwrite = vbYes Then
                                                AppendSB("Clicked YES to overwrite Stop Storage Date: Invoice " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)
                                                LogGSB()
                                                ProcessingPause = False
                                                'OVERWRITE
                                                STOdtpReleaseDate.Value = Now
                                                SetRelease(True)
                                            Else
                                                ProcessingPause = False
                                                SetRelease(False)
                                            End If
                                        Else
                                            'USE NOW
                                            STOdtpReleaseDate.Value = Now
                                            SetRelease(False)
                                        End If
                                        ' Same re-assertion for the release radio, whose handler
                                        ' then enables the release fields because the box is
                                        ' checked.
                                        NoEvents = True
                                        STOchkRemoveStorage.Checked = True
                                        NoEvents = False
                                        STOradRelease.Checked = True
                                    End If
                                End If
                            End If
                            ' Enables or disables the owner-info buttons by state. WA disables
                            ' them for an auction sale and enables them for an owner release.
                            ' Every other state, listed or not, enables them.
                            Select Case StateName
                                Case "CA", "FL", "IN", "TX"
                                    STObtnUseLO.Enabled = True
                                    STObtnUseRO.Enabled = True
                                    STObtnUseSO.Enabled = True
                                    STOlblApplyOwnerInfo.Enabled = True
                                Case "WA"

                                    If STOradAuction.Checked = True Then
                                        STObtnUseLO.Enabled = False
                                        STObtnUseRO.Enabled = False
                                        STObtnUseSO.Enabled = False
                                        STOlblApplyOwnerInfo.Enabled = False
                                    Else
                                        STObtnUseLO.Enabled = True
                                        STObtnUseRO.Enabled = True
                                        STObtnUseSO.Enabled = True
                                        STOlblApplyOwnerInfo.Enabled = True
                                    End If
                                Case Else
                                    STObtnUseLO.Enabled = True
                                    STObtnUseRO.Enabled = True
                                    STObtnUseSO.Enabled = True
                                    STOlblApplyOwnerInfo.Enabled = True
                            End Select
                        End If
                    Else
                        'IF VEHICLE HAS BEEN RELEASED: DO NOT REMOVE FROM INVENTORY OPTION UNLESS SECURITY ENABLED AND ALIAS RIGHTS
                        If STOchkRemoveStorage.Checked = False Then
                            ' With security active, SecCredVerified is set by one of three routes:
                            ' Security_Impound_Delete grants it directly; for one company name a
                            ' fixed list of aliases grants it; otherwise a logon screen checks for
                            ' IMPOUND_DELETE rights.
                            If Security_Activate = True Then
                                If Security_Impound_Delete = True Then
                                    'PROCEED
                                    SecCredVerified = True
                                Else
                                    If CompanyName1 = "SAMPLE MUNICIPAL IMPOUND SERVICES" Then
                                        Select Case Security_Alias
                                            Case "USERA", "usera", "USERB", "userb", "USERC", "userc", "USERD", "userd", "USERE", "usere", "USERF", "userf"
                                                SecCredVerified = True
                                            Case Else
                                                SecCredVerified = False
                                        End Select
                                    Else
                                        ' The verification type tells the logon screen which right
                                        ' to check. The Using block disposes the screen once the
                                        ' modal dialog returns.
                                        SecCredVerifyType = "IMPOUND_DELETE"
                                        Using SecurityLogonScreen1 As SecurityLogonScreen = New SecurityLogonScreen()
                                            SecurityLogonScreen1.ShowDialog(Me)
                                        End Using
                                    End If
                                End If

                                ' Success logs the re-add ("FALSE"/"TRUE"), clears the release
                                ' alias and caption, and disables the owner-info buttons. Clearing
                                ' both radios without NoEvents runs their handlers, which disable
                                ' the auction and release fields.
                                If SecCredVerified = True Then 'userselected ok
                                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "REMOVE_INVENTORY", "FALSE", "TRUE", "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                                    STOlblDataReleaseAlias.Text = "."
                                    STOchkRemoveStorage.Text = "Remove Vehicle from Current Inventory"
                                    STObtnUseLO.Enabled = False
                                    STObtnUseRO.Enabled = False
                                    STObtnUseSO.Enabled = False
                                    STOlblApplyOwnerInfo.Enabled = False
                                    STOradAuction.Checked = False
                                    STOradRelease.Checked = False
                                Else
                                    ' Failure re-checks the box under NoEvents so the check
                                    ' branch, with its payment and hold prompts, does not run. The
                                    ' denial then goes to the log buffer and the security log
                                    ' before the user is told.
                                    NoEvents = True
                                    STOchkRemoveStorage.Checked = True
                                    NoEvents = False
                                    AppendSB("Insufficient Security Credentials: " & Security_Alias)
                                    AppendSB("Action: Add previously removed vehicle into the inventory")
                                    AppendSecurity("Insufficient Security Credentials: " & Security_Alias)
                                    AppendSecurity("Action: Add previously removed vehicle into the inventory")
                                    LogGSB()
                                    ProcessingPause = True
                                    MsgBox("Sufficient security credentials could not be verified. Action cancelled", , "Security Verification Failed")
                                    ProcessingPause = False
                                End If
                                ' Cleared after either outcome so the next re-add has to verify
                                ' again and cannot reuse this one.
                                SecCredVerified = False

                            Else
                                ' With security off, the re-add is logged and the tab reset
                                ' without any credential check. The release alias label and
                                ' caption are left as they are.
                                GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "REMOVE_INVENTORY", "FALSE", "TRUE", "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
                                STObtnUseLO.Enabled = False
                                STObtnUseRO.Enabled = False
                                STObtnUseSO.Enabled = False
                                STOlblApplyOwnerInfo.Enabled = False
                                STOradAuction.Checked = False
                                STOradRelease.Checked = False
                            End If 'SECURITY IS NOT ACTIVE
                        End If

                    End If 'CHECKED OR UNCHECKED

                    ' Restores the ProcessingPause value saved at the start, whatever the message
                    ' boxes in between set.
                    ProcessingPause = lclHoldProcessingPause

                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Enables or disables the auction field group to match the radio. Checking it also makes sure
    ''' the vehicle is marked as removed from inventory.
    ''' </summary>
    Private Sub STOradAuction_CheckedChanged(sender As Object, e As EventArgs) Handles STOradAuction.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If STOradAuction.Checked = True Then
                    ' Owner-info buttons follow the same state rule as the checkbox handler:
                    ' disabled for WA on an auction, enabled for every other state.
                    Select Case StateName
                        Case "CA", "FL", "IN", "TX"
                            STObtnUseLO.Enabled = True
                            STObtnUseRO.Enabled = True
                            STObtnUseSO.Enabled = True
                            STOlblApplyOwnerInfo.Enabled = True
                        Case "WA"
                            STObtnUseLO.Enabled = False
                            STObtnUseRO.Enabled = False
                            STObtnUseSO.Enabled = False
                            STOlblApplyOwnerInfo.Enabled = False
                        Case Else
                            STObtnUseLO.Enabled = True
                            STObtnUseRO.Enabled = True
                            STObtnUseSO.Enabled = True
                            STOlblApplyOwnerInfo.Enabled = True
                    End Select
                    ' Only here is STObtnGetAuctionData enabled; the unchecked branch below leaves
                    ' it as it is.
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
                    ' This assignment is not wrapped in NoEvents, so it runs the checkbox handler.
                    ' That handler finds STOradAuction checked and takes the auction-date path.
                    If STOchkRemoveStorage.Checked = False Then
                        STOchkRemoveStorage.Checked = True
                    End If
                ElseIf STOradAuction.Checked = False Then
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
                    STOdtpSaleDate.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enables or disables the release field group to match the radio. Clicking Release while the
    ''' vehicle is still in inventory has to be repeated within the timer window before it takes
    ''' effect.
    ''' </summary>
    Private Sub STOradRelease_CheckedChanged(sender As Object, e As EventArgs) Handles STOradRelease.CheckedChanged
        If SubFormLoading = False Then
            If NoEvents = False Then
                If STOradRelease.Checked = True Then
                    ' While the vehicle is not marked removed, the first check is undone under
                    ' NoEvents and Timer1 starts with a 500 ms interval.
                    If STOchkRemoveStorage.Checked = False Then
                        If Timer1.Enabled = False Then
                            NoEvents = True
                            STOradRelease.Checked = False
                            NoEvents = False
                            ' A second check that arrives while Timer1 is still enabled falls into
                            ' the Else below. It stops the timer and enables the release fields
                            ' even though the box is still unchecked.
                            Timer1.Interval = 500
                            Timer1.Start()
                        Else
                            Timer1.Stop()
                            STObtnUseLO.Enabled = True
                            STObtnUseRO.Enabled = True
                            STObtnUseSO.Enabled = True
                            STOlblApplyOwnerInfo.Enabled = True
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
                        End If
                    Else
                        ' The vehicle is already marked removed, so any pending Timer1 is stopped
                        ' and the release fields and owner-info buttons are enabled at once.
                        Timer1.Stop()
                        STObtnUseLO.Enabled = True
                        STObtnUseRO.Enabled = True
                        STObtnUseSO.Enabled = True
                        STOlblApplyOwnerInfo.Enabled = True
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
                    End If
                ElseIf STOradRelease.Checked = False Then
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
        End If
    End Sub
End Class
