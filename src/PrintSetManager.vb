' Lets the user build named groups of reports with print quantities, stored as rows of
' tbl_TEMPLATE_PRINT_SET where each row carries the set name, a friendly report name and a
' quantity. Two typed datasets split the work: DS_tbl_TEMPLATE_PRINT_SET1 holds one row per
' distinct set name for the summary list, and DS_tbl_TEMPLATE_PRINT_SET2 holds the rows of the set
' being viewed or edited for the detail list. Button handlers reload a dataset through
' Load_tbl_TEMPLATE_PRINT_SET, change DS2 rows, push them with Save_tbl_TEMPLATE_PRINT_SET, then
' rebuild the list views from the datasets. Friendly names offered by FillReportList are checked
' against GetReportName before being stored. Longer operations bracket themselves with the shared
' XProcessCount counter so only the outermost one starts and ends the busy state.
Public Partial Class PrintSetManager
    ' CLASS: PrintSetManager
    '
    ' Purpose: Container to allow user to construct a Print Set
    ' (i.e., a collection of reports that can all be printed using
    ' a single control.)  Reports can be added/removed to/from
    ' a Print Set, and multiple copies can be specified for a report.
    ' Multiple Print Sets can be defined, each Print Set allowing
    ' the user to access a collection of reports appropriate for a
    ' given function (such as Inform the owner, or Notify the DMV
    ' of towing, or providing a copy of an Impound Receipt to a
    ' police agency, etc.)

#Region "Form Initialization"
    Private Sub PrintSetManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' SubFormLoading and NoEvents stay True for the whole load and are lowered only at the
        ' end, so handlers that check them can ignore events raised while the controls are being
        ' filled.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested busy operations; incrementing before the check lets an
        ' operation started inside another see a value above 1 and leave the progress display
        ' alone.
        XProcessCount += 1
        ' A new ClassXProcessing is created for every operation, but Start is called on it only in
        ' the outermost case below.
        Dim xProcessing As New ClassXProcessing(10)
        ' Only the outermost operation starts the progress display: from 0 the count becomes 1 and
        ' Start runs, while an operation begun during another sees 2 and skips it. A count that
        ' had drifted to zero or below before the increment is forced back to 1 here.
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            ' The progress values are reset to 1 of 100 only when the display is started fresh.
            SplashProgressMax = 100
            SplashProgress = 1
            xProcessing.Start()
        End If
        'Point the connection at the configured database
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        'Load the unique Print Set names
        Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET1, "SELECT PRINT_SET_NAME FROM tbl_TEMPLATE_PRINT_SET", " GROUP BY PRINT_SET_NAME")
        ' The summary list is built only after the grouped query has filled DS1, since
        ' SUMFillListView reads straight from that dataset; the GROUP BY suffix yields one row per
        ' distinct PRINT_SET_NAME, so a set holding three reports is listed once.
        SUMFillListView()
        ' FillReportList depends only on the configured state and county, not on either dataset.
        FillReportList()
        ' Mirror of the entry step: the count is lowered, and only when it reaches zero (anything
        ' below is clamped to zero) is WorkingBit cleared and the processing object released. With
        ' one nested level still open the count stays at 1 and WorkingBit stays True for the outer
        ' operation.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        NoEvents = False
    End Sub

#End Region

