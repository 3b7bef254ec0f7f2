Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ' The form's Load and Closing, the fill and helper routines that the other pieces call, and the
    ' remaining event handlers.

#Region " Load and Close "

    ''' <summary>
    ''' Loads the invoice named by IMPSQLCriteria and every list the form shows, then opens the tab
    ''' in SubTPIndex. Events stay quiet until the form is filled.
    ''' </summary>
    Private Sub IMPInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These three flags are raised before any data loads, so handlers guarded by
        ' SubFormLoading or NoEvents return early while bound controls fill. They are lowered
        ' again after the Try block, whether loading succeeded, failed or found no invoice.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested busy sections. Only the outermost one (count going from 0 to
        ' 1) resets the splash progress values and starts xLoad. If another busy section is
        ' already running (count 1 to 2), xLoad is created but never started.
        XProcessCount += 1
        Dim xLoad As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Clamps the count to 1 so an earlier count that went below zero cannot keep later
            ' busy sections from starting their progress object.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xLoad.Start()
        End If
        AppendSB("Begin Load Impound Information: " & IMPSQLCriteria)
        Dim lclFound As Boolean = False
        Try
            ' The connection string has to be set before any Load_ routine or ReloadDataSet runs,
            ' because those fill through OleDbConnection1. gvUseArchive decides which database
            ' this form reads and writes.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            DatePickerFormats(Me)
            ' These reference tables load before the invoice itself, so they are loaded even when
            ' the invoice turns out not to exist.
            Load_tbl_REPORT_CODES()
            Load_tbl_COMMISSION_RATE()
            Load_tbl_DB_PARAMETERS("")
            Load_tbl_WS_TOWWEB("")
            ReloadDataSet()
            ' lclFound decides the rest of Load. With no tbl_IMPOUNDS row after ReloadDataSet,
            ' none of the invoice-specific data is read, and the form closes at the end with a
            ' not-found message.
            lclFound = Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0
            If lclFound Then
                ' IMPSQLCriteria is passed through QuoteSql before being placed inside the quoted
                ' literal. The same WHERE shape, with a different column name, is used for the RC
                ' data and auction history loads below.
                Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'")
                Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" & QuoteSql(IMPSQLCriteria) & "'")
                VerifyRCData()
                Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'")
                Load_tbl_LIEN_SALE(False, False, False)
                Load_tbl_COMMISSION()
                Load_StateDS()
                ' The order matters here. BindLists attaches the pick lists before ComboSelect
                ' moves their positions. DataFill and FieldPrep then read labels that are only
                ' filled once binding is in place. The list views are built last from the loaded
                ' data sets.
                BindLists(Me)
                ComboSelect()
                DataFill()
                FieldPrep()
                FillChargesListView()
                FillPaymentListView()
                FillIPListView()
                FillFileListView()
                ' Only a tab index from 0 to TabCount - 1 is applied. The default of -1, or a
                ' value saved when the tab control had more pages, leaves the designer's selected
                ' tab.
                If SubTPIndex >= 0 And SubTPIndex < IMPtbcMain.TabCount Then IMPtbcMain.SelectedIndex = SubTPIndex
                ' Apply is disabled only when security is active and the user has neither the
                ' advanced right nor the impound edit right. Cancel and the window's close stay
                ' available.
                If Security_Activate And Not Security_Advanced And Not Security_Impound_Edit Then IMPbtnApply.Enabled = False
            End If
        Catch ex As Exception
            ' The error path logs the form name, message and stack, and writes the log out with
            ' LogGSB. It then holds both pause flags True only while the modal box is open.
            ' Execution then continues to the shared cleanup below.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        AppendSB("End Load Impound Information")
        LogGSB()
        ' This mirrors the increment above. Only when the count falls back to 0 are WorkingBit
        ' cleared, the progress object released and GC.Collect run.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xLoad = Nothing
            GC.Collect()
        End If
        ' These flags are lowered even after a caught exception, because the Catch block does not
        ' rethrow. The not-found Close below therefore runs with events enabled.
        SubFormLoading = False
        NoEvents = False
        ' Close is called from inside Load here. lclClosedByButton is still False, so the Closing
        ' handler clears any pending audit rows.
        If Not lclFound Then
            ProcessingPause = True
            MsgBox("Invoice " & IMPSQLCriteria & " was not found.", MsgBoxStyle.OkOnly, "Impound Information")
            ProcessingPause = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing with the window's X saves as Cancel does in wizard mode, and drops pending audit rows
    ''' otherwise, so nothing half-made stays behind.
    ''' </summary>
    Private Sub IMPInformation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Both timers are stopped first so no Tick can arrive on a form that is going away.
        Timer1.Stop()
        Timer2.Stop()
        ' Apply and Cancel set lclClosedByButton just before calling Close. Apply has already
        ' saved the audit rows, and Cancel has already cleared them. Every other close, including
        ' the window's X and the not-found close in Load, clears them here.
        If Not lclClosedByButton Then Clear_tbl_SECLOG()
        SubFormLoading = False
        NoEvents = False
    End Sub

    ''' <summary>
    ''' Starts False and is set True only by Apply and Cancel, right before Me.Close. The Closing
    ''' handler reads it to tell a button close from any other close.
    ''' </summary>
    Private lclClosedByButton As Boolean = False

    ''' <summary>
    ''' Saves every change (comments, audit rows, impound, codes) and closes. A database lock is
    ''' reported and the form closes anyway, as on the other detail forms.
    ''' </summary>
    Private Sub IMPbtnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPbtnApply.Click
        ' This is the same nested busy-count pattern as Load, with its own progress object xApply.
        WorkingBit = True
        XProcessCount += 1
        Dim xApply As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xApply.Start()
        End If
        AppendSB("Begin Apply Impound Information")
        Try
            ' Audit rows are saved before the data set. An exception from either is logged and
            ' shown, and then the method still reaches the lock check and closes the form.
            Save_tbl_SECLOG()
            SaveDataset()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Apply")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is read after SaveDataset. When it is False, a lock message is shown and
        ' "Load Dataset Failed" is logged, but the form still closes below, so unsaved edits are
        ' lost.
        If Not DBLockedProceed Then
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        AppendSB("End Apply Impound Information")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xApply = Nothing
            GC.Collect()
        End If
        ' Set immediately before Close so the Closing handler skips Clear_tbl_SECLOG.
        lclClosedByButton = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' In the new-invoice wizard Cancel still keeps the invoice (it is already stored) and saves;
    ''' otherwise the edits and the pending audit rows are dropped.
    ''' </summary>
    Private Sub IMPbtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPbtnCancel.Click
        ' In wizard mode Cancel runs the whole Apply path, which saves and closes. The Exit Sub
        ' keeps the rejection and clearing steps below from running on a form that has already
        ' closed.
        If WizardButtons Then
            IMPbtnApply_Click(sender, e)
            Exit Sub
        End If
        ' Pending audit rows are cleared, and RejectChanges returns every edited tbl_IMPOUNDS row
        ' to its original values. The other data sets on the form are not rejected here.
        Clear_tbl_SECLOG()
        DS_tbl_IMPOUNDS1.RejectChanges()
        lclClosedByButton = True
        Me.Close()
    End Sub

