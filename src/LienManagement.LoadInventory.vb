' Loads data from the database into the lien management form. One method looks up a tow company by
' name. The other loads the impound inventory, works out each vehicle's storage time and lien
' status under the rules for the current state, and fills the inventory list view. Both methods
' open OleDbConnection1 themselves and close it in a Finally block, and both clear their dataset
' before each fill. Load_Inventory shares the XProcessCount, WorkingBit and splash progress
' fields, so nested or overlapping loads start and stop the processing indicator only once.
Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True, and sets LoadOK to True, when at least one tbl_COMPANY_INFO row has exactly
    ''' this name. Otherwise both are False. On an exception RetBool keeps its initial False and
    ''' LoadOK is set to False, so callers can test either one.
    ''' </summary>
    Private Function LoadTowCoInvoice(ByVal CoTowName As String, ByRef LoadOK As Boolean) As Boolean

        Dim RetBool As Boolean = False

        ' The name is passed through SQLStringPrepSQL before it is placed inside the quoted
        ' literal, so the WHERE clause compares the whole name for equality.
        OleDbSelectCommand7.CommandText = "SELECT " & FieldList_tbl_COMPANY_INFO() & " FROM tbl_COMPANY_INFO WHERE COMPANY_NAME = '" & SQLStringPrepSQL(CoTowName) & "'"

        Try
            ' Clearing first means the row count below reflects only this lookup, not rows left
            ' over from an earlier call.
            DS_tbl_COMPANY_INFO1.Clear()

            OleDbConnection1.Open()
            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)

            ' The count comes from the dataset table through the form's binding context. Zero
            ' matching rows is a normal False result, not an error.
            If Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count > 0 Then
                RetBool = True
                LoadOK = True
            Else
                RetBool = False
                LoadOK = False
            End If

        Catch ex As Exception
            LoadOK = False
            AppendSB(Me.Name.ToString & ": LoadTowCoInvoice")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags are raised only while the modal message box is open, and they are
            ' lowered as soon as it is dismissed.
            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        Finally
            ' Runs on success and on error alike, so the shared connection is never left open by
            ' this method.
            OleDbConnection1.Close()
        End Try

        Return RetBool

    End Function

    ''' <summary>
    ''' Fills INVlvwImpoundList from tbl_IMPOUNDS and returns True only when the query returns at
    ''' least one row. parIsInInventory picks vehicles still in inventory (REMOVE_INVENTORY false)
    ''' or removed ones. parAndWhereClause narrows the query. parLienString filters the listed rows
    ''' by their computed status text.
    ''' </summary>
    Private Function Load_Inventory(ByVal parAndWhereClause As String, ByVal parLienString As String, ByVal parIsInInventory As Boolean) As Boolean
        Dim iI As Integer
        Dim iM As Integer
        Dim iC As Integer

        Dim LienStatusXX As String

        Dim dtStartX As Date
        Dim dtReleaseX As Date
        Dim dblRemoveX As Double
        Dim dtAuctionX As Date
        Dim strVethicle_license_stateX As String
        Dim dtGrossX As Date
        Dim dtNetx As Date

        ' WorkingBit stays True until the outermost call finishes and XProcessCount drops back to
        ' zero at the end of this method.
        WorkingBit = True

        ' The counter tracks nested loads, and only the first one starts the processing indicator.
        ' From 0 the count becomes 1 and the indicator starts. From 1 it becomes 2 and nothing
        ' starts. A negative count, for example -2, becomes -1 and is reset to 1, which repairs
        ' the count.
        XProcessCount += 1
        Dim ProcessRunning As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ProcessRunning.Start()
        End If

        AppendSB("Lien Management Console - Load Inventory")

        ' The function name holds the return value. It starts False, so any failure before the row
        ' count leaves it False.
        Load_Inventory = False

        If parIsInInventory = True Then
            ' The Boolean literal depends on the database type. "SQL" uses 0/1, while "MDE" and
            ' any other value use FALSE/TRUE. HOLD_TIME >= 0 always excludes negative hold times,
            ' and ordering by INVOICE_NUMBER sets the order of the list view.
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' parAndWhereClause is appended right after the closing parenthesis, so it
                    ' must be empty or start with " AND ...". Otherwise the SQL text is malformed
                    ' and the fill throws.
                    DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)" & parAndWhereClause & " ORDER BY INVOICE_NUMBER ASC"
                Case "SQL"
                    DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = 0) AND (HOLD_TIME >= 0)" & parAndWhereClause & " ORDER BY INVOICE_NUMBER ASC"
                Case Else
                    DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)" & parAndWhereClause & " ORDER BY INVOICE_NUMBER ASC"
            End Select
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = TRUE) AND (HOLD_TIME >= 0)" & parAndWhereClause & " ORDER BY INVOICE_NUMBER ASC"
                Case "SQL"
                    DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = 1) AND (HOLD_TIME >= 0)" & parAndWhereClause & " ORDER BY INVOICE_NUMBER ASC"
                Case Else
                    DA_Impounds.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = TRUE) AND (HOLD_TIME >= 0)" & parAndWhereClause & " ORDER BY INVOICE_NUMBER ASC"
            End Select
        End If

        Try
            ' Clearing the dataset keeps rows from a previous load out of both the count and the
            ' list.
            DS_IMP_Information1.Clear()

            OleDbConnection1.Open()
            DA_Impounds.Fill(DS_IMP_Information1)
            ' KeepDBConnectionOpen is True only from here to the Finally block, a span that covers
            ' the StateFillDataSet call. The Finally resets it even when an exception occurs.
            KeepDBConnectionOpen = True

            Call StateFillDataSet()

            ' If anything above throws, iC keeps its default of 0. The result stays False, the row
            ' loop is skipped, and the log records "0 Vehicles Found".
            iC = Me.BindingContext(DS_IMP_Information1, "tbl_IMPOUNDS").Count

            If iC > 0 Then
                Load_Inventory = True
            Else
                Load_Inventory = False
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadIMPInvoice")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True

            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            SplashPause = False
            ProcessingPause = False

        Finally
            KeepDBConnectionOpen = False
            OleDbConnection1.Close()
        End Try

        ' iC is the number of rows fetched. The number actually listed after filtering is iM,
        ' shown in INVlblCount.
        AppendSB(CStr(iC) & " Vehicles Found")

        If Load_Inventory Then
            Dim dblStorage As Double
            Dim LienStatusText As String = ""

            AppendSB("Examining Inventory (" & CStr(iC) & ")...")
            ' Progress starts at 1 and goes up once per row, so it ends one below the maximum.
            ' With 10 rows the maximum is 12 and the final progress is 11.
            SplashProgressMax = iC + 2
            SplashProgress = 1

            ' The button is reset because every item added below starts unchecked.
            INVbtnCheckToggle.Text = "Check All"
            ' The list is emptied and iM starts at 0. iM goes up exactly once per Add, so
            ' Items(iM) always refers to the item just added.
            INVlvwImpoundList.Items.Clear()
            iM = 0
            For iI = 0 To iC - 1
                ' These typed-row reads come before the inner Try. Only the state-specific
                ' calculation that follows is covered by its error handling.
                Dim strINVNumX As String = DS_IMP_Information1.tbl_IMPOUNDS(iI).INVOICE_NUMBER
                dtStartX = DS_IMP_Information1.tbl_IMPOUNDS(iI).IMPOUND_START
                dblRemoveX = DS_IMP_Information1.tbl_IMPOUNDS(iI).REMOVE_STORAGE
                dtReleaseX = DS_IMP_Information1.tbl_IMPOUNDS(iI).RELEASE_DATE
                dtAuctionX = DS_IMP_Information1.tbl_IMPOUNDS(iI).AUCTION_DATE
                strVethicle_license_stateX = DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_STATE
                dtGrossX = DS_IMP_Information1.tbl_IMPOUNDS(iI).IMPOUND_END
                dtNetx = DS_IMP_Information1.tbl_IMPOUNDS(iI).AVR_RETURNED
                Dim blnNSLX As Boolean = DS_IMP_Information1.tbl_IMPOUNDS(iI).NO_STORAGE_LIMIT
                Dim dblHoldTime As Double = DS_IMP_Information1.tbl_IMPOUNDS(iI).HOLD_TIME

                ' A failure in one vehicle's state calculation is logged and the loop goes on.
                ' That row is still listed, with the status "*Unknown".
                Try
                    ' StateName picks the rule set. CA, FL, TX and WA each have their own storage
                    ' calculation, and every other value uses the default functions.
                    Select Case StateName
                        Case "CA"
                            ' Single quotes in the invoice number are doubled for the DataTable
                            ' filter expression, so O'NEIL1 becomes 'O''NEIL1'. When a lien row
                            ' exists, each lien field is read from the first match, and the Select
                            ' is run again for every argument.
                            If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'").Length > 0 Then
                                ' In Santa Cruz county the storage time is measured from
                                ' IMPOUND_END (dtGrossX) rather than IMPOUND_START.
                                If CountyName = "SANTA CRUZ" Then
                                    dblStorage = CA_StorageTime(strINVNumX, dtGrossX, DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_INF1126_PRINT"), dblRemoveX, dtReleaseX, dtAuctionX, strVethicle_license_stateX, True, FooBarDate)
                                Else
                                    dblStorage = CA_StorageTime(strINVNumX, dtStartX, DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_INF1126_PRINT"), dblRemoveX, dtReleaseX, dtAuctionX, strVethicle_license_stateX, True, FooBarDate)
                                End If

                                ' The salvage value is converted to text and back with CDbl. A
                                ' value that cannot convert throws here, and the row falls through
                                ' to the "*Unknown" status set in the Catch block.
                                LienStatusXX = CA_LienStatus(CDbl(DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString), strINVNumX, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_INF1126_PRINT"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_INF1126_RETURN"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_STOP"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_LSU_CONTACTED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_STOP_CLEARED"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_DMV_RECORD"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_REG6xx_PRINT"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_LIEN_SALE_APPROVED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_LSA_DATE"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_ADVERTISE_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPPOSITION"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPPOSITION_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_COURT_ACTION_FILED"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_COURT_FILE_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPPOSITION_CLEARED"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_CLEAR_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_CLEAR_RELEASE"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_CLEAR_COURT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_CLEAR_CVC22851"),
                                                             DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_REQUEST_LS"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_REQUEST_LS_DATE"), dtAuctionX)

                                ' The text is built from the status code computed just above,
                                ' display mode 1, and three of the same lien row's fields.
                                LienStatusText = CA_LienStatusText(LienStatusXX, 1, dtAuctionX, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_REG6xx_PRINT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_DMV_RECORD"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(strINVNumX, "'", "''") & "'")(0)("CA_OPP_CLEAR_DATE"))
                            Else

                                ' With no CA lien row, storage is still computed, with #1/1/1901#
                                ' in place of the INF1126 print date, but no lien status is
                                ' derived.
                                If CountyName = "SANTA CRUZ" Then
                                    dblStorage = CA_StorageTime(strINVNumX, dtGrossX, DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString, #1/1/1901#, dblRemoveX, dtReleaseX, dtAuctionX, strVethicle_license_stateX, True, FooBarDate)
                                Else
                                    dblStorage = CA_StorageTime(strINVNumX, dtStartX, DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString, #1/1/1901#, dblRemoveX, dtReleaseX, dtAuctionX, strVethicle_license_stateX, True, FooBarDate)
                                End If

                                LienStatusText = "*Unknown"

                            End If
                        ' FL and TX compute storage only. Their status text is always "*Unknown".
                        Case "FL"
                            dblStorage = FL_StorageTime(strINVNumX, dtStartX, DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString, dblRemoveX, dtReleaseX, dtAuctionX, strVethicle_license_stateX, True, FooBarDate)
                            LienStatusText = "*Unknown"
                        Case "TX"
                            dblStorage = TX_StorageTime(strINVNumX, dtStartX, DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE.ToString, dblRemoveX, dtReleaseX, dtAuctionX, strVethicle_license_stateX, True, FooBarDate)
                            LienStatusText = "*Unknown"
                        ' WA measures from IMPOUND_END and AVR_RETURNED and honours the
                        ' no-storage-limit flag. The final status argument is True while the
                        ' vehicle is still in inventory, because REMOVE_INVENTORY is negated.
                        Case "WA"
                            dblStorage = WA_StorageTime(strINVNumX, dtGrossX, dtNetx, dblRemoveX, dtReleaseX, dtAuctionX, blnNSLX, True, FooBarDate)
                            LienStatusText = WA_LienStatusText(WA_LienStatus(dblHoldTime,
                                                    DS_IMP_Information1.tbl_IMPOUNDS(iI).PRINT_NOI,
                                                    DS_IMP_Information1.tbl_IMPOUNDS(iI).PRINT_AVR,
                                                    DS_IMP_Information1.tbl_IMPOUNDS(iI).PRINT_NOCAS,
                                                    dtReleaseX,
                                                    dtAuctionX,
                                                    dtNetx,
                                                    CDate(WA_AbandonedDate(dtGrossX, dblHoldTime, DS_IMP_Information1.tbl_IMPOUNDS(iI).PAYMENT_DEPOSIT)),
                                                    DS_IMP_Information1.tbl_IMPOUNDS(iI).PAYMENT_DEPOSIT,
                                                    Not DS_IMP_Information1.tbl_IMPOUNDS(iI).REMOVE_INVENTORY), 1)
                        ' The default status takes no row data, so every vehicle in an unlisted
                        ' state gets the same status text.
                        Case Else
                            dblStorage = Default_StorageTime(strINVNumX, dtGrossX, dblRemoveX, dtReleaseX, dtAuctionX, True, FooBarDate)
                            LienStatusText = Default_LienStatusText(Default_LienStatus(), 1)
                    End Select

                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": FillIMPFindView (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' LienStatusText is declared outside the loop, so without this reset a failed
                    ' row would show the previous row's status.
                    LienStatusText = "*Unknown"
                End Try

                ' An empty parLienString, or one matching the Like pattern "*Value*" (any text
                ' containing "Value"), lists every row. Any other value lists only rows whose
                ' status text equals it exactly. For example, "*Unknown" shows only rows whose
                ' status could not be determined.
                If (parLienString = "" Or parLienString Like "*Value*") Then
                    ' The item's own text is empty and serves as the checkbox column. The subitems
                    ' must be added in this order to line up with the list view's columns.
                    INVlvwImpoundList.Items.Add("")
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).INVOICE_NUMBER)
                    INVlvwImpoundList.Items(iM).SubItems.Add(LienStatusText)
                    ' GeneralDate formats the date using the current culture's date and time
                    ' format.
                    INVlvwImpoundList.Items(iM).SubItems.Add(FormatDateTime(DS_IMP_Information1.tbl_IMPOUNDS(iI).IMPOUND_START, DateFormat.GeneralDate))
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_NUMBER)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_MAKE)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_MODEL)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_VIN)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_YEAR)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_STATE)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_YEAR)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_BODY)
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_ENGINE_NUMBER)
                    INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).AGENCY_DAILY_RATE))
                    INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).AGENCY_HOURLY_RATE))
                    INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).PRIVATE_TOW))
                    INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).AGENCY_NAME)
                    INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE))
                    ' New items start unchecked, which matches the "Check All" caption set before
                    ' the loop.
                    INVlvwImpoundList.Items(iM).Checked = False
                    iM = iM + 1
                Else
                    ' The row gets exactly the same columns as the unfiltered branch above, so the
                    ' two blocks must be kept in step when columns change.
                    If LienStatusText = parLienString Then
                        INVlvwImpoundList.Items.Add("")
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).INVOICE_NUMBER)
                        INVlvwImpoundList.Items(iM).SubItems.Add(LienStatusText)
                        INVlvwImpoundList.Items(iM).SubItems.Add(FormatDateTime(DS_IMP_Information1.tbl_IMPOUNDS(iI).IMPOUND_START, DateFormat.GeneralDate))
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_NUMBER)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_MAKE)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_MODEL)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_VIN)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_YEAR)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_STATE)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_LICENSE_YEAR)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_BODY)
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).VEHICLE_ENGINE_NUMBER)
                        INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).AGENCY_DAILY_RATE))
                        INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).AGENCY_HOURLY_RATE))
                        INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).PRIVATE_TOW))
                        INVlvwImpoundList.Items(iM).SubItems.Add(DS_IMP_Information1.tbl_IMPOUNDS(iI).AGENCY_NAME)
                        INVlvwImpoundList.Items(iM).SubItems.Add(CStr(DS_IMP_Information1.tbl_IMPOUNDS(iI).SALVAGE_VALUE))
                        INVlvwImpoundList.Items(iM).Checked = False
                        iM = iM + 1
                    End If
                End If

                ' Progress advances for every row examined, whether or not the filter listed it.
                SplashProgress += 1
            Next iI
        End If

        ' iM is 0 when the load failed or returned no rows, because the loop never ran.
        INVlblCount.Text = CStr(iM)

        ' Called once after all of this load's AppendSB messages, including the per-row error
        ' entries from the loop.
        LogGSB()

        ' Only the outermost call, the one that brings the count to 0, clears WorkingBit, releases
        ' the indicator and forces a garbage collection. A nested call going from 2 to 1 leaves
        ' all of them in place. A count below zero is reset to 0.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ProcessRunning = Nothing
            GC.Collect()
        End If

    End Function

End Class