#Region "Fill Report List"
    'Create a dropdown list of the reports available -AND- which
    'have been coded to date. As new reports are added, they
    'need to have a case in the GetReportName function added.
    'Otherwise, they will not print.
    Private Sub FillReportList()
        Try
            ' Clearing first means a second call rebuilds the list instead of appending to it.
            DETcboReportType.Items.Clear()
            ' Headers and the empty strings act as visual separators; DETbtnAdd rejects them by
            ' exact text and GetReportName has no case for them, so they can never be stored in a
            ' set.
            DETcboReportType.Items.Add("---<<< State Forms >>>---")
            DETcboReportType.Items.Add("")
            ' Only "CA" and "WA" add real forms; "FL", "IN" and "TX" add just a separator, and any
            ' other state value adds nothing before the common forms.
            Select Case TowAdminWA.StateName
                Case "CA"
                    ' Each text added in this method must match a Case in GetReportName exactly,
                    ' otherwise DETbtnAdd drops it without storing a row.
                    DETcboReportType.Items.Add("INF 1126")
                    DETcboReportType.Items.Add("INF 70")
                    DETcboReportType.Items.Add("REG 168")
                    DETcboReportType.Items.Add("REG 168A")
                    DETcboReportType.Items.Add("REG 256")
                    DETcboReportType.Items.Add("REG 280")
                    DETcboReportType.Items.Add("REG 656")
                    DETcboReportType.Items.Add("REG 659")
                    DETcboReportType.Items.Add("REG 668")
                    DETcboReportType.Items.Add("REG 684")
                    DETcboReportType.Items.Add("REG 686")
                    DETcboReportType.Items.Add("")
                Case "FL"
                    DETcboReportType.Items.Add("")
                Case "IN"
                    DETcboReportType.Items.Add("")
                Case "TX"
                    DETcboReportType.Items.Add("")
                Case "WA"
                    DETcboReportType.Items.Add("AVR")
                    DETcboReportType.Items.Add("AVR (INFO ONLY)")
                    DETcboReportType.Items.Add("AVR (INFO / LASER)")
                    DETcboReportType.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST")
                    ' The three county-specific forms are listed only when CountyName is "ALL" or
                    ' one of the three spellings shown; any other county sees the rest of the
                    ' state list without them.
                    Select Case TowAdminWA.CountyName
                        Case "ALL", "KING", "King", "king"
                            DETcboReportType.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST (KING)")
                            DETcboReportType.Items.Add("KING CO. HEARING REQUEST")
                            DETcboReportType.Items.Add("KING CO. IMPOUND REPORT")
                    End Select
                    DETcboReportType.Items.Add("NOTICE OF CUSTODY AND SALE")
                    DETcboReportType.Items.Add("NOTICE OF RIGHT OF REDEMPTION")
                    DETcboReportType.Items.Add("NOTICE OF VEHICLE IMPOUND")
                    DETcboReportType.Items.Add("REPORT OF SURPLUS FUNDS")
                    DETcboReportType.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT")
                    DETcboReportType.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)")
                    DETcboReportType.Items.Add("IMPORTANT LEGAL NOTICE")
                    DETcboReportType.Items.Add("")
                Case Else
                    'No state forms
            End Select
            ' The common section is added whatever the state, including states with no state
            ' forms.
            DETcboReportType.Items.Add("---<<< TALVETIA Forms >>>---")
            DETcboReportType.Items.Add("")
            DETcboReportType.Items.Add("CHECK RETURNED NOTICE (BLANK)")
            DETcboReportType.Items.Add("CHECK RETURNED NOTICE (RO)")
            DETcboReportType.Items.Add("COLLECTIONS NOTICE")
            DETcboReportType.Items.Add("COLLECTIONS NOTICE (SRO)")
            DETcboReportType.Items.Add("OPTIONS NOTICE")
            DETcboReportType.Items.Add("PAYMENT CONTRACT")
            DETcboReportType.Items.Add("PAYMENT CONTRACT (RO)")
            DETcboReportType.Items.Add("RECEIPT IMPOUND (AUCTION NAME)")
            DETcboReportType.Items.Add("RECEIPT IMPOUND (BILLING NAME)")
            DETcboReportType.Items.Add("RECEIPT IMPOUND (LO)")
            DETcboReportType.Items.Add("RECEIPT IMPOUND (RN)")
            DETcboReportType.Items.Add("RECEIPT IMPOUND (RO)")
            DETcboReportType.Items.Add("RECEIPT IMPOUND (SO)")
            DETcboReportType.Items.Add("RECEIPT STANDARD TOW (BILLING NAME)")
            DETcboReportType.Items.Add("RECEIPT STANDARD TOW (OWNER)")
            DETcboReportType.Items.Add("IMPOUND SUMMARY")
            DETcboReportType.Items.Add("")
            ' Each envelope entry is paired with a "w/o RA" variant that GetReportName maps to a
            ' report name ending in _WORA.
            DETcboReportType.Items.Add("ENVELOPE, to BILLING")
            DETcboReportType.Items.Add("ENVELOPE, to BILLING w/o RA")
            DETcboReportType.Items.Add("ENVELOPE, to LO")
            DETcboReportType.Items.Add("ENVELOPE, to LO w/o RA")
            DETcboReportType.Items.Add("ENVELOPE, to RO")
            DETcboReportType.Items.Add("ENVELOPE, to RO w/o RA")
            DETcboReportType.Items.Add("ENVELOPE, to SRO")
            DETcboReportType.Items.Add("ENVELOPE, to SRO w/o RA")
        Catch ex As Exception
            ' Failures here are only logged through AppendSB and LogGSB; the user sees no message,
            ' so the dropdown can be left partly filled without warning.
            AppendSB(Me.Name.ToString() & ": FillReportList")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

#End Region

#Region "Fill ListView Summary"
    'Fill the list view for the summary report based upon the
    'unique Print Set name in the report data table.
    Private Sub SUMFillListView()
        Try
            Dim xReturn As Integer = 0
            ' The count comes from the binding context's currency manager over the table, which
            ' sees the rows of its default view; rows marked Deleted are not counted. An empty
            ' table gives 0 and an empty list.
            Dim xItems As Integer = BindingContext.Item(DS_tbl_TEMPLATE_PRINT_SET1, "tbl_TEMPLATE_PRINT_SET").Count
            ' Items are rebuilt from scratch on each call, so row i of the table becomes item i of
            ' the list.
            SUMlvwSetSummary.Items.Clear()
            Do While xReturn < xItems
                ' Only the name is shown; this text is later used as the WHERE value by
                ' SUMbtnDetails, the double-click handler and SUMbtnDelete, so it must stay the
                ' exact stored name.
                SUMlvwSetSummary.Items.Add(DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET(xReturn).PRINT_SET_NAME.ToString())
                xReturn += 1
            Loop
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": SUMFillListView")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only while the modal message box is open
            ' and lowered once it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

#End Region

#Region "Fill ListView Details"
    'Fill the list view for the print set detail report.
    Private Sub DETFillListView()
        Try
            Dim xReturn As Integer = 0
            ' Same count rule as the summary list, but over DS2, which holds only the rows of the
            ' set currently opened.
            Dim xItems As Integer = BindingContext.Item(DS_tbl_TEMPLATE_PRINT_SET2, "tbl_TEMPLATE_PRINT_SET").Count
            ' Clearing first keeps item indexes aligned with table row indexes, which the
            ' Items(xReturn) calls below rely on.
            DETlvwSetDetail.Items.Clear()
            Do While xReturn < xItems
                ' Column order is fixed: item text is PRINT_SET_ID, then sub-items for name,
                ' report name and quantity. DETbtnRemove reads Text as the ID, SubItems(1) as the
                ' set name and SubItems(2) as the report name, so reordering these columns breaks
                ' removal.
                DETlvwSetDetail.Items.Add(DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET(xReturn).PRINT_SET_ID.ToString())
                DETlvwSetDetail.Items(xReturn).SubItems.Add(DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET(xReturn).PRINT_SET_NAME.ToString())
                DETlvwSetDetail.Items(xReturn).SubItems.Add(DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET(xReturn).PRINT_SET_REPORT_NAME.ToString())
                ' The quantity is shown as text; DETbtnAdd stores only values above zero.
                DETlvwSetDetail.Items(xReturn).SubItems.Add(DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET(xReturn).PRINT_SET_QTY.ToString())
                xReturn += 1
            Loop
        Catch ex As Exception
            AppendSB(Me.Name.ToString() & ": DETFillListView")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

