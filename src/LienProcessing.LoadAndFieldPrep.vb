' Loads the lien-processing form and fills its status fields from data labels loaded beforehand.
' The Load handler raises shared busy flags, bumps a nesting counter that drives the splash
' progress, sets the connection string and loads the towing-web settings and lien tables. It then
' keeps only the menu and tab page of the configured state and, if the database could be read,
' runs that state's status load followed by its field prep. CA_FieldPrep reads the hidden
' CAlblData_* labels and turns each value into display text and a visible Save or Clear button.
' The order of its blocks matters because later blocks overwrite labels and button visibility set
' by earlier ones.
Imports Telerik.WinControls

Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

#Region "Form Load"
    ''' <summary>
    ''' SubFormLoading and NoEvents stay True until the end of Load, so the code that fills controls
    ''' runs with them set. GlobalBool is left True, which later makes CA_FieldPrep apply the stored
    ''' opposition-clear radio choices.
    ''' </summary>
    Private Sub LienProcessing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True
        GlobalBool = True

        Me.ClientSize = New System.Drawing.Size(698, 498)

        WorkingBit = True

        ' XProcessCount counts forms that are loading at the same time. Only the first one, whose
        ' count reaches 1, sets the splash range and starts the ClassXProcessing instance. For
        ' example, a form opened while another is still loading sees 2 and skips Start. The clamp
        ' to 1 also covers a counter that had dropped below zero.
        XProcessCount = XProcessCount + 1
        Dim xProc As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProc.Start()
        End If

        ' The connection string is set before the table loads that follow.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        ' The argument is appended as a WHERE clause, as the filtered call further down shows. An
        ' empty string loads the settings table unfiltered.
        Load_tbl_WS_TOWWEB("")
        AppendSB("Loading Lien Status...")
        Load_Tables()
        ' Splash progress runs from 1 to 60 once the tables are in, and to 90 after the state
        ' field prep.
        SplashProgress = 60

        ' Only row 0 of the settings table is consulted. When auction posting is active there, the
        ' current state's post-to-web checkbox is enabled. If there are no rows, nothing is
        ' enabled.
        If BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
            If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Item(0).WS_TOWWEB_AUCTION_ACTIVE Then
                Select Case TowAdminWA.StateName
                    Case "CA"
                        CAchkPostToTowWeb.Enabled = True
                    Case "IN"
                        INchkTowWeb.Enabled = True
                    Case Else
                End Select
            End If
        End If

        ' This is the same settings check, but it also loads the auction history for this invoice.
        ' Doubling single quotes keeps an apostrophe in IMPSQLCriteria inside the SQL literal, so
        ' O'NEIL becomes O''NEIL. The checkbox is enabled when at least one history row comes
        ' back.
        If BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
            If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Item(0).WS_TOWWEB_AUCTION_ACTIVE Then
                Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
                If BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                    Select Case TowAdminWA.StateName
                        Case "CA"
                            CAchkPostToTowWeb.Enabled = True
                        Case "IN"
                            INchkTowWeb.Enabled = True
                        Case Else
                    End Select
                End If
            End If
        End If

        CAchkPostToTowWeb.Visible = True

        ' Each state keeps only its own menu and tab page. WA and unknown states lose both the CA
        ' and IN pages, and unknown states also show no state menu at all.
        Select Case TowAdminWA.StateName
            Case "CA"
                mnuCA.Visible = True
                mnuIN.Visible = False
                mnuWA.Visible = False
                TPMain.Controls.Remove(IN_TabPage)
            Case "IN"
                mnuCA.Visible = False
                mnuIN.Visible = True
                mnuWA.Visible = False
                TPMain.Controls.Remove(CA_TabPage)
                ' Mono shows no page once the selected one is removed: the IN page is selected anew.
                TPMain.SelectedIndex = -1 : TPMain.SelectedIndex = 0
            Case "WA"
                mnuCA.Visible = False
                mnuIN.Visible = False
                mnuWA.Visible = True
                TPMain.Controls.Remove(CA_TabPage)
                TPMain.Controls.Remove(IN_TabPage)
            Case Else
                mnuCA.Visible = False
                mnuIN.Visible = False
                mnuWA.Visible = False
                TPMain.Controls.Remove(CA_TabPage)
                TPMain.Controls.Remove(IN_TabPage)
        End Select

        ' DBLockedProceed decides between filling the fields and showing the failure message.
        ' ProcessingPause is raised only for as long as that modal box is open.
        If DBLockedProceed Then
            LIENcalDateChooser.Location = New System.Drawing.Point(203, 78)
            Select Case TowAdminWA.StateName
                Case "CA"
                    ' HideButtons runs here once, so the field prep is called with False and does
                    ' not hide them a second time. If DBLockedFail is set once the status load
                    ' returns, field prep is skipped and the form closes at the end of Load.
                    HideButtons()

                    CA_LoadLienStatus()
                    If Not DBLockedFail Then CA_FieldPrep(False)

                Case "IN"
                    HideButtons()

                    IN_LoadLienStatus()
                    If Not DBLockedFail Then IN_FieldPrep(False)
                ' WA and other states get no status load or field prep here, and the splash still
                ' advances to 90.
                Case Else

            End Select
            SplashProgress = 90

            ' Only the CAgbx1 group is ever disabled here. In basic security it is disabled for
            ' users without impound edit rights. In advanced security it is disabled below level 6
            ' unless the company name and alias match one of the listed exceptions.
            If Security_Activate Then
                If Not Security_Advanced Then
                    If Not Security_Impound_Edit Then
                        CAgbx1.Enabled = False
                    End If
                Else
                    ' Example: a level 5 user whose alias is not listed ends with CAgbx1 disabled,
                    ' while a level 6 user keeps it enabled at any company.
                    If Security_Level < 6 Then
                        If TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" And (Security_Alias = "jdoe" Or Security_Alias = "asmith") Then
                            'This rule is a passthrough based on company name
                        Else
                            If Security_Alias = "asmith" And TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
                                'Second passthrough; limited to the company above.
                            Else
                                CAgbx1.Enabled = False
                            End If
                            'If not approved Alias, disable ALL controls.
                        End If
                    End If
                End If
            End If

        Else
            ProcessingPause = True
            MsgBox("Unable to Load Information (LienProcessing)", vbOKOnly, "Load Information Failed")
            ProcessingPause = False

            AppendSB("Load Dataset Failed - LienProcessing")
        End If

        ' The decrement pairs with the increment above. Only when the last loading form finishes
        ' is WorkingBit cleared and xProc released. A form loading inside another leaves
        ' WorkingBit True for the outer one.
        XProcessCount = XProcessCount - 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProc = Nothing
            GC.Collect()
        End If

        ' Logging happens before the flags are cleared.
        LogGSB()
        SubFormLoading = False

        NoEvents = False

        ' The form closes only after SubFormLoading and NoEvents are back to False, so code that
        ' runs during closing sees them cleared.
        If DBLockedFail Then
            Me.Close()

            Exit Sub
        End If
    End Sub
#End Region
#Region "Radio Button Shared - Fill, Wire (Stubs)"
    ''' <summary>
    ''' Every date field uses the same three-way test on the text of its data label. "1/1/1901",
    ''' with or without a midnight time, or an empty string, means no date: Save is shown, Clear is
    ''' hidden and a placeholder is written. Any other text is converted to a Date and shown as a
    ''' short date with Clear shown. Example: "3/15/2020 12:00:00 AM" displays as the current
    ''' culture's short date, 3/15/2020 under US settings.
    ''' </summary>
    Private Sub CA_FieldPrep(Optional ByVal parHideButtons As Boolean = False)
        ' These are filled from label text by implicit String to Date conversion, so the text must
        ' parse under the current culture.
        Dim PD_Date As Date
        Dim PR_Date As Date

        ' The invoice number shown is the same criteria value Load used to filter the auction
        ' history.
        LIENlblInvoiceNumber.Text = "Invoice # " & IMPSQLCriteria
        If parHideButtons Then HideButtons()

        ' With no print date, the return, REG and auction labels all read "Not Sent". Their
        ' wording follows the caption of CAlblINF1126Return: the caption "REG 656 Return Date:"
        ' selects the REG 656 wording, and any other caption selects INF 1126.
        If CAlblData_INF1126Print.Text = "1/1/1901 12:00:00 AM" Or CAlblData_INF1126Print.Text = "1/1/1901" Then
            CAbtnSave1126Print.Visible = True
            CAbtnClear1126Print.Visible = False
            CAlblINF1126Print_Date.Text = "No Print Date on Record"

            If CAlblINF1126Return.Text = "REG 656 Return Date:" Then
                CAlblINF1126Return_Date.Text = "REG 656 Not Sent to DMV"
                CAlblREG6xxPrint_Date.Text = "REG 656 Not Sent to DMV"
                CAlblAuctionDate_Date.Text = "REG 656 Not Sent to DMV"
            Else
                CAlblINF1126Return_Date.Text = "INF 1126 Not Sent to DMV"
                CAlblREG6xxPrint_Date.Text = "INF 1126 Not Sent to DMV"
                CAlblAuctionDate_Date.Text = "INF 1126 Not Sent to DMV"
            End If
        ElseIf CAlblData_INF1126Print.Text = vbNullString Then
            CAbtnSave1126Print.Visible = True
            CAbtnClear1126Print.Visible = False
            CAlblINF1126Print_Date.Text = "No Print Date on Record"

            If CAlblINF1126Return.Text = "REG 656 Return Date:" Then
                CAlblINF1126Return_Date.Text = "REG 656 Not Sent to DMV"
                CAlblREG6xxPrint_Date.Text = "REG 656 Not Sent to DMV"
                CAlblAuctionDate_Date.Text = "REG 656 Not Sent to DMV"
            Else
                CAlblINF1126Return_Date.Text = "INF 1126 Not Sent to DMV"
                CAlblREG6xxPrint_Date.Text = "INF 1126 Not Sent to DMV"
                CAlblAuctionDate_Date.Text = "INF 1126 Not Sent to DMV"
            End If
        Else
            ' The print date is known, so it is shown and the return date is checked next. The
            ' return buttons are only set on this path.
            PD_Date = CAlblData_INF1126Print.Text
            CAbtnSave1126Print.Visible = False
            CAbtnClear1126Print.Visible = True

            CAlblINF1126Print_Date.Text = FormatDateTime(PD_Date, vbShortDate)

            ' The print date exists but the return date does not, so the three downstream labels
            ' read "Not Returned".
            If CAlblData_INF1126Return.Text = "1/1/1901 12:00:00 AM" Or CAlblData_INF1126Return.Text = "1/1/1901" Then
                CAbtnSave1126Return.Visible = True
                CAbtnClear1126Return.Visible = False

                If CAlblINF1126Return.Text = "REG 656 Return Date:" Then
                    CAlblINF1126Return_Date.Text = "REG 656 Not Returned from DMV"
                    CAlblREG6xxPrint_Date.Text = "REG 656 Not Returned from DMV"
                    CAlblAuctionDate_Date.Text = "REG 656 Not Returned from DMV"
                Else
                    CAlblINF1126Return_Date.Text = "INF 1126 Not Returned from DMV"
                    CAlblREG6xxPrint_Date.Text = "INF 1126 Not Returned from DMV"
                    CAlblAuctionDate_Date.Text = "INF 1126 Not Returned from DMV"
                End If
            ElseIf CAlblData_INF1126Return.Text = vbNullString Then
                CAbtnSave1126Return.Visible = True
                CAbtnClear1126Return.Visible = False

                If CAlblINF1126Return.Text = "REG 656 Return Date:" Then
                    CAlblINF1126Return_Date.Text = "REG 656 Not Returned from DMV"
                    CAlblREG6xxPrint_Date.Text = "REG 656 Not Returned from DMV"
                    CAlblAuctionDate_Date.Text = "REG 656 Not Returned from DMV"
                Else
                    CAlblINF1126Return_Date.Text = "INF 1126 Not Returned from DMV"
                    CAlblREG6xxPrint_Date.Text = "INF 1126 Not Returned from DMV"
                    CAlblAuctionDate_Date.Text = "INF 1126 Not Returned from DMV"
                End If
            Else
                PR_Date = CAlblData_INF1126Return.Text
                CAbtnSave1126Return.Visible = False
                CAbtnClear1126Return.Visible = True

                CAlblINF1126Return_Date.Text = FormatDateTime(PR_Date, vbShortDate)
            End If
        End If

        ' This block runs after the 1126 block and overwrites CAlblAuctionDate_Date in every
        ' branch. Example: no print date and no auction date leaves "No Auction Date on Record",
        ' not "INF 1126 Not Sent to DMV".
        If LIENlblData_AuctionDate.Text = "1/1/1901 12:00:00 AM" Or LIENlblData_AuctionDate.Text = "1/1/1901" Then
            CAbtnSaveAuctionDate.Visible = True
            CAbtnClearAuctionDate.Visible = False
            CAlblAuctionDate_Date.Text = "No Auction Date on Record"
        ElseIf LIENlblData_AuctionDate.Text = vbNullString Then
            CAbtnSaveAuctionDate.Visible = True
            CAbtnClearAuctionDate.Visible = False
            CAlblAuctionDate_Date.Text = "No Auction Date on Record"
        Else
            CAbtnSaveAuctionDate.Visible = False
            CAbtnClearAuctionDate.Visible = True
            CAlblAuctionDate_Date.Text = FormatDateTime(LIENlblData_AuctionDate.Text, vbShortDate)
        End If

        ' This block likewise overwrites CAlblREG6xxPrint_Date in every branch, and it drives the
        ' REG684 Save and Clear buttons.
        If CAlblData_REG6xxPrint.Text = "1/1/1901 12:00:00 AM" Or CAlblData_REG6xxPrint.Text = "1/1/1901" Then
            CAbtnSaveREG684Print.Visible = True
            CAbtnClearREG684Print.Visible = False
            CAlblREG6xxPrint_Date.Text = "No Print Date on Record"
        ElseIf CAlblData_REG6xxPrint.Text = vbNullString Then
            CAbtnSaveREG684Print.Visible = True
            CAbtnClearREG684Print.Visible = False
            CAlblREG6xxPrint_Date.Text = "No Print Date on Record"
        Else
            CAbtnSaveREG684Print.Visible = False
            CAbtnClearREG684Print.Visible = True
            CAlblREG6xxPrint_Date.Text = FormatDateTime(CAlblData_REG6xxPrint.Text, vbShortDate)
        End If

        ' This checkbox is only ever set to True here. When the data is not "True", it keeps
        ' whatever state it already had.
        If CAlblData_NoDMVRecord.Text = "True" Then
            CAchkNoDMV.Checked = True
        End If

        ' This must follow the auction and REG blocks. A stop whose LSU was not contacted, or a
        ' stop not yet cleared, hides both the Save and Clear buttons for the auction date and the
        ' REG684 print, undoing the visibility set above. A cleared stop leaves those buttons as
        ' already set.
        If CAlblData_DMVStop.Text = "True" Then
            CAchkStop.Checked = True
            If CAlblData_LSUContacted.Text = "True" Then
                CAchkLSUContacted.Checked = True

                If CAlblData_StopClearDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_StopClearDate.Text = "1/1/1901" Then
                    CAbtnSaveStopCleared.Visible = True
                    CAbtnClearStopCleared.Visible = False
                    CAlblStopClearDate_Date.Text = "DMV Stop Not Cleared"
                    CAbtnSaveAuctionDate.Visible = False
                    CAbtnClearAuctionDate.Visible = False
                    CAbtnSaveREG684Print.Visible = False
                    CAbtnClearREG684Print.Visible = False
                ElseIf CAlblData_StopClearDate.Text = vbNullString Then
                    CAbtnSaveStopCleared.Visible = True
                    CAbtnClearStopCleared.Visible = False
                    CAlblStopClearDate_Date.Text = "DMV Stop Not Cleared"
                    CAbtnSaveAuctionDate.Visible = False
                    CAbtnClearAuctionDate.Visible = False
                    CAbtnSaveREG684Print.Visible = False
                    CAbtnClearREG684Print.Visible = False
                Else
                    CAbtnSaveStopCleared.Visible = False
                    CAbtnClearStopCleared.Visible = True
                    CAlblStopClearDate_Date.Text = FormatDateTime(CAlblData_StopClearDate.Text, vbShortDate)
                End If
            Else
                CAchkLSUContacted.Checked = False
                CAlblStopClearDate_Date.Text = "LSU Not Contacted"
                CAbtnSaveAuctionDate.Visible = False
                CAbtnClearAuctionDate.Visible = False
                CAbtnSaveREG684Print.Visible = False
                CAbtnClearREG684Print.Visible = False
            End If
        Else
            ' With no stop, only the stop-clear label changes. The stop-cleared Save and Clear
            ' buttons keep their current visibility.
            CAchkStop.Checked = False
            CAlblStopClearDate_Date.Text = "No DMV Stop Received"
        End If

        ' Court action, opposition cleared and lien-sale request are evaluated only when an
        ' opposition exists. Otherwise all four checkboxes are unchecked, their labels read "No
        ' Opposition Filed" and the three clear-reason radios are reset.
        If CAlblData_Opposition.Text = "True" Then
            CAchkOpposition.Checked = True

            If CAlblData_OppositionDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_OppositionDate.Text = "1/1/1901" Then
                CAbtnSaveOppositionDate.Visible = True
                CAbtnClearOppositionDate.Visible = False
                CAlblOppositionDate_Date.Text = "Opposition Date Not Entered"
            ElseIf CAlblData_OppositionDate.Text = vbNullString Then
                CAbtnSaveOppositionDate.Visible = True
                CAbtnClearOppositionDate.Visible = False
                CAlblOppositionDate_Date.Text = "Opposition Date Not Entered"
            Else
                CAbtnSaveOppositionDate.Visible = False
                CAbtnClearOppositionDate.Visible = True
                CAlblOppositionDate_Date.Text = FormatDateTime(CAlblData_OppositionDate.Text, vbShortDate)
            End If

            ' A court action without a filing date shows Save. A court action that was not filed
            ' shows only the placeholder, and its buttons are left untouched.
            If CAlblData_CourtActionFiled.Text = "True" Then
                CAchkCourtAction.Checked = True

                If CAlblData_CourtFileDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_CourtFileDate.Text = "1/1/1901" Then
                    CAbtnSaveCourtAction.Visible = True
                    CAbtnClearCourtAction.Visible = False
                    CAlblCourtDate_Date.Text = "No Filing Date on Record"
                ElseIf CAlblData_CourtFileDate.Text = vbNullString Then
                    CAbtnSaveCourtAction.Visible = True
                    CAbtnClearCourtAction.Visible = False
                    CAlblCourtDate_Date.Text = "No Filing Date on Record"
                Else
                    CAbtnSaveCourtAction.Visible = False
                    CAbtnClearCourtAction.Visible = True
                    CAlblCourtDate_Date.Text = FormatDateTime(CAlblData_CourtFileDate.Text, vbShortDate)
                End If
            Else
                CAchkCourtAction.Checked = False
                CAlblCourtDate_Date.Text = "No Filing Date on Record"
            End If

            If CAlblData_OppositionCleared.Text = "True" Then
                CAchkOppositionCleared.Checked = True

                If CAlblData_OppClearDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_OppClearDate.Text = "1/1/1901" Then
                    CAbtnSaveOppositionCleared.Visible = True
                    CAbtnClearOppositionCleared.Visible = False
                    CAlblOppositionClear_Date.Text = "Opposition Not Cleared"
                ElseIf CAlblData_OppClearDate.Text = vbNullString Then
                    CAbtnSaveOppositionCleared.Visible = True
                    CAbtnClearOppositionCleared.Visible = False
                    CAlblOppositionClear_Date.Text = "Opposition Not Cleared"
                Else
                    CAbtnSaveOppositionCleared.Visible = False
                    CAbtnClearOppositionCleared.Visible = True
                    CAlblOppositionClear_Date.Text = FormatDateTime(CAlblData_OppClearDate.Text, vbShortDate)
                End If
            Else
                CAchkOppositionCleared.Checked = False
                CAlblOppositionClear_Date.Text = "Opposition Not Cleared"
            End If

            If CAlblData_RequestLS.Text = "True" Then
                CAchkRequestLienSale.Checked = True

                If CAlblData_RequestLSDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_RequestLSDate.Text = "1/1/1901" Then
                    CAbtnSaveRequestLS.Visible = True
                    CAbtnClearRequestLS.Visible = False
                    CAlblRequestLienSale_Date.Text = "No Date on Record"
                ElseIf CAlblData_RequestLSDate.Text = vbNullString Then
                    CAbtnSaveRequestLS.Visible = True
                    CAbtnClearRequestLS.Visible = False
                    CAlblRequestLienSale_Date.Text = "No Date on Record"
                Else
                    CAbtnSaveRequestLS.Visible = False
                    CAbtnClearRequestLS.Visible = True
                    CAlblRequestLienSale_Date.Text = FormatDateTime(CAlblData_RequestLSDate.Text, vbShortDate)
                End If
            Else
                CAchkRequestLienSale.Checked = False
                CAlblRequestLienSale_Date.Text = "LSU Not Contacted"
            End If
        Else
            CAchkOpposition.Checked = False
            CAchkOppositionCleared.Checked = False
            CAchkCourtAction.Checked = False
            CAchkRequestLienSale.Checked = False
            CAlblCourtDate_Date.Text = "No Opposition Filed"
            CAlblOppositionDate_Date.Text = "No Opposition Filed"
            CAlblOppositionClear_Date.Text = "No Opposition Filed"
            CAlblRequestLienSale_Date.Text = "No Opposition Filed"

            ' These resets are overridden at the end of the method whenever GlobalBool is True,
            ' because the radios are then set again from their data labels.
            CAradOC_Court.Checked = False
            CAradOC_CVC22851.Checked = False
            CAradOC_Release.Checked = False
        End If

        ' When the approval date is missing, the advertise label is written here too. The
        ' advertise-date block below sets CAlblAdvertiseDate_Date in every branch, so its final
        ' text comes from there.
        If CAlblData_LienSaleApproved.Text = "True" Then
            CAchkLienSaleApproved.Checked = True

            If CAlblData_LienSaleApprovedDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_LienSaleApprovedDate.Text = "1/1/1901" Then
                CAbtnSaveLienSaleApproved.Visible = True
                CAbtnClearLienSaleApproved.Visible = False
                CAlblLienSaleApproved_Date.Text = "Date Lien Sale Approved not on Record"
                CAlblAdvertiseDate_Date.Text = "Date Lien Sale Approved not on Record"
            ElseIf CAlblData_LienSaleApprovedDate.Text = vbNullString Then
                CAbtnSaveLienSaleApproved.Visible = True
                CAbtnClearLienSaleApproved.Visible = False
                CAlblLienSaleApproved_Date.Text = "Date Lien Sale Approved not on Record"
                CAlblAdvertiseDate_Date.Text = "Date Lien Sale Approved not on Record"
            Else
                CAbtnSaveLienSaleApproved.Visible = False
                CAbtnClearLienSaleApproved.Visible = True
                CAlblLienSaleApproved_Date.Text = FormatDateTime(CAlblData_LienSaleApprovedDate.Text, vbShortDate)
            End If

        Else
            CAchkLienSaleApproved.Checked = False
            CAlblLienSaleApproved_Date.Text = "Lien Sale Not Approved"
        End If

        ' This block runs whether or not the lien sale is approved, so the advertise buttons
        ' depend only on the advertise date itself.
        If CAlblData_AdvertiseDate.Text = "1/1/1901 12:00:00 AM" Or CAlblData_AdvertiseDate.Text = "1/1/1901" Then
            CAbtnSaveAdvertiseDate.Visible = True
            CAbtnClearAdvertiseDate.Visible = False
            CAlblAdvertiseDate_Date.Text = "No Date on Record"
        ElseIf CAlblData_AdvertiseDate.Text = vbNullString Then
            CAbtnSaveAdvertiseDate.Visible = True
            CAbtnClearAdvertiseDate.Visible = False
            CAlblAdvertiseDate_Date.Text = "No Date on Record"
        Else
            CAbtnSaveAdvertiseDate.Visible = False
            CAbtnClearAdvertiseDate.Visible = True
            CAlblAdvertiseDate_Date.Text = FormatDateTime(CAlblData_AdvertiseDate.Text, vbShortDate)
        End If

        ' Load sets GlobalBool True before calling here, so on that path the stored choices always
        ' drive the three radios. Each radio is set on its own from its own data label, and only
        ' the exact text "True" checks it.
        If GlobalBool = True Then
            If CAlblData_OppClearCourt.Text = "True" Then
                CAradOC_Court.Checked = True
            Else
                CAradOC_Court.Checked = False
            End If
            If CAlblData_OppClearCVC2285.Text = "True" Then
                CAradOC_CVC22851.Checked = True
            Else
                CAradOC_CVC22851.Checked = False
            End If
            If CAlblData_OppClearRelease.Text = "True" Then
                CAradOC_Release.Checked = True
            Else
                CAradOC_Release.Checked = False
            End If
        End If
    End Sub
#End Region

End Class