#End Region

#Region " Fill routines "

    ''' <summary>
    ''' Refreshes the shown totals and the storage, release and auction fields from the loaded
    ''' data. Called after each reload.
    ''' </summary>
    Private Sub FieldPrep()
        ' Saving and restoring NoEvents lets this routine nest. Called from Load, NoEvents is
        ' already True and stays True. Called from SaveAndReload, it returns to False afterwards.
        ' DataFill and ComboSelect use the same pattern.
        Dim lclNoEvents As Boolean = NoEvents
        NoEvents = True
        Try
            If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
                ' The invoice number is read from row 0 of the typed table, not from the current
                ' binding position. Every routine in this form that reads the impound row reads
                ' index 0.
                IMPlblInvoiceNumber.Text = "Invoice #" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER
                ' The picker is set only when the label holds a parseable date after 1/2/1901.
                ' 1/1/1901 is the stored "no release" value, so after a clear the picker keeps its
                ' previous value. IsDate runs before CDate, so non-date text never reaches the
                ' conversion.
                If STOlblReleaseDate.Text <> "" AndAlso IsDate(STOlblReleaseDate.Text) AndAlso CDate(STOlblReleaseDate.Text).Date > #1/2/1901# Then
                    STOdtpReleaseDate.Value = CDate(STOlblReleaseDate.Text)
                End If
                SetStorageInfo()
                SetLienSaleInfo()
                ' The balance is recalculated last, after the storage and lien-sale fields are
                ' refreshed.
                IMPlblBalanceDue.Text = FormatCurrency(CalcBalanceDue())
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FieldPrep")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        NoEvents = lclNoEvents
    End Sub

    ''' <summary>
    ''' Shows the values that no control is bound to: the private-tow box, the condition, the notes
    ''' and the commission amounts.
    ''' </summary>
    Private Sub DataFill()
        Dim lclNoEvents As Boolean = NoEvents
        NoEvents = True
        Try
            If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
                ' PRIVATE_TOW and COMMISSION are copied by hand into check boxes. NoEvents is True
                ' at this point, so TOWchkPrivate_CheckedChanged returns early and loading writes
                ' no audit row.
                TOWchkPrivate.Checked = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRIVATE_TOW
                MSCchkCommission.Checked = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMISSION
            End If
            ' Both an empty label and "." are treated as no stored condition, and the combo text
            ' is then left unchanged.
            If TOWlblDataCondition.Text <> "" And TOWlblDataCondition.Text <> "." Then TOWcboCondition.Text = TOWlblDataCondition.Text
            MSCtxtNotes.Text = ParseNotes(IMPSQLCriteria, "IMP")
            ' Both boxes are emptied first, so a missing BASE TOW or MILEAGE row shows as blank.
            ' If a description appears more than once, the last non-deleted row in table order
            ' wins.
            MSCtxtCommissionBase.Text = ""
            MSCtxtCommissionMileage.Text = ""
            For Each r As DataRow In DS_tbl_COMMISSION1.tbl_COMMISSION.Rows
                ' Deleted rows are skipped because reading the current value of a deleted DataRow
                ' throws.
                If r.RowState <> DataRowState.Deleted Then
                    If r("COMMISSION_DESCRIPTION").ToString = "BASE TOW" Then MSCtxtCommissionBase.Text = r("COMMISSION_AMOUNT").ToString
                    If r("COMMISSION_DESCRIPTION").ToString = "MILEAGE" Then MSCtxtCommissionMileage.Text = r("COMMISSION_AMOUNT").ToString
                End If
            Next
            ' The decoder panel visibility is synced here to match the radio's state after
            ' loading.
            VEHpnlVINDecoder.Visible = VEHradUseVIN.Checked
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DataFill")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        NoEvents = lclNoEvents
    End Sub

    ''' <summary>
    ''' Moves each pick list to the entry the invoice holds, so the combo and its data labels show
    ''' the stored agency, agent, court, driver, truck, company and billing name.
    ''' </summary>
    Private Sub ComboSelect()
        ' Each stored text is matched against its list's column. The driver is matched by
        ' EMPLOYEE_CODE against the driver label. NoEvents stays raised so the position moves do
        ' not fire the combo and data-label handlers that write back into the invoice.
        Dim lclNoEvents As Boolean = NoEvents
        NoEvents = True
        SelectRow(DS_tbl_AGENCY1, "tbl_AGENCY", "AGENCY_NAME", TOWlblAgencyName.Text)
        SelectRow(DS_tbl_PROPERTY1, "tbl_PROPERTY", "PROPERTY_NAME", TOWtxtAgentName.Text)
        SelectRow(DS_IMP_Court_Info1, "tbl_COURT", "COURT_NAME", TOWlblCourtName.Text)
        SelectRow(DS_IMP_Employee_Info1, "tbl_EMPLOYEE", "EMPLOYEE_CODE", TOWlblDriverName.Text)
        SelectRow(DS_IMP_Truck_Info1, "tbl_TRUCK", "TRUCK_NUMBER", TOWlblTruckNumber.Text)
        SelectRow(DS_IMP_Company_Info1, "tbl_COMPANY_INFO", "COMPANY_NAME", IMPlblCompanyName.Text)
        SelectRow(DS_IMP_Billing_Data1, "tbl_BILLING", "BILLING_NAME", BILtxtBillingName.Text)
        NoEvents = lclNoEvents
    End Sub

    ''' <summary>
    ''' A missing table or column returns silently. The scan is linear, and the first
    ''' case-insensitive match wins. Its index is set on both the table binding manager and the data
    ''' set plus table-name manager, so controls bound either way follow. With no match, both
    ''' positions are left where they were.
    ''' </summary>
    Private Sub SelectRow(ByVal parDS As DataSet, ByVal parTable As String, ByVal parColumn As String, ByVal parValue As String)
        If Not parDS.Tables.Contains(parTable) Then Exit Sub
        Dim t As DataTable = parDS.Tables(parTable)
        If Not t.Columns.Contains(parColumn) Then Exit Sub
        For i As Integer = 0 To t.Rows.Count - 1
            ' The comparison ignores case, so "abc" selects a row holding "ABC". A DBNull field
            ' turns into "" through ToString, so an empty label selects the first row whose column
            ' is null or empty.
            If String.Compare(t.Rows(i)(parColumn).ToString, parValue, True) = 0 Then
                Me.BindingContext(t).Position = i
                Me.BindingContext(parDS, parTable).Position = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The list is rebuilt from scratch. If the totals query table is absent, the list is left
    ''' empty and both totals show zero currency. Val reads the leading number of each text and
    ''' gives 0 for text that does not start with a number.
    ''' </summary>
    Private Sub FillChargesListView()
        BILlvwCharges.Items.Clear()
        Dim lclNet As Double = 0
        Dim lclTax As Double = 0
        If DS_IMP_Charges1.Tables.Contains("qry_CHARGES_IMPOUND_TOTAL") Then
            For Each r As DataRow In DS_IMP_Charges1.Tables("qry_CHARGES_IMPOUND_TOTAL").Rows
                ' The order of sub-items must match the list view's column order: ID, description,
                ' base rate, quantity, tax rate, charge, tax, total.
                Dim item As ListViewItem = BILlvwCharges.Items.Add(r("CHARGE_ID").ToString)
                item.SubItems.Add(r("CHARGE_DESCRIPTION").ToString)
                item.SubItems.Add(FormatCurrency(Val(r("CHARGE_BASE_RATE").ToString)))
                item.SubItems.Add(r("CHARGE_QTY").ToString)
                item.SubItems.Add(r("CHARGE_TAX_RATE").ToString)
                item.SubItems.Add(FormatCurrency(Val(r("TOTAL_CHARGE").ToString)))
                item.SubItems.Add(FormatCurrency(Val(r("TOTAL_TAX").ToString)))
                item.SubItems.Add(FormatCurrency(Val(r("TOTAL_ALL").ToString)))
                ' The totals sum TOTAL_CHARGE and TOTAL_TAX from the raw values, not the formatted
                ' text. TOTAL_ALL is only displayed. For example, rows with charges 100 and 25.5
                ' give a net of 125.5, shown as currency.
                lclNet += Val(r("TOTAL_CHARGE").ToString)
                lclTax += Val(r("TOTAL_TAX").ToString)
            Next
        End If
        BILlblChargeNet.Text = FormatCurrency(lclNet)
        BILlblChargeTax.Text = FormatCurrency(lclTax)
    End Sub

    Private Sub FillPaymentListView()
        BILlvwPayments.Items.Clear()
        Dim lclNet As Double = 0
        Dim lclTax As Double = 0
        For Each r As DataRow In DS_IMP_Payments1.tbl_PAYMENTS_IMPOUND.Rows
            ' Cash is the default. Credit is tested after Check, so a row with both flags "True"
            ' shows Credit. A Boolean field's ToString gives "True" or "False".
            Dim lclMethod As String = "Cash"
            If r("PAYMENT_CHECK").ToString = "True" Then lclMethod = "Check"
            If r("PAYMENT_CREDIT_CARD").ToString = "True" Then lclMethod = "Credit"
            Dim lclName As String = r("PAYMENT_CREDIT_CARD_NAME").ToString
            ' The card holder's name is used unless it is empty or ".", in which case the check
            ' name is used. A cash payment with neither name shows an empty name.
            If lclName = "" Or lclName = "." Then lclName = r("PAYMENT_CHECK_NAME").ToString
            Dim item As ListViewItem = BILlvwPayments.Items.Add(r("PAYMENT_ID").ToString)
            item.SubItems.Add(r("PAYMENT_DATE").ToString)
            item.SubItems.Add(FormatCurrency(Val(r("PAYMENT_BASE_AMOUNT").ToString)))
            item.SubItems.Add(FormatCurrency(Val(r("PAYMENT_TAX_PAID").ToString)))
            item.SubItems.Add(lclMethod)
            item.SubItems.Add(lclName)
            ' Net and tax totals come from the base amount and tax paid, converted with Val, so a
            ' non-numeric amount adds 0.
            lclNet += Val(r("PAYMENT_BASE_AMOUNT").ToString)
            lclTax += Val(r("PAYMENT_TAX_PAID").ToString)
        Next
        BILlblPaymentNet.Text = FormatCurrency(lclNet)
        BILlblPaymentTax.Text = FormatCurrency(lclTax)
    End Sub

    Private Sub FillIPListView()
        OWNlvwIP.Items.Clear()
        ' Each interested party becomes one item: IP_ID, then the seven fields in the fixed order
        ' of the array, which must match the list view's columns.
        For Each r As DataRow In DS_IP1.tbl_INTERESTED_PARTIES.Rows
            Dim item As ListViewItem = OWNlvwIP.Items.Add(r("IP_ID").ToString)
            For Each c As String In New String() {"IP_NAME", "IP_NOTES", "IP_PHONE", "IP_ADDRESS", "IP_CITY", "IP_STATE", "IP_ZIP"}
                item.SubItems.Add(r(c).ToString)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Rereads this invoice's linked files and lists them (row id, file name, location).
    ''' </summary>
    Private Sub FillFileListView()
        Try
            ' The data set is emptied before the refill so removed files disappear. The connection
            ' is opened only when closed, and it is closed in Finally unless KeepDBConnectionOpen
            ' is set. If the fill fails, the error is logged and the list is built from whatever
            ' rows remain, which is none after the Clear.
            DS_Linked_Files1.Clear()
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DA_Linked_Files.Fill(DS_Linked_Files1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillFileListView")
            AppendSB("Message: " & ex.Message)
            LogGSB()
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
        MSClvwFileNameLoc.Items.Clear()
        For Each r As DataRow In DS_Linked_Files1.tbl_LINKED_FILES.Rows
            Dim item As ListViewItem = MSClvwFileNameLoc.Items.Add(r("LINKED_FILE_ID").ToString)
            item.SubItems.Add(r("LINKED_FILE_NAME").ToString)
            item.SubItems.Add(r("LINKED_FILE_LOCATION").ToString)
        Next
    End Sub

#End Region

#Region " Commission, comments, cloud and DMV report "

    ''' <summary>
    ''' Adds the BASE TOW and MILEAGE commission rows from the two amount boxes; Save_tbl_COMMISSION
    ''' stores them.
    ''' </summary>
    Private Sub Add_tbl_COMMISSION()
        ' The rate ID stays 0 unless the rate-select radio is checked and the rate ID label is
        ' numeric. Both rows are dated with the impound start date from row 0.
        Dim lclRateID As Integer = 0
        If MSCradRateSelect.Checked And IsNumeric(MSClblDataRateID.Text) Then lclRateID = CInt(MSClblDataRateID.Text)
        Dim lclDate As Date = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START
        ' A row is added only for a box with numeric text, so an empty box adds nothing. For
        ' example, base "45" and mileage "" give one BASE TOW row of 45. Both rows carry the
        ' driver label text, the invoice, the rate ID and "IMP".
        If IsNumeric(MSCtxtCommissionBase.Text) Then
            DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDec(MSCtxtCommissionBase.Text), lclDate, "BASE TOW", TOWlblDriverName.Text, 0, IMPSQLCriteria, 0, lclRateID, "IMP")
        End If
        If IsNumeric(MSCtxtCommissionMileage.Text) Then
            DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDec(MSCtxtCommissionMileage.Text), lclDate, "MILEAGE", TOWlblDriverName.Text, 0, IMPSQLCriteria, 0, lclRateID, "IMP")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the loaded commission rows from the database at once and empties the table.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()
        ' An empty table returns before the database is touched. If CheckDBConnection reports the
        ' database in use, an exception is thrown for the caller to handle.
        If DS_tbl_COMMISSION1.tbl_COMMISSION.Rows.Count = 0 Then Exit Sub
        If Not CheckDBConnection(True) Then Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            For Each r As DataRow In DS_tbl_COMMISSION1.tbl_COMMISSION.Rows
                ' Added rows have no database record, and deleted rows are skipped. Each remaining
                ' row is deleted by a parameterized command using the original COMMISSION_ID.
                If r.RowState <> DataRowState.Added And r.RowState <> DataRowState.Deleted Then
                    Dim cmd As New System.Data.OleDb.OleDbCommand("DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = ?)", OleDbConnection1)
                    cmd.Parameters.AddWithValue("COMMISSION_ID", r("COMMISSION_ID", DataRowVersion.Original))
                    cmd.ExecuteNonQuery()
                End If
            Next
            ' Clear followed by AcceptChanges leaves the table empty with no pending changes, so
            ' newly added rows are the only ones Save_tbl_COMMISSION will see.
            DS_tbl_COMMISSION1.tbl_COMMISSION.Clear()
            DS_tbl_COMMISSION1.AcceptChanges()
        Finally
            If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Comments longer than 250 characters go to a text file in the invoice's folder and a linked
    ''' file row; the record keeps what fits.
    ''' </summary>
    Private Sub SaveComments()
        ' Comments of 250 characters or fewer need nothing. For 300 characters, the file receives
        ' all 300 and the box keeps the first 250.
        If MSCtxtComments.TextLength <= 250 Then Exit Sub
        Try
            ' The activity number comes from the impound start date. The folder is checked for
            ' that number, and the disk path is built from TAFiles with True plus the invoice
            ' number and a backslash.
            Dim ActivityNumber As String = TAFilesAutoNumberGen(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START)
            CheckInvoiceDir("IMPOUND", IMPSQLCriteria, ActivityNumber)
            Dim lclDir As String = TAFiles(True, "IMPOUND", "", True, ActivityNumber) & IMPSQLCriteria & "\"
            Dim lclName As String = "Comments.txt"
            ' If "Comments.txt" is taken, the name gets an eight-character ddHHmmss prefix. If
            ' that also exists, the loop keeps the prefix through Substring(0, 8) and adds a
            ' counter: _2_Comments.txt, then _3_, and so on until a free name is found.
            If IO.File.Exists(lclDir & lclName) Then lclName = Format(Now, "ddHHmmss") & "_Comments.txt"
            Dim lclCopy As Integer = 1
            Do While lclName <> "Comments.txt" AndAlso IO.File.Exists(lclDir & lclName)
                lclCopy += 1
                lclName = lclName.Substring(0, 8) & "_" & lclCopy.ToString & "_Comments.txt"
            Loop
            IO.File.WriteAllText(lclDir & lclName, MSCtxtComments.Text)
            ' EndCurrentEdit commits any open edit before AddNew starts the new linked-file row.
            ' The four labels below fill that new row through their bindings before
            ' UpdateLinkedFilesDataSet stores it. The stored location uses TAFiles with False, not
            ' the disk path written above.
            BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
            BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            MSClblLinkedFileNameData.Text = lclName
            MSClblLinkedFileLocationData.Text = TAFiles(False, "IMPOUND", "", True, ActivityNumber) & IMPSQLCriteria & "\"
            MSClblLinkedFileInvoiceNumberData.Text = IMPSQLCriteria
            MSClblLinkedFileTypeData.Text = "IMPOUND"
            UpdateLinkedFilesDataSet()
            ' The text is cut only after the file is written and the row stored. An exception
            ' earlier in the block leaves the comments at full length.
            MSCtxtComments.Text = MSCtxtComments.Text.Substring(0, 250)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveComments")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' Posts this vehicle to the cloud auction at the stored auction date.
    ''' </summary>
    Private Sub UploadToWeb()
        ' The auction ID is empty unless a history row exists, in which case the first row's ID is
        ' sent.
        Dim lclAuctionId As String = ""
        If Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
            lclAuctionId = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
        End If
        With DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0)
            UploadAuctionVehicle(.INVOICE_NUMBER, .VEHICLE_VIN, .VEHICLE_MAKE, .VEHICLE_MODEL, .VEHICLE_YEAR, .VEHICLE_LICENSE_NUMBER, .AUCTION_DATE, lclAuctionId)
        End With
        ' History is reread after the upload so later calls and the form see the auction ID now
        ' recorded for this invoice.
        Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'")
    End Sub

    ''' <summary>
    ''' Queues the invoice's DMV report (DMVReport.txt in its folder) for printing.
    ''' </summary>
    Private Sub PrintDMVReport(ByVal parInvoiceNumber As String, ByVal parSavePrintMGR As Boolean, ByVal parImpoundDate As Date)
        ' Three folders are tried in order: the one for AutoNumberGen's number, the one without an
        ' activity number, and the one for TAFilesAutoNumberGen's number. The first folder whose
        ' invoice subfolder holds DMVReport.txt is used.
        For Each lclDir As String In New String() {TAFiles(True, "IMPOUND", "", True, AutoNumberGen(parImpoundDate, False)), TAFiles(True, "IMPOUND", "", True), TAFiles(True, "IMPOUND", "", True, TAFilesAutoNumberGen(parImpoundDate))}
            If IO.File.Exists(lclDir & parInvoiceNumber & "\DMVReport.txt") Then
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, parInvoiceNumber, 1, "DMVREPORT", 0)
                ' The print-manager row is stored now only when parSavePrintMGR is True. Otherwise
                ' it stays pending in DS_tbl_PRINT_MGR1 for a later Save_tbl_PRINT_MGR. The Exit
                ' Sub keeps the not-found message from showing.
                If parSavePrintMGR Then Save_tbl_PRINT_MGR()
                Exit Sub
            End If
        Next
        ProcessingPause = True
        MsgBox("The Tow Administrator could not find the DMV report for invoice " & parInvoiceNumber & ". Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
        ProcessingPause = False
    End Sub

#End Region

#Region " Tow information "

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks an entry. The data label's
    ''' TextChanged covers position changes made in other ways. Both are ignored while loading or
    ''' while NoEvents is raised.
    ''' </summary>
    Private Sub TOWcboAgency_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboAgency.SelectionChangeCommitted
        If SubFormLoading Or NoEvents Then Exit Sub
        SetAgency()
    End Sub

    Private Sub TOWlblAgencyNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblAgencyNameData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        SetAgency()
    End Sub

    ''' <summary>
    ''' Copies the chosen agency's name and rates into the invoice, logging the change.
    ''' </summary>
    Private Sub SetAgency()
        ' An audit row is written only when the name actually changes, with the new name first and
        ' the old second. Rates are copied only when numeric, formatted in the current culture's
        ' currency, so 55 becomes $55.00 under US settings. Non-numeric rates leave the boxes
        ' unchanged.
        If TOWlblAgencyName.Text <> TOWlblAgencyNameData.Text Then
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "AGENCY_NAME", TOWlblAgencyNameData.Text, TOWlblAgencyName.Text, "tbl_IMPOUNDS", IMPSQLCriteria)
        End If
        TOWlblAgencyName.Text = TOWlblAgencyNameData.Text
        If IsNumeric(TOWlblHourlyRateData.Text) Then TOWtxtHourlyRate.Text = FormatCurrency(CDbl(TOWlblHourlyRateData.Text))
        If IsNumeric(TOWlblDailyRateData.Text) Then TOWtxtDailyRate.Text = FormatCurrency(CDbl(TOWlblDailyRateData.Text))
    End Sub

    ''' <summary>
    ''' A rate label can change without the agency name changing, so it is copied on its own here.
    ''' </summary>
    Private Sub TOWlblHourlyRateData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblHourlyRateData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        If IsNumeric(TOWlblHourlyRateData.Text) Then TOWtxtHourlyRate.Text = FormatCurrency(CDbl(TOWlblHourlyRateData.Text))
    End Sub

    Private Sub TOWlblDailyRateData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblDailyRateData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        If IsNumeric(TOWlblDailyRateData.Text) Then TOWtxtDailyRate.Text = FormatCurrency(CDbl(TOWlblDailyRateData.Text))
    End Sub

    ''' <summary>
    ''' Each pick-list pair copies the selected entry's data label into the field the invoice keeps.
    ''' The combo handler covers a user choice, and the label handler covers position changes.
    ''' </summary>
    Private Sub TOWcboAgent_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboAgent.SelectionChangeCommitted
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWtxtAgentName.Text = TOWlblAgentNameData.Text
    End Sub

    Private Sub TOWlblAgentNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblAgentNameData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWtxtAgentName.Text = TOWlblAgentNameData.Text
    End Sub

    Private Sub TOWcboCourt_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCourt.SelectionChangeCommitted
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblCourtName.Text = TOWlblCourtNameData.Text
    End Sub

    Private Sub TOWlblCourtNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblCourtNameData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblCourtName.Text = TOWlblCourtNameData.Text
    End Sub

    Private Sub TOWcboDriver_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboDriver.SelectionChangeCommitted
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblDriverName.Text = TOWlblDriverNameData.Text
    End Sub

    Private Sub TOWlblDriverNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblDriverNameData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblDriverName.Text = TOWlblDriverNameData.Text
    End Sub

    Private Sub TOWcboTruck_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboTruck.SelectionChangeCommitted
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblTruckNumber.Text = TOWlblTruckNumberData.Text
    End Sub

    Private Sub TOWlblTruckNumberData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWlblTruckNumberData.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblTruckNumber.Text = TOWlblTruckNumberData.Text
    End Sub

    ''' <summary>
    ''' The combo text goes into the condition label; DataFill copies that label back into the combo
    ''' on load.
    ''' </summary>
    Private Sub TOWcboCondition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCondition.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        TOWlblDataCondition.Text = TOWcboCondition.Text
    End Sub

    Private Sub TOWchkPrivate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWchkPrivate.CheckedChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        ' A check box toggles, so the old value is logged as the opposite of the new one. The row
        ' and the display label are then both updated.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PRIVATE_TOW", TOWchkPrivate.Checked.ToString, (Not TOWchkPrivate.Checked).ToString, "tbl_IMPOUNDS", IMPSQLCriteria)
        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRIVATE_TOW = TOWchkPrivate.Checked
        TOWlblPrivateTow.Text = TOWchkPrivate.Checked.ToString
    End Sub

    ''' <summary>
    ''' Copies the chosen agent's (property's) name and address into the impound location.
    ''' </summary>
    Private Sub TOWbtnCopyImpLoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWbtnCopyImpLoc.Click
        ' Nothing happens without property rows. Otherwise the current property row is used, which
        ' follows the agent combo and the position ComboSelect set.
        If Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Count = 0 Then Exit Sub
        Dim r As DataRowView = CType(Me.BindingContext(DS_tbl_PROPERTY1, "tbl_PROPERTY").Current, DataRowView)
        TOWtxtImpoundLocation.Text = r("PROPERTY_NAME").ToString
        TOWtxtImpoundLocStreet.Text = r("PROPERTY_ADDRESS").ToString
        TOWtxtImpoundLocCity.Text = r("PROPERTY_CITY").ToString
        TOWtxtImpoundLocState.Text = r("PROPERTY_STATE").ToString
        TOWtxtImpoundLocZip.Text = r("PROPERTY_ZIP").ToString
    End Sub

    ''' <summary>
    ''' Either impound date change recalculates the balance due; loading is excluded so the balance
    ''' is computed once by FieldPrep.
    ''' </summary>
    Private Sub TOWdtpImpoundStart_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWdtpImpoundStart.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        IMPlblBalanceDue.Text = FormatCurrency(CalcBalanceDue())
    End Sub

    Private Sub TOWdtpImpoundEnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWdtpImpoundEnd.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        IMPlblBalanceDue.Text = FormatCurrency(CalcBalanceDue())
    End Sub