#End Region

#Region "Translate Friendly Name to Actual Name"
    'Map the friendly report name shown in the dropdown list to the
    'actual report name (with and without the .rpt extension).
    'Returns False if the friendly name is not mapped.
    Private Function GetReportName(ByRef ActualReportName As String, ByRef ActualReportNameRPT As String, ByVal FriendlyReportName As String) As Boolean
        ' The result starts as True and only Case Else clears it, so each listed friendly name
        ' succeeds; on False both ByRef outputs are left exactly as the caller passed them.
        Dim xResult As Boolean = True
        ' Each case sets the report name with and without the .rpt extension as a pair; keep both
        ' in step when adding a form, and add the same friendly text in FillReportList so it can
        ' be chosen.
        Select Case FriendlyReportName
            Case "INF 1126"
                ActualReportNameRPT = "CR_CA_INF1126.rpt"
                ActualReportName = "CR_CA_INF1126"
            Case "INF 70"
                ActualReportNameRPT = "CR_CA_INF70.rpt"
                ActualReportName = "CR_CA_INF70"
            Case "REG 168"
                ActualReportNameRPT = "CR_CA_REG168.rpt"
                ActualReportName = "CR_CA_REG168"
            Case "REG 168A"
                ActualReportNameRPT = "CR_CA_REG168A.rpt"
                ActualReportName = "CR_CA_REG168A"
            Case "REG 256"
                ActualReportNameRPT = "CR_CA_REG256.rpt"
                ActualReportName = "CR_CA_REG256"
            Case "REG 280"
                ActualReportNameRPT = "CR_CA_REG280.rpt"
                ActualReportName = "CR_CA_REG280"
            Case "REG 656"
                ActualReportNameRPT = "CR_CA_REG656.rpt"
                ActualReportName = "CR_CA_REG656"
            Case "REG 659"
                ActualReportNameRPT = "CR_CA_REG659.rpt"
                ActualReportName = "CR_CA_REG659"
            Case "REG 668"
                ActualReportNameRPT = "CR_CA_REG668.rpt"
                ActualReportName = "CR_CA_REG668"
            Case "REG 684"
                ActualReportNameRPT = "CR_CA_REG684.rpt"
                ActualReportName = "CR_CA_REG684"
            Case "REG 686"
                ActualReportNameRPT = "CR_CA_REG686.rpt"
                ActualReportName = "CR_CA_REG686"
            Case "AVR"
                ActualReportNameRPT = "CR_WA_AVR.rpt"
                ActualReportName = "CR_WA_AVR"
            Case "AVR (INFO ONLY)"
                ActualReportNameRPT = "CR_WA_AVR_INFO.rpt"
                ActualReportName = "CR_WA_AVR_INFO"
            Case "AVR (INFO / LASER)"
                ActualReportNameRPT = "CR_WA_AVR_INFO_LASER.rpt"
                ActualReportName = "CR_WA_AVR_INFO_LASER"
            Case "IMPOUNDED VEHICLE HEARING REQUEST"
                ActualReportNameRPT = "CR_WA_IVHR.rpt"
                ActualReportName = "CR_WA_IVHR"
            Case "IMPOUNDED VEHICLE HEARING REQUEST (KING)"
                ActualReportNameRPT = "CR_WA_IVHR_KING.rpt"
                ActualReportName = "CR_WA_IVHR_KING"
            Case "NOTICE OF CUSTODY AND SALE"
                ActualReportNameRPT = "CR_WA_NOCAS.rpt"
                ActualReportName = "CR_WA_NOCAS"
            Case "NOTICE OF RIGHT OF REDEMPTION"
                ActualReportNameRPT = "CR_WA_NOROR.rpt"
                ActualReportName = "CR_WA_NOROR"
            Case "NOTICE OF VEHICLE IMPOUND"
                ActualReportNameRPT = "CR_WA_NOVI.rpt"
                ActualReportName = "CR_WA_NOVI"
            Case "REPORT OF SURPLUS FUNDS"
                ActualReportNameRPT = "CR_WA_ROSF.rpt"
                ActualReportName = "CR_WA_ROSF"
            Case "UNAUTHORIZED VEHICLE IMPOUND REPORT"
                ActualReportNameRPT = "CR_WA_UVIR.rpt"
                ActualReportName = "CR_WA_UVIR"
            Case "UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)"
                ActualReportNameRPT = "CR_WA_UVIR_WOA.rpt"
                ActualReportName = "CR_WA_UVIR_WOA"
            Case "VEHICLE BID"
                ActualReportNameRPT = "CR_WA_AVBID.rpt"
                ActualReportName = "CR_WA_AVBID"
            Case "IMPORTANT LEGAL NOTICE"
                ActualReportNameRPT = "CR_XI_LEGAL_NOTICE.rpt"
                ActualReportName = "CR_XI_LEGAL_NOTICE"
            Case "KING CO. HEARING REQUEST"
                ActualReportNameRPT = "CR_WA_CO_KING_IVHR.rpt"
                ActualReportName = "CR_WA_CO_KING_IVHR"
            Case "KING CO. HEARING REQUEST - BLANK"
                ActualReportNameRPT = "CR_WA_CO_KING_IVHR_BLANK.rpt"
                ActualReportName = "CR_WA_CO_KING_IVHR_BLANK"
            Case "KING CO. IMPOUND REPORT"
                ActualReportNameRPT = "CR_WA_CO_KING_PPIR.rpt"
                ActualReportName = "CR_WA_CO_KING_PPIR"
            Case "CHECK RETURNED NOTICE (BLANK)"
                ' These four common notices resolve by state at the moment of the call: with
                ' StateName "WA", "CHECK RETURNED NOTICE (BLANK)" gives CR_XI_CHECK_RETURNED_WA,
                ' while "CA" or any other value gives CR_XI_CHECK_RETURNED. Stored rows keep the
                ' friendly name, so the choice follows the state in effect whenever this function
                ' runs.
                Select Case TowAdminWA.StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED_WA.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED_WA"
                    Case Else
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED"
                End Select
            Case "CHECK RETURNED NOTICE (RO)"
                Select Case TowAdminWA.StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED_WA_RO.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED_WA_RO"
                    Case Else
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED_RO.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED_RO"
                End Select
            Case "COLLECTIONS NOTICE"
                Select Case TowAdminWA.StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_COLLECTIONS_WA.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS_WA"
                    Case Else
                        ActualReportNameRPT = "CR_XI_COLLECTIONS.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS"
                End Select
            Case "COLLECTIONS NOTICE (SRO)"
                Select Case TowAdminWA.StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_COLLECTIONS_SRO_WA.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS_SRO_WA"
                    Case Else
                        ActualReportNameRPT = "CR_XI_COLLECTIONS_SRO.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS_SRO"
                End Select
            Case "OPTIONS NOTICE"
                ActualReportNameRPT = "CR_XI_OPTIONS.rpt"
                ActualReportName = "CR_XI_OPTIONS"
            Case "PAYMENT CONTRACT"
                ActualReportNameRPT = "CR_XI_PAYMENT_CONTRACT.rpt"
                ActualReportName = "CR_XI_PAYMENT_CONTRACT"
            Case "PAYMENT CONTRACT (RO)"
                ActualReportNameRPT = "CR_XI_PAYMENT_CONTRACT_RO.rpt"
                ActualReportName = "CR_XI_PAYMENT_CONTRACT_RO"
            Case "RECEIPT IMPOUND (AUCTION NAME)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_AN.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_AN"
            Case "RECEIPT IMPOUND (BILLING NAME)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_BILLING.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_BILLING"
            Case "RECEIPT IMPOUND (LO)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_LO.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_LO"
            Case "RECEIPT IMPOUND (RN)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_RN.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_RN"
            Case "RECEIPT IMPOUND (RO)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_RO.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_RO"
            Case "RECEIPT IMPOUND (SO)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_SO.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_SO"
            Case "RECEIPT STANDARD TOW (BILLING NAME)"
                ActualReportNameRPT = "CR_XI_RECEIPT_TRANSPORT_BILLING.rpt"
                ActualReportName = "CR_XI_RECEIPT_TRANSPORT_BILLING"
            Case "RECEIPT STANDARD TOW (OWNER)"
                ActualReportNameRPT = "CR_XI_RECEIPT_TRANSPORT_RO.rpt"
                ActualReportName = "CR_XI_RECEIPT_TRANSPORT_RO"
            Case "IMPOUND SUMMARY"
                ActualReportNameRPT = "CR_XI_SUMMARY_IMPOUND.rpt"
                ActualReportName = "CR_XI_SUMMARY_IMPOUND"
            Case "ENVELOPE, to BILLING"
                ActualReportNameRPT = "CR_XI_ENVELOPE_BILLING_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_BILLING_x"
            Case "ENVELOPE, to BILLING w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_BILLING_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_BILLING_x_WORA"
            Case "ENVELOPE, to LO"
                ActualReportNameRPT = "CR_XI_ENVELOPE_LO_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_LO_x"
            Case "ENVELOPE, to LO w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_LO_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_LO_x_WORA"
            Case "ENVELOPE, to RO"
                ActualReportNameRPT = "CR_XI_ENVELOPE_RO_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_RO_x"
            Case "ENVELOPE, to RO w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_RO_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_RO_x_WORA"
            Case "ENVELOPE, to SRO"
                ActualReportNameRPT = "CR_XI_ENVELOPE_SRO_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_SRO_x"
            Case "ENVELOPE, to SRO w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_SRO_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_SRO_x_WORA"
            ' Any text without a case, including headers, separators and typed-in text, ends here.
            Case Else
                xResult = False
        End Select
        Return xResult
    End Function

