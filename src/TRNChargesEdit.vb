' Edits one transport charge line of an invoice. On load it fetches the charge row chosen by
' RowID, the charge picklist, the tax rates (filtered by the company given to the constructor) and
' any 'STD' commission rows for the invoice and charge, then sets the combos and commission
' controls. Field edits are audited by pairing Enter/Leave events, or by unfocused TextChanged
' events, into the shared pending security log, which Update writes before the charge row and then
' the commission. Each database step runs the same retry loop on shared DBLocked flags, while
' NoEvents and SubFormLoading stop programmatic control changes from running handler logic.
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient

Imports System
Imports System.Text
Imports WordTemplate
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports TowAdmin.UDFLibrary
Imports Telerik.WinControls.Primitives

Public Partial Class TRNChargesEdit
    ''' <summary>
    ''' Company name passed to the constructor. When it is not empty it limits the tax rate query in
    ''' the Load handler to that company; the parameterless constructor leaves it empty.
    ''' </summary>
    Private thisCoName As String = ""
    ''' <summary>
    ''' Used when the caller knows the company; the name is stored after InitializeComponent so the
    ''' Load handler can filter tax rates by it.
    ''' </summary>
    Public Sub New(ByVal parCoName As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        thisCoName = parCoName
    End Sub

    ''' <summary>
    ''' With this constructor thisCoName stays empty, so the Load handler fetches tax rates for all
    ''' companies.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Runs once when the form opens, and the order matters. The charge row's select text must be
    ''' set before the row is loaded, the row must be loaded before its description is used to find
    ''' commissions, and rates must be loaded before SetCommission walks the rate combo.
    ''' SubFormLoading and NoEvents stay True throughout, so binding and combo selection do not
    ''' trigger the audit and edit handlers.
    ''' </summary>
    Private Sub TRNChargesEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindLists(Me)


        ' These flags suppress handler logic while controls are filled; both are cleared again
        ' near the end of this method.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested busy operations. Only the outermost one, which reaches 1
        ' after the increment, starts the splash thread; inner ones leave it running. A
        ' ClassXProcessing object is created either way, but it is started only in that case.
        XProcessCount = XProcessCount + 1
        Dim SplashThread As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SplashThread.Start()
        End If

        ' Built from the shared database settings and gvUseArchive each time the form loads, so
        ' the connection follows the current global selection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' RowID comes from shared state and picks the single charge line by CHARGE_ID. The text is
        ' set here because Load_tbl_CHARGES_TRANSPORT fills with whatever command text the adapter
        ' holds.
        DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT WHERE CHARGE_ID = " & RowID & " ORDER BY CHARGE_CODE ASC"

        ' This outer Try catches what the retry loop rethrows for non-lock errors, logs it and
        ' shows it. It does not rethrow, so the method goes on to the DBLockedProceed check.
        Try 'Load
            ' Shared retry state. DBLocked keeps the loop running. DBLockedProceed turns False
            ' when the user gives up or a non-lock error occurs, and DBLockedFail records that
            ' failure. DBLockedRetry counts attempts since the last prompt. These globals are
            ' reused by every retry loop in this form, including the nested ones called inside
            ' this loop.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Load
                    ' Load_tbl_CHARGES_TRANSPORT runs its own retry loop on the same shared flags
                    ' and reports its own errors instead of throwing them. When it returns,
                    ' DBLocked is True again from its exit reset, and this loop goes on to the
                    ' next fills.
                    Load_tbl_CHARGES_TRANSPORT() 'INPUT
                    ' Clear before Fill, so a repeated attempt replaces rows instead of appending
                    ' to them.
                    DS_Charge_List1.Clear()
                    DA_Charge_List.Fill(DS_Charge_List1)
                    ' The adapter's command text persists between fills, so the Contains check
                    ' keeps the company filter from being appended a second time on a retry pass
                    ' or a later load. With an empty company name the query stays unfiltered.
                    If thisCoName = "" OrElse DA_Tax_Rate.SelectCommand.CommandText.Contains(" WHERE COMPANY_NAME = ") Then
                    Else
                        ' The company name passes through SQLStringPrepSQL and is then placed
                        ' inside single quotes in the WHERE clause.
                        DA_Tax_Rate.SelectCommand.CommandText &= " WHERE COMPANY_NAME = '" & SQLStringPrepSQL(thisCoName) & "'"
                    End If
                    DS_Tax_Rate1.Clear()
                    DA_Tax_Rate.Fill(DS_Tax_Rate1)
                    ' A positive retry count means at least one earlier pass hit a lock, so the
                    ' status log records that the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Reached only when every fill above succeeded; this ends the loop.
                    DBLocked = False
                Catch UDBE As Exception
                    ' DBException decides from the message text whether the failure is a lock;
                    ' only lock failures are retried.
                    If DBException(UDBE.Message.ToString) = True Then
                        ' After 5 retries the user is asked whether to keep waiting. Yes resets
                        ' the count to 0 for another 5 attempts; No stops the loop and marks the
                        ' operation failed. For example, failures one to five log "Retry 1 of 5"
                        ' through "Retry 5 of 5", and the sixth failure prompts.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True while the modal prompt is open and
                            ' cleared once it closes.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                        ' Still True unless the user has just answered No.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause is False. Nothing in this form clears it,
                            ' and after each wait it is set back to True for the next one.
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: it is logged with its stack, the loop ends as failed,
                        ' and the error is rethrown to the outer Catch, which shows it to the
                        ' user.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & UDBE.Message)
                        AppendSB("Stack: " & UDBE.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw UDBE
                    End If
                End Try 'Load
            End While
            ' Restores the shared flags to their idle values (locked, paused, no retries) for the
            ' next retry loop. DBLockedProceed and DBLockedFail keep the values the loop ended
            ' with.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Load
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ' Both pause flags are raised around the modal error box and lowered afterwards.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Load
        ' Continues only if the loading loop ended without the user giving up and without a
        ' non-lock error.
        If DBLockedProceed Then
            ' Finds commission rows for the current invoice (TRNSQLCriteria) and this charge's
            ' description. Row 0 must exist here: indexing an empty charge table throws, and this
            ' line is outside the Try.
            Load_tbl_COMMISSION(TRNSQLCriteria, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(0).CHARGE_DESCRIPTION)
            ' Loads every commission rate and adjusts the rate controls. It must come before
            ' SetCommission, which walks the rate combo.
            Load_tbl_COMMISSION_RATE()


            ' Refreshes the invoice heading first, then selects the combos, then sets the
            ' commission controls.
            DataStringBuilder()
            ComboSelect()

            ' SetCommission may add and immediately save a new commission row when the charge is
            ' flagged but has no commission row.
            SetCommission()


            ' With security off, or with advanced security, the Update button stays as designed.
            ' Only basic security without the transport edit right disables it, so such users
            ' cannot save from this form.
            If Security_Activate Then
                If Security_Advanced Then


                Else
                    If Not Security_Transport_Edit Then
                        btnUpdate.Enabled() = False




                    Else


                    End If
                End If
            Else


            End If
        Else
        End If

        ' Unwinds the nesting. Only the outermost operation (count back to 0) clears WorkingBit,
        ' drops the splash object and forces a collection; inner ones only decrement.
        XProcessCount = XProcessCount - 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            SplashThread = Nothing
            GC.Collect()
        End If

        ' Writes out the status lines gathered during the load.
        LogGSB()

        NoEvents = False
        SubFormLoading = False
        ' DBLockedFail is shared, so here it reflects the last retry loop that ran in this method,
        ' such as the rate load or a commission save from SetCommission, and not only the first
        ' load. When it is set, the form closes itself.
        If DBLockedFail Then
            Me.Close()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Builds the heading as "Invoice #" followed by the text of lblInvoiceNumberData; for example,
    ''' data "10452" gives "Invoice #10452". Called after the load and again after a commission is
    ''' removed.
    ''' </summary>
    Private Sub DataStringBuilder()
        'Invoice # 00000
        Dim sb As New System.Text.StringBuilder
        sb.Remove(0, sb.Length)
        sb.Insert(0, "Invoice #" & lblInvoiceNumberData.Text)
        lblInvoiceNumber.Text() = sb.ToString
    End Sub
    ''' <summary>
    ''' Each walk starts at index 0 and stops on a text match or after Count − 1 steps. With no
    ''' match the last item stays selected. For example, 3 items with no match go index 0→1→2 while
    ''' lpcount goes 1→2→3 = Count. An empty list throws at SelectedIndex = 0.
    ''' </summary>
    Private Sub ComboSelect()
        Dim lpcount As Integer = 1
        'Company
        cboCompanyName.SelectedIndex = 0
        ' The company combo is matched against the shared CurrentCo, not against thisCoName.
        Do Until cboCompanyName.Text = CurrentCo Or lpcount = cboCompanyName.Items.Count
            cboCompanyName.SelectedIndex += 1
            lpcount += 1
        Loop
        lpcount = 1
        'Charge List ComboBox
        cboChargeList.SelectedIndex = 0
        ' The charge combo is matched against the text of lblChargeCode, so a charge code absent
        ' from the picklist leaves the last item selected.
        Do Until cboChargeList.Text = lblChargeCode.Text Or lpcount = cboChargeList.Items.Count
            cboChargeList.SelectedIndex += 1
            lpcount += 1
        Loop
        lpcount = 1
    End Sub
    ''' <summary>
    ''' Fills empty fields before Update saves: the description gets "NONE" and the quantity, base
    ''' and tax fields get "0". The previous NoEvents value is saved and restored rather than forced
    ''' to False, so a caller that already suppressed events keeps that suppression. While NoEvents
    ''' is True, the TextChanged handlers skip audit logging for these substitutions.
    ''' </summary>
    Private Sub NoNulls()
        Dim CurNoEvents As Boolean = NoEvents
        NoEvents = True
        If lblDescription.Text = "" Then
            lblDescription.Text = "NONE"
        Else
        End If
        If txtQTY.Text = "" Then
            txtQTY.Text = "0"
        End If
        If txtBaseCharge.Text = "" Then
            txtBaseCharge.Text = "0"
        End If
        If txtTaxRate.Text = "" Then
            txtTaxRate.Text = "0"
        End If
        NoEvents = CurNoEvents
    End Sub
    ''' <summary>
    ''' Syncs the commission controls with the loaded charge row's CHARGE_COMMISSION flag. When the
    ''' flag is set, the checkbox is ticked silently and the panel enabled. Modify rights are
    ''' granted when security is off, or when it is on and the user holds the transport delete
    ''' right. An existing commission row sets the rate radios from its COMMISSION_RATE_ID; with no
    ''' row, one is built from base × quantity and saved at once.
    ''' </summary>
    Private Sub SetCommission()

        If DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(0).CHARGE_COMMISSION Then

            ' NoEvents surrounds the programmatic tick so MSCchkCommission_CheckedChanged does not
            ' treat it as a user toggle.
            NoEvents = True
            MSCchkCommission.Checked() = True
            NoEvents = False

            MSCpnlCommission.Enabled() = True
            If Security_Activate Then
                If Security_Transport_Delete Then
                    MSCchkCommissionModify.Enabled() = True
                Else
                End If
            Else
                MSCchkCommissionModify.Enabled() = True
            End If

            If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                Dim i As Integer = 0
                Dim drc As Integer = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count

                ' Position 0 points the binding at the first commission row; only that row's rate
                ' is used below.
                Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = i
                NoEvents = True
                Dim rateID As Integer = DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID
                ' A rate ID of 0 means the default rate, which is what Add_tbl_COMMISSION and
                ' Edit_tbl_COMMISSION store when the default radio is chosen.
                If rateID = 0 Then
                    MSCradRateDefault.Checked() = True
                Else
                    Dim lpcount As Integer = 1
                    ' If the rate combo has no current selection, nothing is changed and both
                    ' radios keep their state.
                    If MSCcboRateSelect.SelectedIndex < 0 Then
                    Else
                        MSCcboRateSelect.SelectedIndex = 0
                        ' Walks the rate combo from index 0 until MSClblDataRateID, which follows
                        ' the combo's selection, shows the saved rate ID, or until every item has
                        ' been tried. For example, with saved ID 7 and items showing 3, 7 and 9,
                        ' index 0 shows 3 and index 1 shows 7 and stops.
                        Do Until MSClblDataRateID.Text = rateID Or lpcount = MSCcboRateSelect.Items.Count
                            MSCcboRateSelect.SelectedIndex += 1
                            lpcount += 1
                        Loop
                        ' When the rate is found, the select radio is ticked and its label shown.
                        ' When it is not found, the code falls back to the default radio with the
                        ' label hidden.
                        If MSClblDataRateID.Text = rateID Then
                            MSCradRateSelect.Checked() = True
                            MSClblRateSelect.Visible = True
                        Else
                            MSCradRateDefault.Checked() = True
                            MSClblRateSelect.Visible = False
                        End If
                        lpcount = 1
                    End If
                End If
                NoEvents = False
            Else
                ' No commission row yet, so the base is base charge × quantity; for example, 85 ×
                ' 2 gives 170. Both texts must convert with CDbl. A row with the default rate is
                ' then added and saved straight away.
                MSCtxtCommissionBase.Text() = CDbl(txtBaseCharge.Text) * CDbl(txtQTY.Text)
                NoEvents = True
                MSCradRateDefault.Checked() = True
                MSClblRateSelect.Visible() = False
                NoEvents = False
                Add_tbl_COMMISSION()
                Save_tbl_COMMISSION()
            End If
        Else
            ' The charge is not flagged, so only the checkbox is cleared, silently; the panel
            ' state is left as designed.
            NoEvents = True
            MSCchkCommission.Checked() = False
            NoEvents = False
        End If
    End Sub
    ''' <summary>
    ''' Saves the edit and then closes the form, whether or not the save succeeded. The order is the
    ''' audit log, then the charge row, then the commission.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Moving focus to the button makes the field being edited fire its Leave handler, so any
        ' audit entry for it is recorded before Save_tbl_SECLOG writes the pending log.
        btnUpdate.Focus()
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim SplashThread As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SplashThread.Start()
        End If

        ' Replaces blank fields before the charge row is saved.
        NoNulls()

        ' Outer retry around the two save calls. Each of them runs its own retry loop on the same
        ' shared flags and reports its own errors, so this loop normally ends on its first pass.
        Try 'Save
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Save
                    ' The audit entries are written before the charge row changes they describe.
                    Save_tbl_SECLOG()
                    Save_tbl_CHARGES_TRANSPORT() 'INPUT
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch UDBE As Exception 'Save
                    If DBException(UDBE.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Unlike the Load handler, a non-lock error here is logged and ends the
                        ' loop without a rethrow. The outer Catch is not reached for it, and the
                        ' failure message below is shown instead.
                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & UDBE.Message)
                        AppendSB("Stack: " & UDBE.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try 'Save
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Save
            AppendSB(Me.Name.ToString & ": Update (2)")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Save
        ' The commission is touched only if DBLockedProceed is still True, and the nested save
        ' calls above may have changed that flag.
        If DBLockedProceed Then

            ' Ticked with no row yet: a row is added. Ticked with a row: row 0 is rewritten only
            ' when the modify box is ticked. Unticked: nothing happens here, because unticking
            ' already deleted the rows.
            If MSCchkCommission.Checked Then
                If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count = 0 Then
                    Add_tbl_COMMISSION()
                    Save_tbl_COMMISSION()
                Else
                    If MSCchkCommissionModify.Checked Then
                        Edit_tbl_COMMISSION()
                        Save_tbl_COMMISSION()
                    Else
                    End If
                End If
            Else
            End If

        Else
            ' Shown whenever DBLockedProceed is False, either after the user declined to wait or
            ' after a non-lock error.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.",, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        XProcessCount = XProcessCount - 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            SplashThread = Nothing
            GC.Collect()
        End If

        ' Closes the form even after a failed save.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Discards the pending audit entries and the in-memory edits of the charge row, then closes.
    ''' Work already written to the database is not undone, such as the commission deletion and
    ''' charge save done when the commission box was unticked.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        Clear_tbl_SECLOG()
        DS_tbl_CHARGES_TRANSPORT1.RejectChanges()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends a new 'STD' commission row in memory for the current invoice; Save_tbl_COMMISSION
    ''' writes it. The type matches the filter in Load_tbl_COMMISSION, so the row is found again on
    ''' the next load. When the base text is empty or not numeric, nothing is added and no message
    ''' is shown.
    ''' </summary>
    Private Sub Add_tbl_COMMISSION()

        Dim rateID As Integer
        ' The default radio stores rate ID 0. A selected custom rate stores the ID shown in
        ' MSClblDataRateID, converted implicitly to Integer, or 0 when that label is empty.
        If MSCradRateDefault.Checked Then
            rateID = 0
        Else
            If MSClblDataRateID.Text <> "" Then
                rateID = MSClblDataRateID.Text
            Else
                rateID = 0
            End If
        End If

        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                ' The invoice key TRNSQLCriteria and the description from lblChargeDescription are
                ' the same pair Load_tbl_COMMISSION filters by; the amount is the commission base
                ' as entered.
                DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDbl(MSCtxtCommissionBase.Text), InvoiceDate, lblChargeDescription.Text, IPType, CDbl("0"), TRNSQLCriteria, CDbl("0"), rateID, "STD")
            Else
            End If
        Else
        End If

    End Sub
    ''' <summary>
    ''' Rewrites the amount, date, description and rate ID on the first commission row only. It uses
    ''' the same rate rule and numeric check as Add_tbl_COMMISSION, and other loaded rows are left
    ''' untouched. It needs at least one loaded row, which btnUpdate_Click checks before calling it.
    ''' </summary>
    Private Sub Edit_tbl_COMMISSION()

        Dim rateID As Integer
        If MSCradRateDefault.Checked Then
            rateID = 0
        Else
            If MSClblDataRateID.Text <> "" Then
                rateID = MSClblDataRateID.Text
            Else
                rateID = 0
            End If
        End If

        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_AMOUNT = CDbl(MSCtxtCommissionBase.Text)
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DATE = InvoiceDate
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DESCRIPTION = lblChargeDescription.Text
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID = rateID
            Else
            End If
        Else
        End If

    End Sub
    ''' <summary>
    ''' Removes every loaded commission row from the database with one DELETE per COMMISSION_ID. The
    ''' commands run directly rather than through the adapter's Update, so DS_tbl_COMMISSION1 still
    ''' holds the rows afterwards. There is no retry loop here: any error, or a False result from
    ''' CheckDBConnection, is thrown to the caller.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()

        If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
            Dim i As Integer = 0
            Dim drc As Integer = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
            Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = i
            If drc > 0 Then
                If CheckDBConnection(True) = True Then
                    Try 'Delete DS
                        Try 'Delete DS
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            Else
                            End If
                            ' i walks from 0 to drc − 1; for example, two loaded rows with IDs 12
                            ' and 15 issue two DELETE commands. The command text is replaced on
                            ' each pass.
                            While i < drc
                                DA_tbl_COMMISSION.DeleteCommand.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = " & CStr(DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_ID) & ")"
                                DA_tbl_COMMISSION.DeleteCommand.ExecuteNonQuery()
                                i += 1
                            End While
                        Catch DBE As Exception 'Delete DS - return error
                            Throw DBE
                        End Try 'Delete DS - return error
                    Finally 'Delete DS - close DB connection as needed
                        ' Closes the connection after success or failure.
                        OleDbConnection1.Close()
                    End Try 'Delete DS - close DB connection as needed
                Else
                    Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    Throw CBE
                End If ' Check DB Connection
            Else
            End If ' DR Count > 0
        End If

    End Sub
    ''' <summary>
    ''' Moves the audit entries collected in the global GDS_tbl_SECLOG into this form's dataset and
    ''' writes them through DA_tbl_SECLOG. The global list is cleared only after a successful pass,
    ''' so entries survive a failed save for a later attempt. Errors are reported here and not
    ''' thrown to the caller.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try 'Load
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Load

                    Try 'Save DS
                        ' With nothing pending, the database is not touched and the loop ends on
                        ' its first pass.
                        If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                            ' Merge brings the pending rows over with their row states, so
                            ' GetChanges below can pick up the new ones.
                            DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                            BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                            Dim NewV As New DS_tbl_SECLOG
                            ' GetChanges returns Nothing when no row is new, changed or deleted;
                            ' either way it replaces the instance created on the line above.
                            NewV = DS_tbl_SECLOG1.GetChanges
                            If NewV Is Nothing Then
                            Else
                                Try 'tbl_SECLOG - Save DS Update
                                    If CheckDBConnection(True) = True Then
                                        If OleDbConnection1.State = ConnectionState.Closed Then
                                            OleDbConnection1.Open()
                                        Else
                                        End If
                                        ' Update writes the changes. Merging the result back and
                                        ' accepting marks those rows unchanged, so a later
                                        ' GetChanges does not send them again.
                                        Me.DA_tbl_SECLOG.Update(NewV)
                                        DS_tbl_SECLOG1.Merge(NewV)
                                        DS_tbl_SECLOG1.AcceptChanges()
                                    Else
                                        Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                        Throw CBE
                                    End If ' Check DB Connection
                                Catch DBE As Exception 'tbl_SECLOG - Save DS Update - return error
                                    Throw DBE
                                Finally 'tbl_SECLOG - Save DS Update - close DB connection as needed
                                    ' Unlike the other saves, this one leaves the connection open
                                    ' when the shared KeepDBConnectionOpen is True.
                                    If KeepDBConnectionOpen = True Then
                                    Else
                                        OleDbConnection1.Close()
                                    End If
                                End Try 'tbl_SECLOG - Save DS Update - close DB connection as needed
                            End If
                        End If
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch UDBE As Exception 'Save DS
                        If DBException(UDBE.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                            AppendSB("Message: " & UDBE.Message)
                            AppendSB("Stack: " & UDBE.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw UDBE
                        End If
                    End Try 'Save DS
                Finally
                End Try 'Save 
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Save 
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Save
        ' The global list is cleared only when the loop ended successfully; otherwise the entries
        ' stay queued.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Discards pending audit entries without writing them; the Cancel button uses it.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    ''' <summary>
    ''' Refills DS_tbl_CHARGES_TRANSPORT1 with the adapter's current select text, which the Load
    ''' handler sets first. Lock failures are retried under the shared flags, and other errors are
    ''' shown to the user here rather than thrown.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT()
        Try 'Load
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Load
                    Try 'Load DS
                        ' A False result from CheckDBConnection is raised as an exception and then
                        ' handled in the Catch below like any other failure.
                        If CheckDBConnection(True) = True Then
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            Else
                            End If
                            ' Clear then Fill replaces the rows, so a retry or a reload does not
                            ' duplicate the record.
                            DS_tbl_CHARGES_TRANSPORT1.Clear()
                            DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)
                        Else
                            Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw CBE
                        End If ' Check DB Connection
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch UDBE As Exception 'Load DS
                        If DBException(UDBE.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_CHARGES_TRANSPORT")
                            AppendSB("Message: " & UDBE.Message)
                            AppendSB("Stack: " & UDBE.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw UDBE
                        End If
                    Finally 'Load DS
                        ' Closes the connection after every attempt, successful or not, before any
                        ' retry.
                        OleDbConnection1.Close()
                    End Try 'Load DS
                Finally
                End Try 'Load
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Load
            AppendSB(Me.Name.ToString & ": Load_CHARGES_TRANSPORT")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Load
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads the 'STD' commission rows that match an invoice and a charge description. The Load
    ''' handler calls it with TRNSQLCriteria and the charge row's CHARGE_DESCRIPTION, and
    ''' SetCommission then reads the result.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION(ByVal parInvoice As String, ByVal parChargeDesc As String)
        Try 'Load
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Load

                    Try 'Load DS
                        ' OleDb binds ? placeholders by position, so the parameters must be added
                        ' in the order invoice, then description; their names play no part in
                        ' matching.
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_INVOICE = ?) AND (COMMISSION_TYPE = 'STD') AND (COMMISSION_DESCRIPTION = ?)"
                        ' Cleared on each pass, so retries and reloads do not stack extra
                        ' parameter values.
                        DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                        ' A Nothing argument becomes an empty string here and on the next line.
                        DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", If(parInvoice, ""))
                        DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_DESCRIPTION", If(parChargeDesc, ""))
                        If CheckDBConnection(True) = True Then
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            DS_tbl_COMMISSION1.Clear()
                            Me.DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                        Else
                            Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw CBE
                        End If ' Check DB Connection
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch UDBE As Exception 'Load DS
                        If DBException(UDBE.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                            AppendSB("Message: " & UDBE.Message)
                            AppendSB("Stack: " & UDBE.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw UDBE
                        End If
                    Finally 'Load DS
                        OleDbConnection1.Close()
                    End Try 'Load DS
                Finally
                End Try 'Load
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Load
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Load
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Loads every commission rate and adapts the rate controls. With rates present, the select
    ''' label starts hidden. With none, the select radio and combo are hidden and the label instead
    ''' tells the user where custom rates are set.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try 'Load
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Load

                    Try 'Load DS
                        DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " FROM tbl_COMMISSION_RATE"
                        If CheckDBConnection(True) = True Then
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            Else
                            End If
                            DS_tbl_COMMISSION_RATE1.Clear()
                            Me.DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                        Else
                            Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw CBE
                        End If ' Check DB Connection
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch UDBE As Exception 'Load DS
                        If DBException(UDBE.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                            AppendSB("Message: " & UDBE.Message)
                            AppendSB("Stack: " & UDBE.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw UDBE
                        End If
                    Finally 'Load DS
                        OleDbConnection1.Close()
                    End Try 'Load DS
                Finally
                End Try 'Load
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Load
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Load
        If DBLockedProceed Then


            ' These control changes run only after a successful load.
            If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible() = False
            Else
                MSCradRateSelect.Visible() = False
                MSCcboRateSelect.Visible() = False
                MSClblRateSelect.Text() = "Custom rates can be set in the Configuration Menu"
            End If

        Else
        End If
    End Sub
    ''' <summary>
    ''' Writes every pending change in DS_tbl_CHARGES_TRANSPORT1 through its adapter. EndEdit first
    ''' commits the value still being edited in the bound controls, so GetChanges sees it; with no
    ''' changes the database is not touched. Errors are shown here rather than thrown. Unticking the
    ''' commission box also calls this, so that path saves every field edit made so far as well.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_TRANSPORT()
        Try 'Save
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Save
                    Try 'Save DS
                        EndEdit(BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT"))
                        Dim NewV As New DS_tbl_CHARGES_TRANSPORT
                        NewV = DS_tbl_CHARGES_TRANSPORT1.GetChanges
                        If NewV Is Nothing Then
                        Else
                            Try 'tbl_CHARGES_TRANSPORT - Save DS Update
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    Else
                                    End If
                                    ' After a successful Update the merged result is accepted, so
                                    ' a repeated save sends nothing again.
                                    Me.DA_tbl_CHARGES_TRANSPORT.Update(NewV)
                                    DS_tbl_CHARGES_TRANSPORT1.Merge(NewV)
                                    DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                                Else
                                    Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw CBE
                                End If ' Check DB Connection
                            Catch DBE As Exception 'tbl_CHARGES_TRANSPORT - Save DS Update - return error
                                Throw DBE
                            Finally 'tbl_CHARGES_TRANSPORT - Save DS Update - close DB connection as needed
                                ' Always closes the connection, unlike Save_tbl_SECLOG.
                                OleDbConnection1.Close()
                            End Try 'tbl_CHARGES_TRANSPORT - Save DS Update - close DB connection as needed
                        End If
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch UDBE As Exception 'Save DS
                        If DBException(UDBE.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_CHARGES_TRANSPORT")
                            AppendSB("Message: " & UDBE.Message)
                            AppendSB("Stack: " & UDBE.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw UDBE
                        End If
                    End Try 'Save DS
                Finally
                End Try 'Save 
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Save 
            AppendSB(Me.Name.ToString & ": Save_CHARGES_TRANSPORT")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Save
        If DBLockedProceed Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Runs the same write-and-accept sequence for commission rows. EndCurrentEdit commits the
    ''' bound edit, and GetChanges picks up rows added by Add_tbl_COMMISSION or changed by
    ''' Edit_tbl_COMMISSION. A successful Update is merged back and accepted, and errors are
    ''' reported here.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try 'Save
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True 'database lock retry checker
                Try 'Save
                    Try 'Save DS
                        BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                        Dim NewV As New DS_tbl_COMMISSION
                        NewV = DS_tbl_COMMISSION1.GetChanges
                        If NewV Is Nothing Then
                        Else
                            Try 'tbl_COMMISSION - Save DS Update
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then
                                        OleDbConnection1.Open()
                                    Else
                                    End If
                                    Me.DA_tbl_COMMISSION.Update(NewV)
                                    DS_tbl_COMMISSION1.Merge(NewV)
                                    DS_tbl_COMMISSION1.AcceptChanges()
                                Else
                                    Dim CBE As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw CBE
                                End If ' Check DB Connection
                            Catch DBE As Exception 'tbl_COMMISSION - Save DS Update - return error
                                Throw DBE
                            Finally 'tbl_COMMISSION - Save DS Update - close DB connection as needed
                                OleDbConnection1.Close()
                            End Try 'tbl_COMMISSION - Save DS Update - close DB connection as needed
                        End If
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch UDBE As Exception 'Save DS
                        If DBException(UDBE.Message.ToString) = True Then
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
                            AppendSB("Message: " & UDBE.Message)
                            AppendSB("Stack: " & UDBE.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw UDBE
                        End If
                    End Try 'Save DS
                Finally
                End Try 'Save 
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch UE As Exception 'Save 
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & UE.Message)
            AppendSB("Stack: " & UE.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try 'Save
        If DBLockedProceed Then
        Else
        End If
    End Sub
    Private Sub TRNChargesEdit_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub
    ''' <summary>
    ''' The user picked a charge, so the invoice label and charge code take the current invoice and
    ''' the chosen text. Focus passes through the base charge box to the quantity box, which runs
    ''' the base box's Enter and Leave handlers and leaves the quantity text selected for typing.
    ''' </summary>
    Private Sub cboChargeList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChargeList.SelectionChangeCommitted
        If SubFormLoading Then
        Else
            lblInvoiceNumberData.Text = TRNSQLCriteria
            lblChargeCode.Text = cboChargeList.Text
            txtBaseCharge.Focus()
            txtQTY.Focus()
            txtQTY.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the picked charge's description into the editable description box. Because that box
    ''' is usually not focused then, txtDescription_TextChanged logs the change.
    ''' </summary>
    Private Sub lblChargeDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChargeDescription.TextChanged
        If SubFormLoading Then
        Else
            lblDescription.Text = lblChargeDescription.Text
        End If
    End Sub
    ''' <summary>
    ''' A new base from the picked charge is shown as currency in txtBaseCharge. The tax flag text
    ''' counts as False when it is empty or still shows the label's own name, so CBool receives a
    ''' valid value. Taxable charges take the company rate from lblCompanyTaxRate; for example, flag
    ''' "True" with rate "8.25" gives "8.25". Other charges get 0.
    ''' </summary>
    Private Sub lblChargeBase_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChargeBase.TextChanged
        If SubFormLoading Then
        Else
            txtBaseCharge.Text = FormatCurrency(lblChargeBase.Text)
            If lblChargeTaxData.Text = "" Or lblChargeTaxData.Text = "lblChargeTaxData" Then
                lblChargeTaxData.Text = "False"
            End If
            chkChargeTax.Checked() = CBool(lblChargeTaxData.Text)
            If chkChargeTax.Checked Then
                txtTaxRate.Text = lblCompanyTaxRate.Text
            Else
                txtTaxRate.Text = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the picked charge's code, description, unformatted base and tax flag into the edit
    ''' fields. It uses the same tax rule as lblChargeBase_TextChanged, but only empty flag text
    ''' counts as False here.
    ''' </summary>
    Private Sub cboChargeList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.Click
        If SubFormLoading Then
        Else
            lblInvoiceNumberData.Text = TRNSQLCriteria
            lblChargeCode.Text = cboChargeList.Text
            lblDescription.Text = lblChargeDescription.Text
            txtBaseCharge.Text = lblChargeBase.Text
            If lblChargeTaxData.Text = "" Then
                lblChargeTaxData.Text = "False"
            End If
            chkChargeTax.Checked() = CBool(lblChargeTaxData.Text)
            If chkChargeTax.Checked Then
                txtTaxRate.Text = lblCompanyTaxRate.Text
            Else
                txtTaxRate.Text = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ticking requires a numeric base and quantity, then enables the commission controls with the
    ''' default rate and a base of base × quantity; for example, 40 × 3 gives 120. Nothing is saved
    ''' until Update. Unticking deletes the commission rows from the database at once, clears
    ''' CHARGE_COMMISSION and saves the charge row immediately.
    ''' </summary>
    Private Sub MSCchkCommission_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCchkCommission.CheckedChanged
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If MSCchkCommission.Checked Then

                    Dim c As Boolean = False
                    If IsNumeric(txtBaseCharge.Text) Then
                        If IsNumeric(txtQTY.Text) Then
                            c = True
                        Else
                        End If
                    Else
                    End If
                    If c Then
                        Try 'Activate_Commission
                            MSCpnlCommission.Enabled() = True
                            MSCtxtCommissionBase.Enabled() = True
                            MSCradRateDefault.Enabled() = True
                            MSCradRateSelect.Enabled() = True
                            MSCcboRateSelect.Enabled() = True
                            MSClblCustomRate.Enabled() = True
                            MSClblRateSelect.Enabled() = True
                            MSCradRateDefault.Checked() = True
                            MSCtxtCommissionBase.Text() = CDbl(txtBaseCharge.Text) * CDbl(txtQTY.Text)
                        Catch UE As Exception 'Activate_Commission
                            AppendSB(Me.Name.ToString & ": Activate_Commission (1)")
                            AppendSB("Message: " & UE.Message)
                            AppendSB("Stack: " & UE.StackTrace)
                            LogGSB()
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                            SplashPause = False
                            ProcessingPause = False
                        End Try 'Activate_Commission
                    Else
                        ' With invalid numbers the box is unticked again under NoEvents, so this
                        ' handler does not run its unticking branch and delete commissions.
                        MsgBox("Base Rate and QTY need to be a number",, "Invalid Number")
                        NoEvents = True
                        MSCchkCommission.Checked() = False
                        NoEvents = False
                    End If
                Else
                    ' Clears and disables the commission controls before the deletion.
                    MSCtxtCommissionBase.Text() = ""
                    MSCtxtCommissionBase.Enabled() = False
                    MSCpnlCommission.Enabled() = False
                    MSCradRateDefault.Enabled() = False
                    MSCradRateSelect.Enabled() = False
                    MSCcboRateSelect.Enabled() = False
                    MSClblCustomRate.Enabled() = False
                    MSClblRateSelect.Enabled() = False

                    WorkingBit = True
                    XProcessCount = XProcessCount + 1
                    Dim SplashThread As New ClassXProcessing(10)
                    If XProcessCount > 1 Then
                    Else
                        XProcessCount = 1
                        SplashProgressMax = 100
                        SplashProgress = 1
                        SplashThread.Start()
                    End If
                    Try 'Deactivate_Commission
                        AppendSB("Saving Changes...")
                        ' Delete_tbl_COMMISSION throws on failure, which lands in the Catch below;
                        ' the charge flag is then neither cleared nor saved.
                        Delete_tbl_COMMISSION()
                        DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(0).CHARGE_COMMISSION() = False
                        ' Saves every pending edit of the charge row, not just the flag, because
                        ' Save_tbl_CHARGES_TRANSPORT writes all changes.
                        Save_tbl_CHARGES_TRANSPORT()
                        AppendSB("Changes Saved")
                        ' Refreshes the heading and reselects the combos after the save.
                        DataStringBuilder()
                        ComboSelect()
                    Catch UE As Exception 'Deactivate_Commission
                        AppendSB(Me.Name.ToString & ": Activate_Commission (2)")
                        AppendSB("Message: " & UE.Message)
                        AppendSB("Stack: " & UE.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & UE.Message & vbCrLf & UE.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try 'Deactivate_Commission
                    LogGSB()
                    XProcessCount = XProcessCount - 1
                    If XProcessCount > 0 Then
                    Else
                        XProcessCount = 0
                        WorkingBit = False
                        SplashThread = Nothing
                        GC.Collect()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enables or disables editing of the commission base and rate controls without changing which
    ''' radio is ticked. When the select radio is on, the custom-rate label is hidden.
    ''' </summary>
    Private Sub MSCchkCommissionModify_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCchkCommissionModify.CheckedChanged
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If MSCchkCommissionModify.Checked Then
                    MSCtxtCommissionBase.Enabled() = True
                    MSCradRateDefault.Enabled() = True
                    MSCradRateSelect.Enabled() = True
                    MSCcboRateSelect.Enabled() = True
                    MSClblCustomRate.Enabled() = True
                    MSClblRateSelect.Enabled() = True

                    If MSCradRateSelect.Checked Then
                        MSClblCustomRate.Visible() = False
                    Else
                    End If
                Else
                    MSCtxtCommissionBase.Enabled() = False
                    MSCradRateDefault.Enabled() = False
                    MSCradRateSelect.Enabled() = False
                    MSCcboRateSelect.Enabled() = False
                    MSClblCustomRate.Enabled() = False
                    MSClblRateSelect.Enabled() = False

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Choosing the default rate hides the selected-rate label and shows the custom-rate label, but
    ''' only when rates exist. With no rates, the label set by Load_tbl_COMMISSION_RATE stays as it
    ''' is.
    ''' </summary>
    Private Sub MSCradRateDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCradRateDefault.CheckedChanged
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If MSCradRateDefault.Checked Then
                    If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                        MSClblRateSelect.Visible() = False
                        MSClblCustomRate.Visible() = True
                    Else
                    End If
                Else
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Choosing a specific rate swaps the two labels the other way.
    ''' </summary>
    Private Sub MSCradRateSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCradRateSelect.CheckedChanged
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If MSCradRateSelect.Checked Then
                    MSClblRateSelect.Visible() = True
                    MSClblCustomRate.Visible() = False
                Else
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Records the text on entry as the old value for audit slot 2, which txtBaseCharge_Leave and
    ''' txtBaseCharge_TextChanged compare or log against.
    ''' </summary>
    Private Sub txtBaseCharge_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Enter
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityOldValue2 = txtBaseCharge.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' For one configured company, a negative numeric entry is rejected with a message and flipped
    ''' positive; for example, -25 becomes 25. This check runs even while the form is loading.
    ''' Outside loading and suppression, a value that differs from the entry value is logged under
    ''' CHARGE_BASE_RATE with the new value, old value, table and invoice.
    ''' </summary>
    Private Sub txtBaseCharge_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Leave
        If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
            If IsNumeric(txtBaseCharge.Text) AndAlso CDbl(txtBaseCharge.Text) < 0 Then
                ProcessingPause = True
                MsgBox("Negative numbers are not allowed",, "Municipal Business Rules")
                ProcessingPause = False
                txtBaseCharge.Text = CDbl(txtBaseCharge.Text) * -1
            Else
            End If
        Else
        End If
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityNewValue = txtBaseCharge.Text
                ' The comparison is on the text, so an unchanged entry logs nothing, but "75"
                ' against "75.00" counts as a change.
                If SecurityOldValue2 = SecurityNewValue Then
                Else
                    ' The entry is recorded through GlobalAdd_tbl_SECLOG with the current time;
                    ' this form writes it to the database only in Save_tbl_SECLOG during Update.
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Captures the tax rate on entry as the old value for audit slot 3.
    ''' </summary>
    Private Sub txtTaxRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Enter
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityOldValue3 = txtTaxRate.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same sign rule and audit logging as txtBaseCharge_Leave to the tax rate, under
    ''' CHARGE_TAX_RATE.
    ''' </summary>
    Private Sub txtTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Leave
        If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
            If IsNumeric(txtTaxRate.Text) AndAlso CDbl(txtTaxRate.Text) < 0 Then
                ProcessingPause = True
                MsgBox("Negative numbers are not allowed",, "Municipal Business Rules")
                ProcessingPause = False
                txtTaxRate.Text = CDbl(txtTaxRate.Text) * -1
            Else
            End If
        Else
        End If
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityNewValue = txtTaxRate.Text
                If SecurityOldValue3 = SecurityNewValue Then
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Captures the quantity on entry as the old value for audit slot 4.
    ''' </summary>
    Private Sub txtQTY_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Enter
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityOldValue4 = txtQTY.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same sign rule and audit logging as txtBaseCharge_Leave to the quantity, under
    ''' CHARGE_QTY.
    ''' </summary>
    Private Sub txtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Leave
        If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
            If IsNumeric(txtQTY.Text) AndAlso CDbl(txtQTY.Text) < 0 Then
                ProcessingPause = True
                MsgBox("Negative numbers are not allowed",, "Municipal Business Rules")
                ProcessingPause = False
                txtQTY.Text = CDbl(txtQTY.Text) * -1
            Else
            End If
        Else
        End If
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityNewValue = txtQTY.Text
                If SecurityOldValue4 = SecurityNewValue Then
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the description on entry as the old value for audit slot 5; the description has no
    ''' sign rule.
    ''' </summary>
    Private Sub txtDescription_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.Enter
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityOldValue5 = lblDescription.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Logs a changed description under CHARGE_DESCRIPTION when the user leaves the box.
    ''' </summary>
    Private Sub txtDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.Leave
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityNewValue = lblDescription.Text
                If SecurityOldValue5 = SecurityNewValue Then
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Logs description changes made while the box is not focused, that is, changes made by code
    ''' such as picking a charge. Typed changes are logged on Leave instead, so each edit is logged
    ''' once. There is no equality check here, so every such change is logged.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.TextChanged
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If lblDescription.Focused Then
                Else
                    SecurityNewValue = lblDescription.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Warns on non-numeric text straight away, except for empty text or a lone "$". Because it
    ''' runs on every change, each invalid keystroke shows the box again. It then logs changes made
    ''' while the box lacks focus, against old value slot 2.
    ''' </summary>
    Private Sub txtBaseCharge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.TextChanged
        If IsNumeric(txtBaseCharge.Text) Then
        Else
            If txtBaseCharge.Text = "$" Or txtBaseCharge.Text = "" Then
            Else
                MsgBox("Non numeric data entered!",, )
            End If
        End If

        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If txtBaseCharge.Focused Then
                Else
                    SecurityNewValue = txtBaseCharge.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same warning and unfocused-change logging to the tax rate, with only empty text
    ''' exempt and slot 3 as the old value.
    ''' </summary>
    Private Sub txtTaxRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged
        If IsNumeric(txtTaxRate.Text) Then
        Else
            If txtTaxRate.Text = "" Then
            Else
                MsgBox("Non numeric data entered!",, )
            End If
        End If
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If txtTaxRate.Focused Then
                Else
                    SecurityNewValue = txtTaxRate.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same warning and unfocused-change logging to the quantity, with only empty text
    ''' exempt and slot 4 as the old value.
    ''' </summary>
    Private Sub txtQTY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.TextChanged
        If IsNumeric(txtQTY.Text) Then
        Else
            If txtQTY.Text = "" Then
            Else
                MsgBox("Non numeric data entered!",, )
            End If
        End If
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                If txtQTY.Focused Then
                Else
                    SecurityNewValue = txtQTY.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Snapshots the combo index and all four audited fields when the charge combo gets focus. The
    ''' unfocused TextChanged logging that follows a new charge pick then records the values from
    ''' before the pick as the old ones.
    ''' </summary>
    Private Sub cboChargeList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.GotFocus
        If SubFormLoading Then
        Else
            If NoEvents Then
            Else
                SecurityCBOIndex = cboChargeList.SelectedIndex
                SecurityOldValue2 = txtBaseCharge.Text
                SecurityOldValue3 = txtTaxRate.Text
                SecurityOldValue4 = txtQTY.Text
                SecurityOldValue5 = lblDescription.Text
            End If
        End If
    End Sub
End Class