#End Region

#Region " Storage: release and auction "

    Private Sub STObtnSaveReleaseDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnSaveReleaseDate.Click
        SetRelease(True)
    End Sub

    ''' <summary>
    ''' Clears the release date (1/1/1901 means none), saves and reloads.
    ''' </summary>
    Private Sub STObtnReleaseClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnReleaseClear.Click
        ' The audit row records 1/1/1901 as the new value and the current label text as the old
        ' one, before the label is overwritten.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "RELEASE_DATE", "1/1/1901", STOlblReleaseDate.Text, "tbl_IMPOUNDS", IMPSQLCriteria)
        ' The Date literal is turned into text in the current culture. After SaveAndReload,
        ' FieldPrep sees a date that is not after 1/2/1901 and leaves the picker alone.
        STOlblReleaseDate.Text = #1/1/1901#
        SaveAndReload()
    End Sub

    ''' <summary>
    ''' Saves, then opens the payment form for the person the vehicle is released to; for a vehicle
    ''' released from inventory it then records the lien sale (and its write-off), as the auction payment does.
    ''' </summary>
    Private Sub STObtnReleasePayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnReleasePayment.Click
        ' Each step checks DBLockedProceed, so a lock during the save stops both the payment and
        ' the lien sale. The lien sale is recorded only when remove-storage is checked and the
        ' release radio is selected.
        SaveAndReload()
        If DBLockedProceed Then ProcessAuctionPayment("0", STOtxtReleaseName.Text)
        If DBLockedProceed And STOchkRemoveStorage.Checked And STOradRelease.Checked Then VerifyLienSaleData("RELEASE", True)
    End Sub

    ''' <summary>
    ''' Saves, then shows the release receipt chosen in the list (standard or detailed).
    ''' </summary>
    Private Sub STObtnReleasePrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnReleasePrint.Click
        SaveAndReload()
        ' The method stops after the save if there was a lock or no receipt type was chosen.
        If Not DBLockedProceed Or STOcboReleasePrint.Text = "" Then Exit Sub
        PrintCount = 1
        ' The print count defaults to 1 and is taken from the quantity box only when it holds a
        ' number.
        If IsNumeric(STOtxtReleaseQTY.Text) Then PrintCount = CInt(STOtxtReleaseQTY.Text)
        PrintPrev = False
        PrintDS = "IMPDS"
        ReportType = "CR_XI_RECEIPT_IMPOUND_RN"
        ' The detailed receipt is chosen only by an exact match on the list text. Any other
        ' non-empty choice prints the standard receipt.
        If STOcboReleasePrint.Text = "Print Detailed Receipt" Then ReportType = "CR_XI_RECEIPT_IMPOUND_RN_SB"
        ReportSource = ReportType & ".rpt"
        SQLWhereClause = " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'"
        RCReportNumber = IMPSQLCriteria
        SQLSelectClause = IMPPrintInvoiceNumber(IMPSQLCriteria)
        ' All print settings above are assigned before the dialog is created. Using disposes the
        ' dialog once ShowDialog returns, and RCReportNumber is then reset to "".
        Using RCPrintView As New PRINT_VIEW
            RCPrintView.ShowDialog(Me)
        End Using
        RCReportNumber = ""
    End Sub

    Private Sub STObtnUseLO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnUseLO.Click
        ' The three Use buttons differ only in which owner's labels (LO, RO or SO) they pass.
        UseOwner(STOlblLOName, STOlblLOPhone, STOlblLOAddress, STOlblLOCity, STOlblLOState, STOlblLOZip)
    End Sub

    Private Sub STObtnUseRO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnUseRO.Click
        UseOwner(STOlblROName, STOlblROPhone, STOlblROAddress, STOlblROCity, STOlblROState, STOlblROZip)
    End Sub

    Private Sub STObtnUseSO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnUseSO.Click
        UseOwner(STOlblSOName, STOlblSOPhone, STOlblSOAddress, STOlblSOCity, STOlblSOState, STOlblSOZip)
    End Sub

    ''' <summary>
    ''' Fills the release-to fields from one of the owners on the owner tab.
    ''' </summary>
    Private Sub UseOwner(ByVal parName As Control, ByVal parPhone As Control, ByVal parAddress As Control, ByVal parCity As Control, ByVal parState As Control, ByVal parZip As Control)
        ' Every field is copied as is, so an empty owner field also empties the matching release
        ' field.
        STOtxtReleaseName.Text = parName.Text
        STOtxtReleasePhone.Text = parPhone.Text
        STOtxtReleaseAddress.Text = parAddress.Text
        STOtxtReleaseCity.Text = parCity.Text
        STOtxtReleaseState.Text = parState.Text
        STOtxtReleaseZip.Text = parZip.Text
    End Sub

    Private Sub STOdtpReleaseDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles STOdtpReleaseDate.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        ' Editing a date only enables its Save button; nothing is stored until that button is
        ' clicked.
        STObtnSaveReleaseDate.Enabled = True
    End Sub

    Private Sub STOdtpAuctionDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles STOdtpAuctionDate.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        STObtnSaveAuctionDate.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the auction date to the impound date plus the days chosen in the list, at the
    ''' company's auction time, and saves it as the Save button does.
    ''' </summary>
    Private Sub STObtnAutoSetAuction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnAutoSetAuction.Click
        ' Val reads the leading number of the list text, so "30 Days" gives 30. An empty or
        ' non-numeric choice gives 0 and is rejected with a message.
        Dim lclDays As Double = Val(STOcboAutoSetAuction.Text)
        If lclDays <= 0 Then
            ProcessingPause = True
            MsgBox("Please choose the number of days first.", MsgBoxStyle.OkOnly, "Set Auction Date")
            ProcessingPause = False
            Exit Sub
        End If
        ' The impound start's time of day is dropped before the days are added. The short date is
        ' then joined with PrimaryAuctionTime and parsed, so 30 days gives the date 30 days after
        ' impound at the primary auction time.
        Dim lclDate As Date = CDate(TOWdtpImpoundStart.Text).Date.AddDays(lclDays)
        STOdtpAuctionDate.Value = CDate(FormatDateTime(lclDate, DateFormat.ShortDate) & " " & PrimaryAuctionTime)
        SetAuction(True, True, False)
    End Sub

    Private Sub STObtnGetAuctionData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles STObtnGetAuctionData.Click
        GetAuctionData()
    End Sub

    ''' <summary>
    ''' Saves the form's changes and reloads the invoice, as the storage buttons do before acting.
    ''' </summary>
    Private Sub SaveAndReload()
        ' Audit rows are saved before the data set, matching Apply. On success only the impound
        ' data, the calculated query and FieldPrep are refreshed; the list views and pick-list
        ' positions are not rebuilt. On a lock the message is shown, and callers check
        ' DBLockedProceed themselves.
        Try
            Save_tbl_SECLOG()
            SaveDataset()
            If DBLockedProceed Then
                ReloadDataSet()
                Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & QuoteSql(IMPSQLCriteria) & "'")
                FieldPrep()
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveAndReload")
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

    ' Timer1 is the window in which a second click on Release is accepted (STOradRelease); Timer2
    ' is the same for the auction side. Each ends its window.
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping on the first tick makes each timer a one-shot window. Closing also stops both.
        Timer1.Stop()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
    End Sub