#End Region


#Region "Close Form"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Each add and remove already saves immediately, so closing needs no save step of its own.
        Me.Close()
    End Sub

#End Region

#Region "Save Print Set Name"
    Private Sub btnSaveName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveName.Click
        ' User has created a Print Set and supplied a Print Set
        ' name. We will now load any records under that name and
        ' then allow the User to add reports to the print set on
        ' the other tab of the tabbed window.
        If txtSetName.Text = "" Then
            'Do Nothing (a problem has occured)
        Else
            ' Reached only with a non-empty name; the same nested busy-count pattern as the form
            ' load brackets the work.
            WorkingBit = True
            XProcessCount += 1
            Dim xProcessing As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcessing.Start()
            End If
            ' Loads any rows already stored under the typed name, so saving a name that exists
            ' reopens that set and new reports are appended to it. Replace doubles each single
            ' quote, so a name typed as Lot A's Set is sent as 'Lot A''s Set' and stays one SQL
            ' string literal.
            Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET2, "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET", " WHERE PRINT_SET_NAME = '" & Replace(txtSetName.Text, "'", "''") & "'")
            ' For a brand-new name the query returns no rows and the detail list comes back empty.
            DETFillListView()
            'Advance the tab so the user can enter reports
            DETpnlBase2.Enabled = True
            ' Once saved, the name is locked: the button is hidden and the text box disabled, so
            ' every report added afterwards is stored under the same PRINT_SET_NAME.
            btnSaveName.Visible = False
            txtSetName.Enabled = False
            ' Switching tabs uses TPSetDetail's TabIndex property as the tab position, which holds
            ' only while that value equals the page's index in TCMain.
            TCMain.SelectedIndex = TPSetDetail.TabIndex
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                xProcessing = Nothing
                GC.Collect()
            End If
            TCMain.SelectedIndex = TPSetDetail.TabIndex
        End If
    End Sub

