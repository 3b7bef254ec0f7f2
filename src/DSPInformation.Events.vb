Option Strict Off
Option Explicit On

Partial Public Class DSPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the call DSPSQLCriteria with its lists (company, trucks, drivers, accounts, report
    ''' codes, linked files, reporting data) and opens the tab SubTPIndex.
    ''' </summary>
    Private Sub DSPInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before anything is loaded or bound, so every handler that tests SubFormLoading
        ' ignores the values that filling the form writes. It is cleared after the Try block, so
        ' it is reset even when loading fails.
        SubFormLoading = True
        ' Starts cleared so the first keystroke in any autocomplete box runs the completion.
        NoEvents = False
        Try
            ' The connection string is built from the global database settings, including
            ' gvUseArchive, before any loader runs, so the loads that follow use it.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

            ' The call number goes in as an OleDb positional parameter for the single ?, not as
            ' SQL text. If(DSPSQLCriteria, "") turns Nothing into an empty string, so the query
            ' then selects by an empty call number instead of failing.
            DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE CALL_NUMBER = ?"
            ' Clearing first leaves exactly one value for the one ? placeholder, whatever
            ' parameters the command already held.
            DA_tbl_DISPATCH.SelectCommand.Parameters.Clear()
            DA_tbl_DISPATCH.SelectCommand.Parameters.AddWithValue("CALL_NUMBER", If(DSPSQLCriteria, ""))
            ' Only the call's linked files of type 'DSP' are selected, keyed by the same criteria
            ' value as the dispatch row.
            DA_tbl_LINKED_FILES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LINKED_FILES() & " FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = ? AND LINKED_FILE_TYPE = 'DSP'"
            DA_tbl_LINKED_FILES.SelectCommand.Parameters.Clear()
            DA_tbl_LINKED_FILES.SelectCommand.Parameters.AddWithValue("LINKED_FILE_INVOICE_NUMBER", If(DSPSQLCriteria, ""))

            ' The lookup tables are filled before BindLists and FillCombo, so the bound lists and
            ' the autocomplete lists have rows to show.
            Load_tbl_COMPANY_INFO()
            Load_tbl_TRUCK()
            Load_tbl_EMPLOYEE()
            Load_tbl_BILLING()
            Load_tbl_PROPERTY()
            Load_tbl_REPORT_CODES()
            Load_tbl_DISPATCH()
            Load_tbl_LINKED_FILES()
            BindLists(Me)

            ' The lists of the autocomplete boxes.
            FillCombo(TOWcboTruck, DS_tbl_TRUCK2.tbl_TRUCK, "TRUCK_NUMBER")
            ' FillCombo adds one item per table row in row order, so a box's item index is the row
            ' index in the table it was filled from.
            FillCombo(TOWcboDriver, DS_tbl_EMPLOYEE2.tbl_EMPLOYEE, "EMPLOYEE_CODE")
            ' The three account boxes share the BILLING_NAME list and the three property boxes
            ' share the PROPERTY_NAME list. Each box still gets its own item copy, so typing in
            ' one does not move another.
            For Each cbo As ComboBox In New ComboBox() {TOWcboCAMPickup, TOWcboCAMDrop, TOWcboLoadCAM}
                FillCombo(cbo, DS_tbl_BILLING2.tbl_BILLING, "BILLING_NAME")
            Next
            For Each cbo As ComboBox In New ComboBox() {TOWcboPAMPickup, TOWcboPAMDrop, TOWcboLoadPAM}
                FillCombo(cbo, DS_tbl_PROPERTY2.tbl_PROPERTY, "PROPERTY_NAME")
            Next

            ' Runs only when the call was found. With no dispatch row, the header, status and
            ' reporting data keep their designer values.
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Count > 0 Then
                ' Row 0 is taken as the call because the select filters on a single CALL_NUMBER.
                Dim CallNumber As String = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString
                lblDispatchCallNumber.Text = CallNumber
                txtInvoiceNumber.Text = CallNumber
                cboCurrentStatus.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS.ToString
                ' Reporting-code data of the call; a call without one gets its row here.
                If Load_tbl_RC_DATA(" WHERE RC_DATA_DSP_CALL = '" & Replace(CallNumber, "'", "''") & "'") = 0 Then
                    ' The new row gets the same placeholders NoNulls uses: "." for text, 1/1/1901,
                    ' False and 0.0. It stays an added, unsaved row until a save of the RC data
                    ' sends it through GetChanges.
                    DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", ".", ".", CallNumber, False, ".", ".", ".", ".", ".", CDate("1/1/1901"), False, ".", ".", 0.0)
                End If
                ' Copied while SubFormLoading is still true, so TOWcboCondition_TextChanged does
                ' not write the condition back into the row.
                TOWcboCondition.Text = TOWlblDataCondition.Text
            End If
            ' The file list is built from the linked-file rows just loaded.
            FillFileListView()

            ' Security: view-only users cannot save.
            If Security_Activate And Not Security_Dispatch_Edit Then btnApply.Enabled = False
            ' The counters are set from the loaded text here, so they are right even when loading
            ' raised no TextChanged for these boxes.
            MSClblCount.Text = TOWtxtComments.TextLength.ToString
            VEHlblVINCount.Text = VEHtxtVINDecode.TextLength.ToString
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both flags are held true only while the modal message box is open, then cleared.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' From here on, the mirror and autocomplete handlers respond to changes.
        SubFormLoading = False
        ' The tab is chosen once the form shows (Timer1.Tick).
        Timer1.Interval = 100
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped first, so the tick acts only once per load.
        Timer1.Stop()
        ' A negative or too-large SubTPIndex leaves the default tab. For example, -1 or 9 with
        ' five tabs fails the range test and changes nothing.
        If SubTPIndex >= 0 And SubTPIndex < tbcMain.TabPages.Count Then tbcMain.SelectedIndex = SubTPIndex
    End Sub

    ''' <summary>
    ''' Any earlier items are replaced. Each value is added as its ToString, so a DBNull cell
    ''' becomes an empty item.
    ''' </summary>
    Private Sub FillCombo(ByVal cbo As ComboBox, ByVal tbl As DataTable, ByVal column As String)
        cbo.Items.Clear()
        For Each row As DataRow In tbl.Rows
            cbo.Items.Add(row(column).ToString)
        Next
    End Sub

#Region " Autocomplete "
    ''' <summary>
    ''' Finds the first item of cbo that starts with the typed text. SelLoc is its index (-2 when
    ''' the text is empty or nothing matches), SelText the item, SelStart the typed length and
    ''' TypedText the typed text.
    ''' </summary>
    Private Sub AutoComplete(ByVal cbo As ComboBox, ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        ' The box's current text is the typed text, read once before any search.
        Dim Typed As String = cbo.Text
        ' Set before the empty check, so both empty text and no match return -2. SelText, SelStart
        ' and TypedText then keep the values the caller passed in.
        SelLoc = -2
        If Typed = "" Then Exit Sub
        ' The scan runs in list order and the first prefix match wins, so with duplicate or
        ' overlapping names the earliest item is chosen.
        For i As Integer = 0 To cbo.Items.Count - 1
            ' The ordinal, case-insensitive test means "abc" matches "ABC MOTORS". This gives
            ' SelLoc 0 if it is first, SelText "ABC MOTORS", SelStart 3 and TypedText "abc".
            If cbo.Items(i).ToString.StartsWith(Typed, StringComparison.OrdinalIgnoreCase) Then
                SelLoc = i
                SelText = cbo.Items(i).ToString
                SelStart = Typed.Length
                TypedText = Typed
                ' When the typed text is the whole item, TypedText takes the item's casing. Typing
                ' "abc motors" then makes SelText = TypedText true in the caller, which moves
                ' focus on.
                If SelText.Length = Typed.Length Then TypedText = SelText
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each wrapper ties AutoComplete to one box, so the TextChanged handlers call a box-specific
    ''' name with the same four ByRef outputs.
    ''' </summary>
    Private Sub cboCAMPickup(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboCAMPickup, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboCAMDrop(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboCAMDrop, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboLoadCAM(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboLoadCAM, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboPAMPickup(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboPAMPickup, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboPAMDrop(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboPAMDrop, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboLoadPAM(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboLoadPAM, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboTruck(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboTruck, SelLoc, SelText, SelStart, TypedText)
    End Sub

    Private Sub cboDriver(ByRef SelLoc As Integer, ByRef SelText As String, ByRef SelStart As Integer, ByRef TypedText As String)
        AutoComplete(TOWcboDriver, SelLoc, SelText, SelStart, TypedText)
    End Sub
#End Region

#Region " Truck, driver, company, status "
    Private Sub TOWchkTruck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkTruck.CheckedChanged
        ' Unchecking disables the box. Its LostFocus lookup also exits while the check box is
        ' clear.
        TOWcboTruck.Enabled = TOWchkTruck.Checked
    End Sub

    Private Sub TOWchkDriver_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkDriver.CheckedChanged
        TOWcboDriver.Enabled = TOWchkDriver.Checked
    End Sub

    ''' <summary>The chosen truck becomes the call's TRUCK_NUMBER (TOWlblTruckNumber is bound to it).</summary>
    Private Sub TOWcboTruck_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboTruck.SelectionChangeCommitted
        ' A negative index means nothing is chosen, and SelectedItem would be Nothing below.
        If TOWcboTruck.SelectedIndex < 0 Then Exit Sub
        ' Moves the binding position of the truck table to the chosen list index, so controls
        ' bound to that table show the chosen row.
        BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Position = TOWcboTruck.SelectedIndex
        TOWlblTruckNumber.Text = TOWcboTruck.SelectedItem.ToString
        ' A label never validates, so the value is also put in the row.
        If DS_tbl_DISPATCH1.tbl_DISPATCH.Count > 0 Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER = TOWlblTruckNumber.Text
    End Sub

    ''' <summary>The chosen employee becomes the call's EMPLOYEE_CODE (TOWlblDriverName is bound to it).</summary>
    Private Sub TOWcboDriver_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboDriver.SelectionChangeCommitted
        If TOWcboDriver.SelectedIndex < 0 Then Exit Sub
        BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = TOWcboDriver.SelectedIndex
        TOWlblDriverName.Text = TOWcboDriver.SelectedItem.ToString
        ' Same as the truck case: the label is set by code, so the dispatch row is written
        ' directly when a call row exists.
        If DS_tbl_DISPATCH1.tbl_DISPATCH.Count > 0 Then DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE = TOWlblDriverName.Text
    End Sub

    Private Sub TOWlblTruckNumberData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblTruckNumberData.TextChanged
        ' Mirrors the bound data label only after loading and only while the driver-style check
        ' box for trucks is on, so a position change from elsewhere does not overwrite the shown
        ' truck when it is off.
        If SubFormLoading Or Not TOWchkTruck.Checked Then Exit Sub
        TOWlblTruckNumber.Text = TOWlblTruckNumberData.Text
    End Sub

    Private Sub TOWlblDriverNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblDriverNameData.TextChanged
        ' Same rule as the truck mirror, gated by TOWchkDriver.
        If SubFormLoading Or Not TOWchkDriver.Checked Then Exit Sub
        TOWlblDriverName.Text = TOWlblDriverNameData.Text
    End Sub

    Private Sub cboCompany_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.SelectionChangeCommitted
        ' The name and tax rate are read from labels bound to the company table, which the
        ' committed selection has already moved.
        lblCompanyName.Text = lblCompanyNameData.Text
        TOWtxtTaxRate.Text = lblTaxRateData.Text
    End Sub

    Private Sub lblCompanyNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCompanyNameData.TextChanged
        ' During loading the bound labels change as data arrives, and these copies are skipped.
        If SubFormLoading Then Exit Sub
        lblCompanyName.Text = lblCompanyNameData.Text
        TOWtxtTaxRate.Text = lblTaxRateData.Text
    End Sub

    ''' <summary>The status list writes CURRENT_STATUS through the bound lblTimeCurrentStatus.</summary>
    Private Sub cboCurrentStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrentStatus.TextChanged
        If SubFormLoading Then Exit Sub
        ' The inequality test stops the two TextChanged handlers from feeding each other. After
        ' the label takes the combo's text, its own handler sees equal text and does nothing.
        If lblTimeCurrentStatus.Text <> cboCurrentStatus.Text Then lblTimeCurrentStatus.Text = cboCurrentStatus.Text
    End Sub

    Private Sub lblTimeCurrentStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTimeCurrentStatus.TextChanged
        ' This handler has no SubFormLoading test, so the status bound during loading still
        ' reaches the combo.
        If cboCurrentStatus.Text <> lblTimeCurrentStatus.Text Then cboCurrentStatus.Text = lblTimeCurrentStatus.Text
    End Sub

    Private Sub chkModifyTimes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkModifyTimes.CheckedChanged
        ' All five time pickers are enabled or disabled together by one check box.
        For Each dtp As DateTimePicker In New DateTimePicker() {dtpCallTime, dtpEstPickupTime, dtpActPickUpTime, dtpActDropTime, dtpDepartureTime}
            dtp.Enabled = chkModifyTimes.Checked
        Next
    End Sub
#End Region

#Region " Accounts (CAM) and properties (PAM) "
    Private Sub TOWchkCAMPickup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkCAMPickup.CheckedChanged
        TOWcboCAMPickup.Enabled = TOWchkCAMPickup.Checked
        ' Checking the account box unchecks the property box, whose handler then disables its own
        ' box. Unchecking changes nothing else, so both may be off, but never both on.
        If TOWchkCAMPickup.Checked Then TOWchkPAMPickup.Checked = False
    End Sub

    Private Sub TOWchkPAMPickup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkPAMPickup.CheckedChanged
        TOWcboPAMPickup.Enabled = TOWchkPAMPickup.Checked
        ' Setting the other box to False raises its CheckedChanged, which acts only when Checked
        ' is True, so the pair does not loop.
        If TOWchkPAMPickup.Checked Then TOWchkCAMPickup.Checked = False
    End Sub

    Private Sub TOWchkCAMDrop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkCAMDrop.CheckedChanged
        TOWcboCAMDrop.Enabled = TOWchkCAMDrop.Checked
        If TOWchkCAMDrop.Checked Then TOWchkPAMDrop.Checked = False
    End Sub

    Private Sub TOWchkPAMDrop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkPAMDrop.CheckedChanged
        TOWcboPAMDrop.Enabled = TOWchkPAMDrop.Checked
        If TOWchkPAMDrop.Checked Then TOWchkCAMDrop.Checked = False
    End Sub

    Private Sub TOWchkLoadCAM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkLoadCAM.CheckedChanged
        TOWcboLoadCAM.Enabled = TOWchkLoadCAM.Checked
    End Sub

    Private Sub TOWchkLoadPAM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkLoadPAM.CheckedChanged
        TOWcboLoadPAM.Enabled = TOWchkLoadPAM.Checked
    End Sub

    ''' <summary>Copies an account's or property's address into the pickup or drop fields.</summary>
    Private Sub SetLocation(ByVal IsPickup As Boolean, ByVal Name As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Zip As String)
        ' IsPickup picks which set of five fields is written. All five are always written
        ' together, including empty values.
        If IsPickup Then
            TOWtxtPickupLocation.Text = Name : TOWtxtPickupAddress.Text = Address
            TOWtxtPickupCity.Text = City : TOWtxtPickupState.Text = State : TOWtxtPickupZip.Text = Zip
        Else
            TOWtxtDropLocation.Text = Name : TOWtxtDropAddress.Text = Address
            TOWtxtDropCity.Text = City : TOWtxtDropState.Text = State : TOWtxtDropZip.Text = Zip
        End If
    End Sub

    Private Sub TOWlblCAMPickupName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblCAMPickupName.TextChanged
        ' Copies only after loading and only while the account pickup check box is on. Name is
        ' watched because it changes whenever the bound account row changes.
        If SubFormLoading Or Not TOWchkCAMPickup.Checked Then Exit Sub
        SetLocation(True, TOWlblCAMPickupName.Text, TOWlblCAMPickupAddress.Text, TOWlblCAMPickupCity.Text, TOWlblCAMPickupState.Text, TOWlblCAMPickupZip.Text)
    End Sub

    Private Sub TOWlblCAMDropName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblCAMDropName.TextChanged
        ' Same as the pickup copy, but for the drop fields and TOWchkCAMDrop.
        If SubFormLoading Or Not TOWchkCAMDrop.Checked Then Exit Sub
        SetLocation(False, TOWlblCAMDropName.Text, TOWlblCAMDropAddress.Text, TOWlblCAMDropCity.Text, TOWlblCAMDropState.Text, TOWlblCAMDropZip.Text)
    End Sub

    Private Sub TOWlblPAMPickupName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblPAMPickupName.TextChanged
        ' Property rows fill the same pickup fields as accounts. Only one of the two check boxes
        ' can be on, so only one source copies at a time.
        If SubFormLoading Or Not TOWchkPAMPickup.Checked Then Exit Sub
        SetLocation(True, TOWlblPAMPickupName.Text, TOWlblPAMPickupAddress.Text, TOWlblPAMPickupCity.Text, TOWlblPAMPickupState.Text, TOWlblPAMPickupZip.Text)
    End Sub

    Private Sub TOWlblPAMDropName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblPAMDropName.TextChanged
        If SubFormLoading Or Not TOWchkPAMDrop.Checked Then Exit Sub
        SetLocation(False, TOWlblPAMDropName.Text, TOWlblPAMDropAddress.Text, TOWlblPAMDropCity.Text, TOWlblPAMDropState.Text, TOWlblPAMDropZip.Text)
    End Sub

    Private Sub BILcboBillingName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILcboBillingName.SelectionChangeCommitted
        ' The combo text becomes the billing name when the user commits a choice.
        BILtxtBillingName.Text = BILcboBillingName.Text
    End Sub

    Private Sub BILlblBillingNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILlblBillingNameData.TextChanged
        ' The Focused test lets the bound name overwrite the text box only while the user is in
        ' the billing combo, so binding moves caused elsewhere leave a typed name alone.
        If SubFormLoading Or Not BILcboBillingName.Focused Then Exit Sub
        BILtxtBillingName.Text = BILlblBillingNameData.Text
    End Sub
#End Region

#Region " Reporting codes "
    Private Sub TOWchkPDCode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkPDCode.CheckedChanged
        TOWcboPDCode.Enabled = TOWchkPDCode.Checked
    End Sub

    Private Sub TOWchkReasonCode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkReasonCode.CheckedChanged
        TOWcboReasonCode.Enabled = TOWchkReasonCode.Checked
    End Sub

    Private Sub TOWchkAccountRef_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkAccountRef.CheckedChanged
        TOWcboAccountRef.Enabled = TOWchkAccountRef.Checked
    End Sub

    ''' <summary>
    ''' One handler serves three events: a new list choice, a change of the bound code label, and
    ''' the check box being toggled. In each case the bound code is copied only while the check box
    ''' is on.
    ''' </summary>
    Private Sub TOWcboPDCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPDCode.SelectedIndexChanged, TOWlblDataPDCode.TextChanged, TOWchkPDCode.CheckedChanged
        If SubFormLoading Or Not TOWchkPDCode.Checked Then Exit Sub
        TOWtxtPDCode.Text = TOWlblDataPDCode.Text
    End Sub

    ''' <summary>
    ''' Same three-event rule for the reason code.
    ''' </summary>
    Private Sub TOWcboReasonCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboReasonCode.SelectedIndexChanged, TOWlblDataReasonCode.TextChanged, TOWchkReasonCode.CheckedChanged
        If SubFormLoading Or Not TOWchkReasonCode.Checked Then Exit Sub
        TOWtxtReasonCode.Text = TOWlblDataReasonCode.Text
    End Sub

    ''' <summary>
    ''' Same three-event rule for the account reference.
    ''' </summary>
    Private Sub TOWcboAccountRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboAccountRef.SelectedIndexChanged, TOWlblDataAccountRef.TextChanged, TOWchkAccountRef.CheckedChanged
        If SubFormLoading Or Not TOWchkAccountRef.Checked Then Exit Sub
        TOWtxtAccountRef.Text = TOWlblDataAccountRef.Text
    End Sub

    ''' <summary>The condition list writes RC_DATA_CONDITION through the bound TOWlblDataCondition.</summary>
    Private Sub TOWcboCondition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCondition.TextChanged
        If SubFormLoading Then Exit Sub
        ' The bound label takes the text first. EndCurrentEdit then pushes it into the current RC
        ' data row.
        TOWlblDataCondition.Text = TOWcboCondition.Text
        BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").EndCurrentEdit()
        ' The row value is cut to 10 characters. For example, "NOT RUNNING" is stored as "NOT
        ' RUNNIN". The Count test skips this when no RC data row exists.
        If DS_tbl_RC_DATA1.tbl_RC_DATA.Count > 0 Then DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_CONDITION = Microsoft.VisualBasic.Left(TOWcboCondition.Text, 10)
    End Sub
#End Region

#Region " Vehicle "
    Private Sub TOWtxtPlate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtPlate.TextChanged
        ' The plate typed on the tow tab is mirrored to the vehicle tab on every change.
        VEHtxtLicensePlateNumber.Text = TOWtxtPlate.Text
    End Sub

    Private Sub TOWtxtPlateState_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtPlateState.TextChanged
        VEHtxtLicensePlateState.Text = TOWtxtPlateState.Text
    End Sub

    Private Sub VEHtxtVINDecode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtVINDecode.TextChanged
        ' The count and the VEHtxtVIN copy both follow each edit, including the clearing done by
        ' VEHbtnClearVIN_Click.
        VEHlblVINCount.Text = VEHtxtVINDecode.TextLength.ToString
        VEHtxtVIN.Text = VEHtxtVINDecode.Text
    End Sub

    ''' <summary>Decodes the VIN through the services (AzureServices.DecodeVin) into the decode labels.</summary>
    Private Sub VEHbtnDecodeVIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHbtnDecodeVIN.Click
        Dim strMake As String = "", strModel As String = "", strYear As String = "", strBody As String = "", strValid As String = ""
        ' Trimmed first, so surrounding spaces do not count toward the 17-character test.
        Dim VIN As String = VEHtxtVINDecode.Text.Trim
        If VIN.Length <> 17 Then
            ProcessingPause = True
            MsgBox("VIN decoder will only decode Post-1980 Vehicle Identification Numbers of 17 digits.", MsgBoxStyle.OkOnly, "Invalid VIN")
            ProcessingPause = False
            Exit Sub
        End If
        ' Upper-casing first means a lower-case i, o or q is rejected too.
        If VIN.ToUpper.IndexOfAny(New Char() {"I"c, "O"c, "Q"c}) >= 0 Then
            ProcessingPause = True
            MsgBox("Invalid Character Detected! VIN Cannot Contain the Letters 'I', 'O' or 'Q'.", MsgBoxStyle.OkOnly, "Invalid VIN")
            ProcessingPause = False
            Exit Sub
        End If
        Try
            Dim vinService As New TowAdminGlobal_NoObfuscate.AzureServices
            ' The five outputs are filled ByRef by DecodeVin. They start empty, so an output left
            ' unset shows as an empty label.
            vinService.DecodeVin(VIN, strMake, strModel, strYear, strBody, strValid)
            VEHlblVINDecodeMakeInfo.Text = strMake
            VEHlblVINDecodeModelInfo.Text = strModel
            VEHlblVINDecodeYearInfo.Text = strYear
            VEHlblVINDecodeBodyInfo.Text = strBody
            ' Only the exact strings "TRUE" and "FALSE" count as a result. Anything else,
            ' including an empty string, is reported as not performed.
            Select Case strValid
                Case "TRUE" : VEHlblVINDecodeValidVIN.Text = "VIN Passed Validation"
                Case "FALSE" : VEHlblVINDecodeValidVIN.Text = "VIN did NOT Pass Validation"
                Case Else : VEHlblVINDecodeValidVIN.Text = "VIN Validation Could not be Performed!"
            End Select
            ' When the use-VIN option is already on, the decoded values go straight into the
            ' vehicle fields.
            If VEHradUseVIN.Checked Then UseDecodedVIN()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DecodeVIN")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    Private Sub UseDecodedVIN()
        ' Each field is replaced only by a decoded value that is neither empty nor "UNKNOWN", so a
        ' partial decode keeps the existing make, model, year or body.
        If VEHlblVINDecodeMakeInfo.Text <> "" And VEHlblVINDecodeMakeInfo.Text <> "UNKNOWN" Then TOWtxtMake.Text = VEHlblVINDecodeMakeInfo.Text
        If VEHlblVINDecodeModelInfo.Text <> "" And VEHlblVINDecodeModelInfo.Text <> "UNKNOWN" Then TOWtxtModel.Text = VEHlblVINDecodeModelInfo.Text
        If VEHlblVINDecodeYearInfo.Text <> "" And VEHlblVINDecodeYearInfo.Text <> "UNKNOWN" Then TOWtxtYear.Text = VEHlblVINDecodeYearInfo.Text
        If VEHlblVINDecodeBodyInfo.Text <> "" And VEHlblVINDecodeBodyInfo.Text <> "UNKNOWN" Then VEHtxtBody.Text = VEHlblVINDecodeBodyInfo.Text
    End Sub

    Private Sub VEHradUseVIN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHradUseVIN.CheckedChanged
        ' During loading, the bound radio state must not overwrite the loaded vehicle fields.
        If SubFormLoading Then Exit Sub
        If VEHradUseVIN.Checked Then UseDecodedVIN()
    End Sub

    Private Sub VEHradUseVINno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHradUseVINno.CheckedChanged
        ' The manual make, model and year boxes are editable only while the decoded VIN is not
        ' used.
        VEHtxtMake.Enabled = VEHradUseVINno.Checked
        VEHtxtModel.Enabled = VEHradUseVINno.Checked
        VEHtxtYear.Enabled = VEHradUseVINno.Checked
    End Sub

    Private Sub VEHbtnClearVIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHbtnClearVIN.Click
        ' Clearing the text raises VEHtxtVINDecode_TextChanged, which also resets the count to 0
        ' and empties VEHtxtVIN.
        VEHtxtVINDecode.Text = ""
        For Each lbl As Label In New Label() {VEHlblVINDecodeMakeInfo, VEHlblVINDecodeModelInfo, VEHlblVINDecodeYearInfo, VEHlblVINDecodeBodyInfo, VEHlblVINDecodeValidVIN}
            lbl.Text = ""
        Next
    End Sub
#End Region

#Region " Tabs, comments, directions, printing, sending "
    Private Sub TOWtxtComments_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtComments.TextChanged
        MSClblCount.Text = TOWtxtComments.TextLength.ToString
    End Sub

    Private Sub TPTowInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPTowInfo.VisibleChanged
        ' Focus moves only when the tab is shown after loading, so selecting the start tab in
        ' Timer1_Tick also focuses its first field.
        If TPTowInfo.Visible And Not SubFormLoading Then TOWtxtContactName.Focus()
    End Sub

    Private Sub TPBillingInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPBillingInfo.VisibleChanged
        If TPBillingInfo.Visible And Not SubFormLoading Then BILtxtBillingName.Focus()
    End Sub

    ''' <summary>As the Standard Tow screen: with the mapping service gone, directions.txt says so.</summary>
    Private Sub TOWbtnDirections_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWbtnDirections.Click
        Try
            Dim AzureLoader As New TowAdminGlobal_NoObfuscate.AzureServices
            ' An empty portal answer is treated as no Internet connection, and nothing is written.
            If AzureLoader.GetPortal() = "" Then
                ProcessingPause = True
                MsgBox("The Tow Administrator was unable to connect to the Internet. Please go to the Internet tab for more information.")
                ProcessingPause = False
                Exit Sub
            End If
            ' The file sits in the current directory and is overwritten on each click.
            Dim FileName As String = CurDir().ToString & "\directions.txt"
            System.IO.File.WriteAllText(FileName, "Service Unavailable")
            OpenFileForViewing(FileName)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DrivingDirections")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    Private Sub TOWbtnDistance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWbtnDistance.Click
        ProcessingPause = True
        MsgBox("Service Unavailable", MsgBoxStyle.OkOnly, "Calculate Distance")
        ProcessingPause = False
    End Sub

    ''' <summary>Prints this call through PRINT_VIEW (the dispatch list report).</summary>
    Private Sub TOWbtnPrintDispatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWbtnPrintDispatch.Click
        ' The call is saved first, so the report, which selects the stored row, prints current
        ' values.
        Save_tbl_DISPATCH()
        PrintPrev = True
        PrintDS = "DSPDS"
        ReportType = "CR_XI_CUSTOM_LIST_DSP"
        ReportSource = "CR_XI_CUSTOM_LIST_DSP.rpt"
        ' This select is built as text, so single quotes in the call number are doubled.
        SQLSelectClause = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE CALL_NUMBER = '" & Replace(DSPSQLCriteria, "'", "''") & "'"
        ' Using disposes the print form when its dialog closes.
        Using DPrintView As New PRINT_VIEW
            DPrintView.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>Saves the call and sends it to its driver by text (TextMessaging, auto-loaded).</summary>
    Private Sub TOWbtnSendDispatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWbtnSendDispatch.Click
        ' Pending edits in the bound controls are pushed into the row before it is saved.
        BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
        Save_tbl_DISPATCH()
        ' The global values set here are read by TextMessaging when it opens: the new status
        ' value, the field it goes to, and the auto-load of a DSP message without auto-sending.
        DSPSQLNewValue = "DISPATCHED"
        DSPSQLField = "CURRENT_STATUS"
        TXTMSGAutoLoad = True
        TXTMSGAutoLoadType = "DSP"
        TXTMSGAutoSend = False
        Using frm As New TextMessaging
            frm.ShowDialog(Me)
        End Using
        ' Cleared after the dialog closes, so later openings of TextMessaging do not auto-load
        ' this call.
        TXTMSGAutoLoad = False
        ' The text screen may have changed the status: show it again.
        SubFormLoading = True
        Load_tbl_DISPATCH()
        SubFormLoading = False
    End Sub
#End Region

#Region " Saving "
    ''' <summary>
    ''' Empty values of the call become "." (text), 0 (numbers), 1/1/1901 (dates) or False, the
    ''' placeholders that the rest of the program reads.
    ''' </summary>
    Private Sub NoNulls()
        ' The caller's NoEvents value is kept and restored, so a caller already inside an
        ' autocomplete guard stays guarded.
        Dim WasNoEvents As Boolean = NoEvents
        NoEvents = True
        ' Pending control edits are pushed into the row first, so values typed but not yet
        ' committed are checked too.
        EndEdit(BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH"))
        For Each row As DataRow In DS_tbl_DISPATCH1.tbl_DISPATCH.Rows
            ' Deleted rows are skipped because reading their current values throws.
            If row.RowState = DataRowState.Deleted Then Continue For
            For Each col As DataColumn In DS_tbl_DISPATCH1.tbl_DISPATCH.Columns
                ' Read-only columns are left alone. A value counts as empty when it is DBNull, or
                ' when it is an empty string in a String column.
                If col.ReadOnly Or Not (IsDBNull(row(col)) OrElse (col.DataType Is GetType(String) AndAlso CStr(row(col)) = "")) Then Continue For
                If col.DataType Is GetType(String) Then
                    row(col) = "."
                ElseIf col.DataType Is GetType(Date) Then
                    row(col) = CDate("1/1/1901")
                ElseIf col.DataType Is GetType(Boolean) Then
                    row(col) = False
                Else
                    ' Any other type, such as a numeric column holding DBNull, becomes 0.
                    row(col) = 0
                End If
            Next
        Next
        NoEvents = WasNoEvents
    End Sub

    ''' <summary>
    ''' A comment longer than 250 characters is also kept as Comments.txt among the call's linked
    ''' files (as the Standard Tow screen does).
    ''' </summary>
    Private Sub SaveComments()
        ' Comments of 250 characters or fewer, or a form with no dispatch row, write no file.
        If TOWtxtComments.TextLength <= 250 Or DS_tbl_DISPATCH1.tbl_DISPATCH.Count = 0 Then Exit Sub
        Try
            ' The folder's support ID is derived from the call's actual pickup time, so the file
            ' lands in that call's dated folder.
            Dim SupportID As String = TAFilesAutoNumberGen(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL)
            CheckInvoiceDir("DSP", DSPSQLCriteria, SupportID)
            Dim FileName As String = "Comments.txt"
            ' An existing Comments.txt is never overwritten. The new name gets an 8-digit
            ' day-hour-minute-second stamp, such as "05143012_Comments.txt".
            If System.IO.File.Exists(TAFiles(True, "DSP", "", True, SupportID) & DSPSQLCriteria & "\" & FileName) Then FileName = Format(Now, "ddHHmmss") & "_Comments.txt"
            Dim CopyNumber As Integer = 1
            ' If the stamped name also exists, the first 8 characters are kept and a copy number
            ' is added: "05143012_2_Comments.txt", then "_3_", and so on until a free name is
            ' found.
            Do While FileName <> "Comments.txt" AndAlso System.IO.File.Exists(TAFiles(True, "DSP", "", True, SupportID) & DSPSQLCriteria & "\" & FileName)
                CopyNumber += 1
                FileName = FileName.Substring(0, 8) & "_" & CopyNumber.ToString & "_Comments.txt"
            Loop
            System.IO.File.WriteAllText(TAFiles(True, "DSP", "", True, SupportID) & DSPSQLCriteria & "\" & FileName, TOWtxtComments.Text)
            ' The linked-file row records the call, the folder from TAFiles with False as its
            ' first argument, the chosen file name, and type "DSP". Save_tbl_LINKED_FILES then
            ' writes it.
            DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(DSPSQLCriteria, TAFiles(False, "DSP", "", True, SupportID) & DSPSQLCriteria & "\", FileName, "DSP")
            Save_tbl_LINKED_FILES()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveComments")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    Private Sub FillFileListView()
        TOWlvwFileNameLoc.Items.Clear()
        ' Deleted rows are skipped. Each item shows the file ID, with name and location as
        ' sub-items.
        For Each row As DS_tbl_LINKED_FILES.tbl_LINKED_FILESRow In DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim item As ListViewItem = TOWlvwFileNameLoc.Items.Add(row("LINKED_FILE_ID").ToString)
            item.SubItems.Add(row.LINKED_FILE_NAME.ToString)
            item.SubItems.Add(row.LINKED_FILE_LOCATION.ToString)
        Next
    End Sub

    Private Sub Save_tbl_RC_DATA()
        Try
            EndEdit(BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA"))
            ' GetChanges returns Nothing when no row was added, changed or deleted, so no
            ' connection is opened.
            Dim Changes As DS_tbl_RC_DATA = DS_tbl_RC_DATA1.GetChanges
            If Changes Is Nothing Then Exit Sub
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            ' The changes are written first. Merging them back brings any values the adapter set
            ' during the update into the form's dataset before AcceptChanges marks all rows
            ' unchanged.
            DA_tbl_RC_DATA.Update(Changes)
            DS_tbl_RC_DATA1.Merge(Changes)
            DS_tbl_RC_DATA1.AcceptChanges()
        Catch ex As Exception
            ' A failed save clears DBLockedProceed for the code that reads it.
            DBLockedProceed = False
            AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally
            ' The connection stays open only when KeepDBConnectionOpen is set. This runs on the
            ' early Exit Sub as well.
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>Writes the audit entries gathered in GDS_tbl_SECLOG.</summary>
    Private Sub Save_tbl_SECLOG()
        Try
            ' With no gathered entries it returns at once, and the Finally block still runs.
            If GDS_tbl_SECLOG.tbl_SECLOG.Count = 0 Then Exit Sub
            ' The global audit rows are merged into the form's dataset, so its adapter can insert
            ' them as changes.
            DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
            Dim Changes As DS_tbl_SECLOG = DS_tbl_SECLOG1.GetChanges
            If Not Changes Is Nothing Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                DA_tbl_SECLOG.Update(Changes)
                DS_tbl_SECLOG1.AcceptChanges()
            End If
            ' Reached only after a successful update, so entries that failed to save stay in the
            ' global table for the next attempt.
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub Clear_tbl_SECLOG()
        ' Discards the gathered audit entries without writing them.
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

    Private Sub TDSync()
        ' No sync service is run: the flag is cleared as DSPAutoUpdate does.
        If gvTDSyncActive Then gvTDSyncActive = False
    End Sub
#End Region

End Class