#End Region

#Region " Vehicle "

    Private Sub VEHradUseVIN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHradUseVIN.CheckedChanged
        ' Two radios drive the same panel, so either one keeps it in step.
        VEHpnlVINDecoder.Visible = VEHradUseVIN.Checked
    End Sub

    Private Sub VEHradUseVINno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHradUseVINno.CheckedChanged
        VEHpnlVINDecoder.Visible = Not VEHradUseVINno.Checked
    End Sub

    Private Sub VEHtxtVINDecode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtVINDecode.TextChanged
        ' The counter shows the typed length; the decoder accepts exactly 17.
        VEHlblVINCount.Text = VEHtxtVINDecode.TextLength.ToString
    End Sub

    Private Sub VEHbtnClearVIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHbtnClearVIN.Click
        ' Only the decoder box and its five result labels are cleared. Vehicle fields already
        ' filled by a decode keep their values.
        VEHtxtVINDecode.Text = ""
        For Each l As Label In New Label() {VEHlblVINDecodeMakeInfo, VEHlblVINDecodeModelInfo, VEHlblVINDecodeYearInfo, VEHlblVINDecodeBodyInfo, VEHlblVINDecodeValidVIN}
            l.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Decodes the VIN in the decoder box through the VIN service (as the VIN decoder window does)
    ''' and copies the results into the vehicle fields.
    ''' </summary>
    Private Sub VEHbtnDecodeVIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHbtnDecodeVIN.Click
        ' The VIN is trimmed and uppercased before the checks, so surrounding spaces are ignored
        ' and a lowercase i, o or q is also rejected.
        Dim lclVIN As String = VEHtxtVINDecode.Text.Trim.ToUpper
        If lclVIN.Length <> 17 Then
            MsgBox("VIN decoder will only decode Post-1980 Vehicle Identification Numbers. This VIN does not have 17 digits.", MsgBoxStyle.OkOnly, "VIN Length")
            Exit Sub
        End If
        If lclVIN.IndexOfAny("IOQ".ToCharArray) >= 0 Then
            MsgBox("A VIN never contains the letters I, O or Q.", MsgBoxStyle.OkOnly, "Invalid VIN")
            Exit Sub
        End If
        ' All outputs start empty. If the service call throws before filling them, the error is
        ' logged, the result labels end up blank, validity shows "could not be performed", and
        ' only the VIN is copied.
        Dim strMake As String = "", strModel As String = "", strYear As String = "", strBody As String = "", strValid As String = ""
        Try
            Dim vin As New TowAdminGlobal_NoObfuscate.AzureServices
            vin.DecodeVin(lclVIN, strMake, strModel, strYear, strBody, strValid)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DecodeVIN")
            AppendSB("Message: " & ex.Message)
            LogGSB()
        End Try
        VEHlblVINDecodeMakeInfo.Text = strMake
        VEHlblVINDecodeModelInfo.Text = strModel
        VEHlblVINDecodeYearInfo.Text = strYear
        VEHlblVINDecodeBodyInfo.Text = strBody
        ' Only exactly "TRUE" or "FALSE" is recognized; any other value, including an empty one,
        ' is reported as not performed.
        Select Case strValid
            Case "TRUE" : VEHlblVINDecodeValidVIN.Text = "VIN Passed Validation"
            Case "FALSE" : VEHlblVINDecodeValidVIN.Text = "VIN did NOT Pass Validation"
            Case Else : VEHlblVINDecodeValidVIN.Text = "VIN Validation Could not be Performed!"
        End Select
        ' The VIN is copied even when validation fails. Make, model, year and body are copied only
        ' when non-empty and not "UNKNOWN", so existing values survive a partial decode.
        VEHtxtVIN.Text = lclVIN
        If strMake <> "" And strMake <> "UNKNOWN" Then VEHtxtMake.Text = strMake
        If strModel <> "" And strModel <> "UNKNOWN" Then VEHtxtModel.Text = strModel
        If strYear <> "" And strYear <> "UNKNOWN" Then VEHtxtYear.Text = strYear
        If strBody <> "" And strBody <> "UNKNOWN" Then VEHtxtBody.Text = strBody
    End Sub

    ''' <summary>
    ''' The WA vehicle record look-up; the button stays hidden, and the service is no longer offered.
    ''' </summary>
    Private Sub VEHbtnWSData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHbtnWSData.Click
        ProcessingPause = True
        MsgBox("Service no longer available.", MsgBoxStyle.OkOnly, "WA AVRS")
        ProcessingPause = False
    End Sub

#End Region

#Region " Tabs "

    Private Sub TPTowInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPTowInfo.VisibleChanged
        ' Each tab records its index once the form has loaded, so the next Load reopens the same
        ' tab. Changes during loading are ignored so Load's own tab selection does not overwrite
        ' the stored index.
        If TPTowInfo.Visible And Not SubFormLoading Then SubTPIndex = 0
    End Sub

    Private Sub TPVehicleInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPVehicleInfo.VisibleChanged
        If TPVehicleInfo.Visible And Not SubFormLoading Then SubTPIndex = 1
    End Sub

    Private Sub TPOwnerInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPOwnerInfo.VisibleChanged
        If TPOwnerInfo.Visible And Not SubFormLoading Then SubTPIndex = 2
    End Sub

    Private Sub TPStorageInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPStorageInfo.VisibleChanged
        ' Unlike the index, these visibility fields are updated during loading too.
        lclShowStorage = TPStorageInfo.Visible
        If TPStorageInfo.Visible And Not SubFormLoading Then SubTPIndex = 3
    End Sub

    Private Sub TPBillingInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPBillingInfo.VisibleChanged
        lclShowBilling = TPBillingInfo.Visible
        If TPBillingInfo.Visible And Not SubFormLoading Then SubTPIndex = 4
    End Sub

    Private Sub TPMiscInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPMiscInfo.VisibleChanged
        If TPMiscInfo.Visible And Not SubFormLoading Then SubTPIndex = 5
    End Sub

#End Region

#Region " Audit trail: Enter keeps the old text, Leave logs a change "

    Private Sub LogChange(ByVal parField As String, ByVal parNewValue As String)
        ' Both helpers do nothing while loading or while NoEvents is raised, so values set by code
        ' are never logged.
        If SubFormLoading Or NoEvents Then Exit Sub
        SecurityNewValue = parNewValue
        ' The new text is compared with SecurityOldValue1 from the latest KeepOld. If nothing
        ' changed, no row is written. For example, entering with "ABC123" and leaving with "XYZ"
        ' logs XYZ as new and ABC123 as old. The one shared old value depends on the same
        ' control's Enter having run just before its Leave.
        If SecurityOldValue1 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, parField, SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", IMPSQLCriteria)
    End Sub

    Private Sub KeepOld(ByVal parText As String)
        If SubFormLoading Or NoEvents Then Exit Sub
        SecurityOldValue1 = parText
    End Sub

    Private Sub BILtxtDailyRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDailyRate.Enter
        KeepOld(BILtxtDailyRate.Text)
    End Sub
    Private Sub BILtxtDailyRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDailyRate.Leave
        LogChange("AGENCY_DAILY_RATE", BILtxtDailyRate.Text)
    End Sub
    Private Sub BILtxtHourlyRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtHourlyRate.Enter
        KeepOld(BILtxtHourlyRate.Text)
    End Sub
    Private Sub BILtxtHourlyRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtHourlyRate.Leave
        LogChange("AGENCY_HOURLY_RATE", BILtxtHourlyRate.Text)
    End Sub
    Private Sub BILtxtDropRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BILtxtDropRate.Leave
        LogChange("DROP_RATE", BILtxtDropRate.Text)
    End Sub
    Private Sub MSCdtpActDropTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpActDropTime.Enter
        KeepOld(MSCdtpActDropTime.Text)
    End Sub
    Private Sub MSCdtpActDropTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpActDropTime.Leave
        LogChange("DROP_TIME_ACTUAL", MSCdtpActDropTime.Text)
    End Sub
    Private Sub MSCdtpActPickUpTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpActPickUpTime.Enter
        KeepOld(MSCdtpActPickUpTime.Text)
    End Sub
    Private Sub MSCdtpActPickUpTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpActPickUpTime.Leave
        LogChange("PICKUP_TIME_ACTUAL", MSCdtpActPickUpTime.Text)
    End Sub
    Private Sub MSCdtpCallTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpCallTime.Enter
        KeepOld(MSCdtpCallTime.Text)
    End Sub
    Private Sub MSCdtpCallTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpCallTime.Leave
        LogChange("CALL_TIME", MSCdtpCallTime.Text)
    End Sub
    Private Sub MSCdtpDepartureTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpDepartureTime.Enter
        KeepOld(MSCdtpDepartureTime.Text)
    End Sub
    Private Sub MSCdtpDepartureTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpDepartureTime.Leave
        LogChange("DROP_TIME_ESTIMATED", MSCdtpDepartureTime.Text)
    End Sub
    Private Sub MSCdtpEstPickupTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpEstPickupTime.Enter
        KeepOld(MSCdtpEstPickupTime.Text)
    End Sub
    Private Sub MSCdtpEstPickupTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCdtpEstPickupTime.Leave
        LogChange("PICKUP_TIME_ESTIMATED", MSCdtpEstPickupTime.Text)
    End Sub
    Private Sub OWNtxtROAddress_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OWNtxtROAddress.Enter
        KeepOld(OWNtxtROAddress.Text)
    End Sub
    Private Sub OWNtxtROName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OWNtxtROName.Enter
        KeepOld(OWNtxtROName.Text)
    End Sub
    Private Sub OWNtxtROName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OWNtxtROName.Leave
        LogChange("RO_NAME", OWNtxtROName.Text)
    End Sub
    Private Sub TOWtxtTaxRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtTaxRate.Enter
        KeepOld(TOWtxtTaxRate.Text)
    End Sub
    Private Sub TOWtxtTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtTaxRate.Leave
        LogChange("TAX_RATE", TOWtxtTaxRate.Text)
    End Sub
    Private Sub VEHtxtLicensePlateNumber_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtLicensePlateNumber.Enter
        KeepOld(VEHtxtLicensePlateNumber.Text)
    End Sub
    Private Sub VEHtxtLicensePlateNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtLicensePlateNumber.Leave
        LogChange("VEHICLE_LICENSE_NUMBER", VEHtxtLicensePlateNumber.Text)
    End Sub
    Private Sub VEHtxtVIN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtVIN.Enter
        KeepOld(VEHtxtVIN.Text)
    End Sub
    Private Sub VEHtxtVIN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtVIN.Leave
        LogChange("VEHICLE_VIN", VEHtxtVIN.Text)
    End Sub
    Private Sub VEHtxtValue_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtValue.Enter
        KeepOld(VEHtxtValue.Text)
    End Sub
    Private Sub VEHtxtValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHtxtValue.Leave
        LogChange("SALVAGE_VALUE", VEHtxtValue.Text)
    End Sub

    ' The commission amounts are written to tbl_COMMISSION by the Save button; these log the edit
    ' and keep the boxes numeric.
    Private Sub MSCtxtCommissionBase_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionBase.Enter
        ' The commission boxes keep their own old values in SecurityOldValue4 and 5, so they do
        ' not disturb SecurityOldValue1, and they log against tbl_COMMISSION.
        If SubFormLoading Or NoEvents Then Exit Sub
        SecurityOldValue4 = MSCtxtCommissionBase.Text
    End Sub
    Private Sub MSCtxtCommissionBase_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionBase.Leave
        If SubFormLoading Or NoEvents Then Exit Sub
        If SecurityOldValue4 <> MSCtxtCommissionBase.Text Then GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COMMISSION BASE TOW", MSCtxtCommissionBase.Text, SecurityOldValue4, "tbl_COMMISSION", IMPSQLCriteria)
    End Sub
    Private Sub MSCtxtCommissionBase_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionBase.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        ' The Save button is enabled when this box is numeric or empty. Each box sets it from its
        ' own text alone, so the box edited last decides.
        MSCbtnCommissionSave.Enabled = IsNumeric(MSCtxtCommissionBase.Text) Or MSCtxtCommissionBase.Text = ""
    End Sub
    Private Sub MSCtxtCommissionMileage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionMileage.Enter
        If SubFormLoading Or NoEvents Then Exit Sub
        SecurityOldValue5 = MSCtxtCommissionMileage.Text
    End Sub
    Private Sub MSCtxtCommissionMileage_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionMileage.Leave
        If SubFormLoading Or NoEvents Then Exit Sub
        If SecurityOldValue5 <> MSCtxtCommissionMileage.Text Then GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "COMMISSION MILEAGE", MSCtxtCommissionMileage.Text, SecurityOldValue5, "tbl_COMMISSION", IMPSQLCriteria)
    End Sub
    Private Sub MSCtxtCommissionMileage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCtxtCommissionMileage.TextChanged
        If SubFormLoading Or NoEvents Then Exit Sub
        MSCbtnCommissionSave.Enabled = IsNumeric(MSCtxtCommissionMileage.Text) Or MSCtxtCommissionMileage.Text = ""
    End Sub

    ''' <summary>
    ''' Rereads the commission rates when the list is opened, so rates added elsewhere show.
    ''' </summary>
    Private Sub MSCcboRateSelect_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCcboRateSelect.GotFocus
        If SubFormLoading Or NoEvents Then Exit Sub
        ' The rate list is reloaded only when it holds no rows. Once rates are loaded, getting
        ' focus does not reread them.
        If DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.Rows.Count = 0 Then Load_tbl_COMMISSION_RATE()
    End Sub

#End Region

End Class