#End Region

#Region "ListView Details"
    Private Sub SUMbtnDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SUMbtnDetails.Click
        'Display details for the Print Set name selected in the 
        'ListView.  Only the name was used to build the summary
        'listview, so we must retrieve all the detail records(s)
        'under the given name in order to display it in the DET
        'listview.
        'OK, is anything selected...?
        If SUMlvwSetSummary.SelectedItems.Count > 0 Then
            ' Only the first selected item is used below, even if the list allows more than one
            ' selection.
            WorkingBit = True
            XProcessCount += 1
            Dim xProcessing As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcessing.Start()
            End If
            'Fill dataset with
            'the detail based upon selected name.
            Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET2, "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET", " WHERE PRINT_SET_NAME = '" & Replace(SUMlvwSetSummary.SelectedItems(0).Text, "'", "''") & "'")

            'Fill the detail listview
            DETFillListView()
            'Enable the reportlistmgt panel if the data set has
            'rows.
            If BindingContext.Item(DS_tbl_TEMPLATE_PRINT_SET2, "tbl_TEMPLATE_PRINT_SET").Count >= 1 Then
                'Yes, enable and set print set name.
                DETpnlBase2.Enabled = True
                ' The panel opens and the name box is filled only when rows came back; if the set
                ' no longer has rows, both are cleared instead. SUMlvwSetSummary_DoubleClick
                ' repeats this logic, so changes here must be copied there.
                txtSetName.Text = SUMlvwSetSummary.SelectedItems(0).Text
            Else
                'No records at all, 
                'leave disabled.
                DETpnlBase2.Enabled = False
                txtSetName.Text = ""
            End If
            'Advance the tab so the user can see the details
            'for the print set.
            TCMain.SelectedIndex = TPSetDetail.TabIndex
            ' Unwinds the busy count exactly as in the form load.
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                xProcessing = Nothing
                GC.Collect()
            End If
        Else
            'Do Nothing (user needs to select a report)
        End If
    End Sub

    Private Sub SUMbtnCreateNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SUMbtnCreateNew.Click
        ' User wants to create a new Print Set.
        ' First, clear all data.
        DETpnlBase2.Enabled = False
        ' Resets the detail side before a new name is entered; the panel stays disabled until
        ' btnSaveName enables it.
        DETlvwSetDetail.Items.Clear()
        DETcboReportType.SelectedText = ""
        DETcboReportType.SelectedValue = ""
        ' Setting SelectedIndex to -1 after clearing the text and value leaves the dropdown with
        ' no chosen report.
        DETcboReportType.SelectedIndex = -1
        DETtxtQTY.Text = ""
        ' Clear drops the rows outright instead of marking them deleted, so the previous set's
        ' rows are not sent to the database by the next save.
        Me.DS_tbl_TEMPLATE_PRINT_SET2.Clear()
        btnSaveName.Visible = True
        ' The placeholder is selected by SelectAll below, so the first keystroke replaces it; with
        ' the save button visible again, txtSetName_TextChanged makes it the Enter-key button.
        txtSetName.Text = "[Enter Name of Print Set]"
        txtSetName.Enabled = True
        txtSetName.Focus()
        txtSetName.SelectAll()
    End Sub

#End Region

#Region "Delete ListView"
    Private Sub SUMbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SUMbtnDelete.Click
        ' Deletes the currently selected Print Set, i.e. all
        ' records stored under its name.
        If SUMlvwSetSummary.SelectedItems.Count > 0 Then
            'Something is selected that can be deleted...
            'OK, do it
            'First, confirm the delete
            If MsgBox("Are you certain you want to delete this Print Set: " & SUMlvwSetSummary.SelectedItems(0).Text & "?", MsgBoxStyle.YesNo, "Delete Print Set") = MsgBoxResult.Yes Then
                ' Runs only after the user answers Yes; answering No changes nothing.
                WorkingBit = True
                XProcessCount += 1
                Dim xProcessing As New ClassXProcessing(10)
                If XProcessCount > 1 Then
                Else
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    xProcessing.Start()
                End If
                ' Clear the detail controls.
                DETpnlBase2.Enabled = False
                ' The detail side is cleared and its panel disabled, so no report can be added to
                ' the set being deleted until another set is opened.
                DETlvwSetDetail.Items.Clear()
                DETcboReportType.SelectedText = ""
                DETcboReportType.SelectedValue = ""
                DETcboReportType.SelectedIndex = -1
                DETtxtQTY.Text = ""
                'Do delete
                'Load the data based upon the original selection
                'in the summary list view (this will automatically
                'populate the DS_tbl_TEMPLATE_PRINT_SET2 dataset
                'for us.
                Dim xReturn As Integer
                Dim xItems As Integer
                ' Reloading by name fills DS2 with every stored row of the set, whatever DS2 held
                ' before, because the load clears the dataset first.
                Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET2, "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET", " WHERE PRINT_SET_NAME = '" & Replace(SUMlvwSetSummary.SelectedItems.Item(0).Text, "'", "''") & "'")
                xReturn = 0
                ' The count is taken once, before any row is marked.
                xItems = BindingContext.Item(DS_tbl_TEMPLATE_PRINT_SET2, "tbl_TEMPLATE_PRINT_SET").Count
                Do While xReturn < xItems
                    ' Delete on rows loaded from the database only marks them Deleted and leaves
                    ' them in the table, so each index still points at the next row; for a set of
                    ' three rows, indexes 0, 1 and 2 are each marked once and the save sends three
                    ' deletes.
                    DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET(xReturn).Delete()
                    xReturn += 1
                Loop
                ' Save
                Save_tbl_TEMPLATE_PRINT_SET()

                ' Refresh the summary data and listview.
                Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET1, "SELECT PRINT_SET_NAME FROM tbl_TEMPLATE_PRINT_SET", " GROUP BY PRINT_SET_NAME")

                ' The summary query ran again just above, so the deleted name no longer appears;
                ' the detail list is not rebuilt here and stays cleared.
                SUMFillListView()
                XProcessCount -= 1
                If XProcessCount > 0 Then
                Else
                    XProcessCount = 0
                    WorkingBit = False
                    xProcessing = Nothing
                    GC.Collect()
                End If
            End If
        Else
            'OK, Nothing is selected!
            MsgBox("Please select a Print Set to delete.", MsgBoxStyle.OkOnly, "Delete Print Set")
        End If
    End Sub
#End Region

#Region "ListView Details Add"
    Private Sub DETbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DETbtnAdd.Click
        ' This subroutine adds the currently selected report
        ' (friendly name) and print quantity to a Set. The
        ' friendly name is mapped to an actual report name when
        ' printed.
        ' NOTE: Please ensure that the friendly name is in the
        '       mapping list for GetReportName
        WorkingBit = True
        ' Here the busy count is raised outside the Try and lowered after it, so it is unwound
        ' even when an error is caught.
        XProcessCount += 1
        Dim xProcessing As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcessing.Start()
        End If
        Try
            Dim xCR As String = ""
            Dim xCRRPT As String = ""
            Dim xFriendly As String = ""
            Dim xSetName As String = ""
            ' xQty is only read after the quantity checks below pass.
            Dim xQty As Integer
            Dim xCheck As Boolean
            Dim xReturn As Boolean
            'Get values and insert record into underlying DS
            'table. This will eventually get written out to the
            'database as well.

            'Set Name (should be present, but check for
            'backdoor set 
            'access
            If txtSetName.Text <> "" Then
                'Set Name OK
                xSetName = txtSetName.Text
                ' xCheck gates each later stage, so only the first failed check shows a message
                ' and nothing is stored.
                xCheck = True
            Else
                'Invalid Set Name
                xCheck = False
                ' ProcessingPause is held up only while each warning box is open.
                ProcessingPause = True
                MsgBox("Print Set name cannot be blank.", MsgBoxStyle.OkOnly, "Add Report to Print Set")
                ProcessingPause = False
            End If
            'Now test to see if the QTY is valid
            If xCheck Then
                ' Checks run in order: blank, then not numeric, then not above zero.
                Select Case DETtxtQTY.Text
                    Case Is = ""
                        'Blank
                        xCheck = False
                        ProcessingPause = True
                        MsgBox("QTY cannot be blank, please enter the number of prints you want.", MsgBoxStyle.OkOnly, "Add Report to Print Set")
                        ProcessingPause = False
                    Case Else
                        'Not Blank
                        If IsNumeric(DETtxtQTY.Text) Then
                            'Numeric
                            xQty = CInt(DETtxtQTY.Text)
                            ' CInt rounds before this test, so "0.4" becomes 0 and is rejected,
                            ' while "2.5" becomes 2 under banker's rounding and is accepted; a
                            ' number too large for Integer makes CInt throw, which lands in the
                            ' outer Catch and shows the error box.
                            If xQty > 0 Then
                                'Positive Non-Zero Valid Number
                                xCheck = True
                            Else
                                'Negative or Zero, Invalid Number
                                xCheck = False
                                ProcessingPause = True
                                MsgBox("QTY must be greater than zero.", MsgBoxStyle.OkOnly, "Add Report to Print Set")
                                ProcessingPause = False
                            End If
                        Else
                            'Not Numeric
                            xCheck = False
                            ProcessingPause = True
                            MsgBox("QTY must be a Number.", MsgBoxStyle.OkOnly, "Add Report to Print Set")
                            ProcessingPause = False
                        End If
                End Select
            End If
            If xCheck Then
                'Report Name 
                'Translation
                'OK, all values are valid... get the real report 
                '   name based upon the Friendly DET cbo list
                Select Case DETcboReportType.Text
                    ' Empty text covers the blank separator entries in the dropdown as well as no
                    ' selection at all.
                    Case Is = ""
                        'Do Nothing
                        xCheck = False
                        ProcessingPause = True
                        MsgBox("Invalid report selected, please select a report to print.", MsgBoxStyle.OkOnly, "Add Report to Print Set")
                        ProcessingPause = False
                    ' Header texts are refused by exact match, so none can reach GetReportName.
                    Case Is = "-", "---<<< Print Sets >>>---", "---<<< State Forms >>>---", "---<<< TALVETIA Forms >>>---"
                        'Do Nothing
                        xCheck = False
                        ProcessingPause = True
                        MsgBox("Invalid report selected, please select a report to print.", MsgBoxStyle.OkOnly, "Add Report to Print Set")
                        ProcessingPause = False
                    Case Else
                        'OK to Translate
                        xFriendly = DETcboReportType.Text
                End Select
            End If
            If xCheck Then
                ' GetReportName serves only as a check here; the report names it returns are not
                ' stored.
                xReturn = GetReportName(xCR, xCRRPT, xFriendly)
                ' When the friendly name has no mapping, the handler ends quietly with no row
                ' added and no message.
                If xReturn Then
                    ' All Validations Succeeded
                    ' Add record to dataset
                    DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET.Addtbl_TEMPLATE_PRINT_SETRow(xSetName, xQty, xFriendly)
                    ' Do save
                    Save_tbl_TEMPLATE_PRINT_SET()
                    ' Repopulate Details ListView
                    DETFillListView()
                    ' Also, Repopulate Summary ListView, otherwise the
                    ' data is not all set
                    Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET1, "SELECT PRINT_SET_NAME FROM tbl_TEMPLATE_PRINT_SET",
                                                " GROUP BY PRINT_SET_NAME")
                    ' The summary is requeried before this fill so that a set whose first report
                    ' was just saved now appears in the summary list. The row added above carries
                    ' the friendly name rather than the .rpt name, and no PRINT_SET_ID was
                    ' supplied for it.
                    SUMFillListView()

                End If
            End If
        Catch ex As Exception
            ' Any error in validation, saving or refreshing is logged and shown here, and the busy
            ' count is still unwound below.
            AppendSB(Me.Name.ToString() & ": DET Add")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Always reached, whether the add succeeded, failed validation or threw.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
    End Sub

#End Region

#Region "ListView Details Remove"
    Private Sub DETbtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DETbtnRemove.Click
        ' Removes the selected report from the Print Set.
        If DETlvwSetDetail.SelectedItems.Count > 0 Then
            'Something is selected that can be deleted...
            'OK, do it
            'First, confirm the delete
            If MsgBox("Are you certain you want to remove this report: " & DETlvwSetDetail.SelectedItems(0).SubItems(2).Text & "?", MsgBoxStyle.YesNo, "Remove Report from Print Set") = MsgBoxResult.Yes Then
                ' Runs only after the user confirms; the prompt shows SubItems(2), the report name
                ' column.
                WorkingBit = True
                XProcessCount += 1
                Dim xProcessing As New ClassXProcessing(10)
                If XProcessCount > 1 Then
                Else
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    xProcessing.Start()
                End If
                Dim xSQL As String
                Dim xWHERE As String
                ' The name-based query is built while the selection still refers to the chosen
                ' row, because DS2 is about to be narrowed to that single row and the set name is
                ' needed afterwards to show the rest of the set.
                xSQL = "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET"
                xWHERE = " WHERE PRINT_SET_NAME = '" & Replace(DETlvwSetDetail.SelectedItems(0).SubItems(1).Text, "'", "''") & "'"
                ' Do delete
                ' Same method as summary version in SUMbtnDelete... 
                ' Load the data based upon the original selection
                ' in the details list view.
                Dim xReturn As Integer
                Dim xItems As Integer
                ' Now filter -BY THE UNIQUE ID- THAT IS ASSIGNED TO IT (and then held as the record ID).
                Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET2, "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET", " WHERE PRINT_SET_ID = " & CInt(DETlvwSetDetail.SelectedItems(0).Text))
                ' Normal Loop Item Removal
                xReturn = 0
                ' After the load by PRINT_SET_ID, taken from the item text as DETFillListView
                ' wrote it and passed through CInt so it is inserted as a number, DS2 holds that
                ' one row, so only this entry is deleted even when the set lists the same report
                ' twice.
                xItems = BindingContext.Item(DS_tbl_TEMPLATE_PRINT_SET2, "tbl_TEMPLATE_PRINT_SET").Count
                Do While xReturn < xItems
                    ' Rows marked Deleted stay in the table, so the index stays stable as in
                    ' SUMbtnDelete.
                    DS_tbl_TEMPLATE_PRINT_SET2.tbl_TEMPLATE_PRINT_SET(xReturn).Delete()
                    xReturn += 1
                Loop
                ' Save
                Save_tbl_TEMPLATE_PRINT_SET()
                ' Refresh details and summary data and
                ' listviews
                Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET2, xSQL, xWHERE)
                ' DS2 is reloaded with the whole set minus the removed row; when that was the last
                ' row the detail list comes back empty and the name drops out of the summary on
                ' the next lines.
                DETFillListView()
                Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET1, "SELECT PRINT_SET_NAME FROM tbl_TEMPLATE_PRINT_SET", " GROUP BY PRINT_SET_NAME")
                SUMFillListView()
                XProcessCount -= 1
                If XProcessCount > 0 Then
                Else
                    XProcessCount = 0
                    WorkingBit = False
                    xProcessing = Nothing
                    GC.Collect()
                End If
            End If
        Else
            'OK, Nothing is selected!
            MsgBox("Please select a report to remove.", MsgBoxStyle.OkOnly, "Remove Report from Print Set")
        End If
    End Sub

#End Region

#Region "Data - Load Local Template Print Sets"
    Private Sub Load_tbl_TEMPLATE_PRINT_SET(ByRef MyDS As DS_tbl_TEMPLATE_PRINT_SET, ByVal MySelect As String, ByVal MyWhere As String)
        Try
            ' Retry state lives in shared fields: DBLockedRetry counts attempts since the last
            ' prompt, DBLockedProceed says whether to keep trying, DBLocked keeps the loop running
            ' and DBLockedFail records that the load gave up.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Each pass tries one full load; the loop ends on success, on an error DBException
            ' does not accept, or when the user declines to keep waiting.
            While DBLocked
                Try
                    ' The query text is written into OleDbSelectCommand1 on each attempt, so a
                    ' retry repeats the same query.
                    OleDbSelectCommand1.CommandText = MySelect & MyWhere
                    ' Clearing first stops Fill from adding the new result on top of what the
                    ' dataset held before, so the dataset shows only the rows just queried.
                    MyDS.Clear()
                    ' The connection is opened only when closed; the Finally below closes it after
                    ' every attempt, successful or not.
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    Me.DA_tbl_TEMPLATE_PRINT_SET.Fill(MyDS)
                    ' The log notes a recovery only when at least one retry happened before this
                    ' success.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether the error counts as a lock
                    ' to retry; any other error stops the loop at once.
                    If DBException(ex.Message.ToString) Then
                        ' Worked count: failures one to five log "Retry 1 of 5" through "Retry 5
                        ' of 5"; the sixth finds DBLockedRetry at 5 and asks the user. Yes resets
                        ' the count so the cycle restarts at "Retry 1 of 5"; No ends the loop with
                        ' DBLockedFail set.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The loop spins while DBLockedPause is True; once it turns False the
                            ' flag is set True again so the next retry waits as well.
                            While DBLockedPause
                                'Wait...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString() & ": Load Print Set Template (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Non-lock errors are logged and end the loop with DBLockedFail set; they
                        ' do not reach the outer Catch, so no message box is shown for them.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags to their starting values so the next load or save begins
            ' from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Only errors raised outside the inner retry handling reach here, and these are both
            ' logged and shown to the user.
            AppendSB(Me.Name.ToString() & ": Load Print Set Template (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

#End Region

#Region "Data - Save Local Template Print Sets"
    Private Sub Save_tbl_TEMPLATE_PRINT_SET()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commits any edit still pending in controls bound to DS2 so it is included in
                    ' the changes below.
                    Me.BindingContext(Me.DS_tbl_TEMPLATE_PRINT_SET2, "tbl_TEMPLATE_PRINT_SET").EndCurrentEdit()
                    Dim ds2 As New DS_tbl_TEMPLATE_PRINT_SET
                    ' GetChanges returns only added, changed or deleted rows, or Nothing when
                    ' there are none, so a call after no change skips the database.
                    ds2 = Me.DS_tbl_TEMPLATE_PRINT_SET2.GetChanges
                    If Not (ds2 Is Nothing) Then
                        Try
                            Me.OleDbConnection1.Open()
                            ' Update sends inserts, updates and deletes for those rows; Merge then
                            ' copies the rows as they stand after Update back into DS2, and
                            ' AcceptChanges clears every row state so the same changes are not
                            ' sent again and rows marked Deleted leave the table.
                            Me.DA_tbl_TEMPLATE_PRINT_SET.Update(ds2)
                            Me.DS_tbl_TEMPLATE_PRINT_SET2.Merge(ds2)
                            Me.DS_tbl_TEMPLATE_PRINT_SET2.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString() & ": Save Print Set Template (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' The error is logged here and rethrown so the outer Catch can still
                            ' judge it a lock and retry.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    Else
                        'If DS is nothing, no database changes 
                        'were made so no update was necessary.
                    End If

                    ' Retry reporting, counting and the prompt after five retries work exactly as
                    ' traced in the load method.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' A lock on save repeats the whole sequence, including EndCurrentEdit and
                    ' GetChanges; AcceptChanges on DS2 is reached only after Update returns, so
                    ' the pending rows are still marked and are sent again.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Wait...
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Other errors are logged and stop the loop; DS2 then keeps its unsaved
                        ' row states.
                        AppendSB(Me.Name.ToString() & ": Save Print Set Template (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Resets the shared flags as after a load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached only by errors outside the retry handling, which are logged and shown.
            AppendSB(Me.Name.ToString() & ": Save Print Set Template (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

#End Region

#Region "ListView Double Click"
    'ListView Row Double Click

    Private Sub SUMlvwSetSummary_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SUMlvwSetSummary.DoubleClick
        'Display details for the Print Set name selected in the 
        'ListView.  Only the name was used to build the summary
        'listview, so we must retrieve all the detail records(s)
        'under the given name in order to display it in the DET
        'listview.
        'OK, is anything selected...?
        If SUMlvwSetSummary.SelectedItems.Count > 0 Then
            ' Same sequence as SUMbtnDetails_Click: busy count up, load DS2 by the selected name,
            ' fill the detail list, open or lock the panel, switch tabs and unwind the count.
            WorkingBit = True
            XProcessCount += 1
            Dim xProcessing As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcessing.Start()
            End If
            'Fill dataset with
            'the detail based upon selected name.
            Load_tbl_TEMPLATE_PRINT_SET(DS_tbl_TEMPLATE_PRINT_SET2, "SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET", " WHERE PRINT_SET_NAME = '" & Replace(SUMlvwSetSummary.SelectedItems(0).Text, "'", "''") & "'")

            'Fill the detail listview
            DETFillListView()
            'Enable the reportlistmgt panel if the data set has
            'rows.
            If BindingContext.Item(DS_tbl_TEMPLATE_PRINT_SET2, "tbl_TEMPLATE_PRINT_SET").Count >= 1 Then
                'Yes, enable and set print set name.
                DETpnlBase2.Enabled = True
                ' Mirrors SUMbtnDetails_Click; keep both handlers in step when changing either.
                txtSetName.Text = SUMlvwSetSummary.SelectedItems(0).Text
            Else
                'No records at all, 
                'leave disabled.
                DETpnlBase2.Enabled = False
                txtSetName.Text = ""
            End If
            'Advance the tab so the user can see the details
            'for the print set.
            TCMain.SelectedIndex = TPSetDetail.TabIndex
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                xProcessing = Nothing
                GC.Collect()
            End If
        Else
            'Do Nothing (user needs to select a report)
        End If
    End Sub

#End Region

#Region "Accept Button When Set Name is Changed"
    Private Sub txtSetName_TextChanged(sender As Object, e As EventArgs) Handles txtSetName.TextChanged
        ' Enter is tied to saving the name only while a new set is being named; after the name is
        ' saved the button is hidden and this handler leaves AcceptButton alone.
        If btnSaveName.Visible Then
            Me.AcceptButton = btnSaveName
        End If
    End Sub

#End Region

#Region "Accept Button When Report QTY is Changed"
    Private Sub DETtxtQTY_TextChanged(sender As Object, e As EventArgs) Handles DETtxtQTY.TextChanged
        ' Any typing in the quantity box makes Enter trigger DETbtnAdd, replacing the save button
        ' as the form's default.
        Me.AcceptButton = DETbtnAdd
    End Sub

#End Region

End Class
