Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    ' The file name of the last linked file added (MSCbtnAdd).
    Private FileSelect As String = ""
    ' The vehicle fields as they were before the VIN decoder results were used.
    Private VINHold() As String

#Region " Load and fill "

    ''' <summary>
    ''' The caller sets TRNSQLCriteria, SubTPIndex, SubFormLoading and NoEvents before it shows the
    ''' form. Events stay off until Timer2 ticks after the form is up.
    ''' </summary>
    Private Sub TRNInformation_Load(sender As Object, e As EventArgs) Handles Me.Load
        BindLists(Me)
        ' Both flags go up before any data arrives. The guarded handlers below return at once
        ' while either flag is True, so they ignore the values that binding and filling push into
        ' the controls.
        SubFormLoading = True
        NoEvents = True
        AppendSB("Begin Load Standard Tow " & TRNSQLCriteria)
        Try
            ' The connection string is built here, before ReloadDataSet and DataFill use
            ' OleDbConnection1.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            ReloadDataSet()
            ' A zero count means no transport row matched TRNSQLCriteria. Later steps and many
            ' handlers read tbl_TRANSPORTS(0) directly, so the load stops here.
            If BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count = 0 Then
                ProcessingPause = True
                MsgBox("The invoice " & TRNSQLCriteria & " could not be found.", MsgBoxStyle.OkOnly, Me.Text)
                ProcessingPause = False
                SubFormLoading = False
                NoEvents = False
                ' Close is queued with BeginInvoke, so it runs only after the Load handler has
                ' returned. The flags are reset by hand first because this path exits before
                ' Timer2 is started.
                BeginInvoke(New MethodInvoker(AddressOf Close))
                Exit Sub
            End If
            ' The invoice number goes into the WHERE text with each single quote doubled. For
            ' example, an invoice typed as AB'12 becomes 'AB''12' in the SQL.
            Load_qry_TRANSPORT_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
            ' DataFill must run before ComboSelect, which reads the commission and rate rows
            ' DataFill loads. It must also run before FieldPrep, which reads the RC data row
            ' DataFill loads.
            DataFill()
            ComboSelect()
            NoNullsPeriod()
            FieldPrep()
            FillFileListView()
            ' The requested tab is used only when it names an existing page. A value of -1 or one
            ' past the last tab leaves the default tab selected.
            If SubTPIndex >= 0 And SubTPIndex < IMPtbcMain.TabCount Then IMPtbcMain.SelectedIndex = SubTPIndex
        Catch ex As Exception
            ' A failure anywhere in the load is logged with its stack, flushed and shown to the
            ' user. The form still opens, with whatever data had loaded before the failure.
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
        AppendSB("End Load Standard Tow")
        LogGSB()
        ' Timer2 clears the flags on its first tick. The message loop delivers that tick only
        ' after Load has finished and the form is showing, so events raised while it first appears
        ' are still ignored.
        Timer2.Interval = 100
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The timer is stopped first, so it acts once per load.
        Timer2.Stop()
        SubFormLoading = False
        NoEvents = False
    End Sub

    ''' <summary>
    ''' Loads the lists and records that ReloadDataSet leaves out (accounts, properties, codes,
    ''' commission, dispatch data, notes) and fills the lists built from them.
    ''' </summary>
    Private Sub DataFill()
        Try
            ' CheckDBConnection(True) gates only the three billing fills. When the check fails,
            ' those fills are skipped and the other loads still run.
            If CheckDBConnection(True) Then
                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                Try
                    ' Each dataset is cleared first so that Fill does not append duplicate rows.
                    ' The same adapter fills three separate copies, and only DS_tbl_BILLING2 is
                    ' read in this method.
                    DS_tbl_BILLING1.Clear() : DS_tbl_BILLING2.Clear() : DS_tbl_BILLING3.Clear()
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING1)
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING2)
                    DA_tbl_BILLING.Fill(DS_tbl_BILLING3)
                Finally
                    ' Finally closes the connection even when a fill throws, unless the program is
                    ' set to keep it open between calls.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End If
            Load_tbl_PROPERTY()
            Load_tbl_REPORT_CODES()
            Load_tbl_COMMISSION_RATE()
            Load_tbl_COMMISSION()
            ' RC data is filtered to this invoice with the same quote-doubled criteria that Load
            ' uses.
            Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
            VerifyRCData()

            ' The pickup and drop account lists are both rebuilt from the same rows. They are
            ' cleared first because DataFill also runs again after a commission save, and
            ' refilling without a clear would duplicate the entries.
            TOWcboCAMPickup.Items.Clear() : TOWcboCAMDrop.Items.Clear()
            For Each r As DataRow In DS_tbl_BILLING2.Tables("tbl_BILLING").Rows
                TOWcboCAMPickup.Items.Add(r("BILLING_NAME").ToString)
                TOWcboCAMDrop.Items.Add(r("BILLING_NAME").ToString)
            Next
            TOWcboPAMPickup.Items.Clear() : TOWcboPAMDrop.Items.Clear()
            For Each r As DataRow In DS_tbl_PROPERTY2.Tables("tbl_PROPERTY").Rows
                TOWcboPAMPickup.Items.Add(r("PROPERTY_NAME").ToString)
                TOWcboPAMDrop.Items.Add(r("PROPERTY_NAME").ToString)
            Next
            ' Each account or property list is usable only while its matching check box is ticked.
            TOWcboCAMPickup.Enabled = TOWchkCAMPickup.Checked : TOWcboCAMDrop.Enabled = TOWchkCAMDrop.Checked
            TOWcboPAMPickup.Enabled = TOWchkPAMPickup.Checked : TOWcboPAMDrop.Enabled = TOWchkPAMDrop.Checked

            ' Both list views are cleared here because the fill methods only append.
            BILlvwCharges.Items.Clear()
            FillChargesListView()
            BILlvwPayments.Items.Clear()
            FillPaymentListView()
            MSCtxtNotes.Text = ParseNotes(TRNSQLCriteria, "STD")
            ' The count shows the comment length on load; MSCtxtComments_TextChanged keeps it
            ' current after that.
            MSClblCount.Text = MSCtxtComments.Text.Length.ToString
        Catch ex As Exception
            ' Errors here are only logged and no message is shown, unlike Load. Any steps after
            ' the one that failed are skipped.
            AppendSB(Me.Name.ToString & ": DataFill")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    ' Selects the item of a bound list whose text is the record's value.
    Private Sub SelectText(ByVal cbo As ComboBox, ByVal value As String)
        ' FindStringExact ignores case. When nothing matches, the current selection is left as it
        ' is rather than cleared, so an unknown code keeps whatever the list showed before.
        Dim i As Integer = cbo.FindStringExact(value)
        If i > -1 Then cbo.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Points each list at the value the record holds. Callers hold NoEvents True around it.
    ''' </summary>
    Private Sub ComboSelect()
        ' This guard covers an empty transports binding, because row 0 is read next.
        If BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count = 0 Then Exit Sub
        Dim t As DS_tbl_TRANSPORTS.tbl_TRANSPORTSRow = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0)
        ' The driver, truck, billing and company lists are matched on the stored record values.
        ' The three code lists are matched on the text of their bound text boxes instead.
        SelectText(TOWcboDriver, t("EMPLOYEE_CODE").ToString)
        SelectText(TOWcboTruck, t("TRUCK_NUMBER").ToString)
        SelectText(BILcboBillingName, t("BILLING_NAME").ToString)
        SelectText(IMPcboCompany, t("COMPANY_NAME").ToString)
        SelectText(TOWcboPDCode, TOWtxtPDCode.Text)
        SelectText(TOWcboAccountRef, TOWtxtAccountRef.Text)
        SelectText(TOWcboReasonCode, TOWtxtReasonCode.Text)
        ' The condition list takes free text, so its Text is set directly rather than an item
        ' being selected.
        TOWcboCondition.Text = TOWlblDataCondition.Text

        ' Commission: the STD rows BASE TOW and MILEAGE of this invoice.
        MSCchkCommission.Checked = t("COMMISSION").Equals(True)
        ' Both amounts are blanked first. An invoice without one of the rows then shows an empty
        ' box, not a value left from an earlier fill.
        MSCtxtCommissionBase.Text = ""
        MSCtxtCommissionMileage.Text = ""
        Dim rateID As Integer = 0
        For Each c As DS_tbl_COMMISSION.tbl_COMMISSIONRow In DS_tbl_COMMISSION1.tbl_COMMISSION.Rows
            ' Deleted rows are skipped because reading their fields throws.
            If c.RowState = DataRowState.Deleted Then Continue For
            If c("COMMISSION_DESCRIPTION").ToString = "BASE TOW" Then MSCtxtCommissionBase.Text = c("COMMISSION_AMOUNT").ToString
            If c("COMMISSION_DESCRIPTION").ToString = "MILEAGE" Then MSCtxtCommissionMileage.Text = c("COMMISSION_AMOUNT").ToString
            ' rateID ends as the rate id of the last live row. Val turns a blank or null id into
            ' 0, and 0 selects the default-rate choice below.
            rateID = CInt(Val(c("COMMISSION_RATE_ID").ToString))
        Next
        If rateID > 0 Then
            MSCradRateSelect.Checked = True
            For i As Integer = 0 To DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.Rows.Count - 1
                ' The loop moves the rate binding to the row whose id matches. It keeps scanning
                ' after a hit, so the last match wins. With no match, the position stays where it
                ' was.
                If CInt(DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.Rows(i)("COMMISSION_RATE_ID")) = rateID Then BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Position = i
            Next
        Else
            MSCradRateDefault.Checked = True
        End If
        ' Editing is open only when both the commission box and the modify box are ticked. The
        ' panel itself follows the commission box alone.
        Dim edit As Boolean = MSCchkCommissionModify.Checked And MSCchkCommission.Checked
        MSCpnlCommission.Enabled = MSCchkCommission.Checked
        MSCtxtCommissionBase.Enabled = edit : MSCtxtCommissionMileage.Enabled = edit : MSCbtnCommissionSave.Enabled = edit
        MSCradRateDefault.Enabled = edit : MSCradRateSelect.Enabled = edit : MSCcboRateSelect.Enabled = edit
    End Sub

    ''' <summary>
    ''' Shows the totals, the balance due and the collections state of the loaded invoice.
    ''' </summary>
    Private Sub FieldPrep()
        Try
            IMPlblInvoiceNumber.Text = "Invoice Number: " & TRNSQLCriteria
            ' Compute with an empty filter sums the whole column. On an empty table the sum is
            ' DBNull, whose text is empty, so Val gives 0 and the label shows zero as currency.
            Dim tbl As DataTable = DS_TRN_Charges1.Tables("qry_CHARGES_TRANSPORT_TOTAL")
            BILlblChargeNet.Text = FormatCurrency(Val(tbl.Compute("Sum(TOTAL_CHARGE)", "").ToString))
            BILlblChargeTax.Text = FormatCurrency(Val(tbl.Compute("Sum(TOTAL_TAX)", "").ToString))
            tbl = DS_TRN_Payments1.Tables("tbl_PAYMENTS_TRANSPORT")
            BILlblPaymentNet.Text = FormatCurrency(Val(tbl.Compute("Sum(PAYMENT_BASE_AMOUNT)", "").ToString))
            BILlblPaymentTax.Text = FormatCurrency(Val(tbl.Compute("Sum(PAYMENT_TAX_PAID)", "").ToString))
            TRNlblBalanceDue.Text = FormatCurrency(CalcBalanceDue())

            ' The collections controls are set only when this invoice has an RC data row;
            ' otherwise they keep their previous state.
            If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                Dim rc As DS_tbl_RC_DATA.tbl_RC_DATARow = DS_tbl_RC_DATA1.tbl_RC_DATA(0)
                ' The collections check box is read here, not written: the two buttons and the
                ' caption follow its current state.
                Dim ready As Boolean = BILchkCollections.Checked
                BILbtnCollectionsDate.Enabled = ready
                BILbtnCollectionsAmount.Enabled = ready
                BILchkCollections.Text = If(ready, "Clear Collections", "Send to Collections")
                ' IsNull is tested first because the typed date property throws on a null. Dates
                ' on or before 1/2/1901 count as unset, so a 1/1/1901 placeholder shows an empty
                ' label and the Save caption.
                If ready And Not rc.IsNull("RC_DATA_COLLECTION_DATE") AndAlso rc.RC_DATA_COLLECTION_DATE > #1/2/1901# Then
                    BILlblCollectionsDate.Text = "Date Invoice Sent to Collections: " & FormatDateTime(rc.RC_DATA_COLLECTION_DATE, DateFormat.ShortDate)
                    BILbtnCollectionsDate.Text = "Edit Collections Date"
                Else
                    BILlblCollectionsDate.Text = ""
                    BILbtnCollectionsDate.Text = "Save Collections Date"
                End If
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FieldPrep")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    Private Sub FillChargesListView()
        ' Each charge adds one row, in the list view's column order: id, description, base rate,
        ' quantity, tax rate, then net, tax and total as currency. Val turns a null amount into 0.
        For Each r As DataRow In DS_TRN_Charges1.Tables("qry_CHARGES_TRANSPORT_TOTAL").Rows
            Dim item As New ListViewItem(r("CHARGE_ID").ToString)
            item.SubItems.Add(r("CHARGE_DESCRIPTION").ToString)
            item.SubItems.Add(FormatCurrency(Val(r("CHARGE_BASE_RATE").ToString)))
            item.SubItems.Add(r("CHARGE_QTY").ToString)
            item.SubItems.Add(r("CHARGE_TAX_RATE").ToString)
            item.SubItems.Add(FormatCurrency(Val(r("TOTAL_CHARGE").ToString)))
            item.SubItems.Add(FormatCurrency(Val(r("TOTAL_TAX").ToString)))
            item.SubItems.Add(FormatCurrency(Val(r("TOTAL_ALL").ToString)))
            BILlvwCharges.Items.Add(item)
        Next
    End Sub

    Private Sub FillPaymentListView()
        For Each r As DataRow In DS_TRN_Payments1.Tables("tbl_PAYMENTS_TRANSPORT").Rows
            Dim item As New ListViewItem(r("PAYMENT_ID").ToString)
            ' A null payment date shows as blank instead of reaching CDate.
            item.SubItems.Add(If(IsDBNull(r("PAYMENT_DATE")), "", FormatDateTime(CDate(r("PAYMENT_DATE")), DateFormat.ShortDate)))
            item.SubItems.Add(FormatCurrency(Val(r("PAYMENT_BASE_AMOUNT").ToString)))
            item.SubItems.Add(FormatCurrency(Val(r("PAYMENT_TAX_PAID").ToString)))
            ' The method defaults to CASH. The check flag is tested before the credit-card flag,
            ' so it wins when both are set. Equals(True) treats a null flag as False.
            Dim method As String = "CASH"
            Dim payee As String = ""
            If r("PAYMENT_CHECK").Equals(True) Then
                ' A check shows as, for example, CHECK 1042, with the name on the check as the
                ' payee.
                method = "CHECK " & r("PAYMENT_CHECK_NUMBER").ToString : payee = r("PAYMENT_CHECK_NAME").ToString
            ElseIf r("PAYMENT_CREDIT_CARD").Equals(True) Then
                method = r("PAYMENT_CREDIT_CARD_TYPE").ToString : payee = r("PAYMENT_CREDIT_CARD_NAME").ToString
            End If
            item.SubItems.Add(method)
            item.SubItems.Add(payee)
            BILlvwPayments.Items.Add(item)
        Next
    End Sub

    Private Sub FillFileListView()
        ' This method clears its own list, unlike the charge and payment fills. Deleted rows are
        ' skipped because their fields cannot be read.
        MSClvwFileNameLoc.Items.Clear()
        For Each r As DataRow In DS_Linked_Files1.Tables("tbl_LINKED_FILES").Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            Dim item As New ListViewItem(r("LINKED_FILE_ID").ToString)
            item.SubItems.Add(r("LINKED_FILE_NAME").ToString)
            item.SubItems.Add(r("LINKED_FILE_LOCATION").ToString)
            MSClvwFileNameLoc.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the loaded BASE TOW and MILEAGE commission rows of this invoice from the database.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()
        ' With no commission rows loaded there is nothing to delete.
        If BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count = 0 Then Exit Sub
        ' A failed connection check throws. The caller's Catch then reports it, and the add and
        ' save steps after this call are skipped.
        If CheckDBConnection(True) = False Then Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            For Each c As DS_tbl_COMMISSION.tbl_COMMISSIONRow In DS_tbl_COMMISSION1.tbl_COMMISSION.Rows
                ' Added rows have no database copy, and Deleted rows are also skipped. Only
                ' Unchanged or Modified rows issue a DELETE by their COMMISSION_ID.
                If c.RowState = DataRowState.Added Or c.RowState = DataRowState.Deleted Then Continue For
                ' OleDb binds ? markers by position, so the parameter name is only a label. The id
                ' is passed as a typed integer.
                Dim cmd As New System.Data.OleDb.OleDbCommand("DELETE FROM tbl_COMMISSION WHERE COMMISSION_ID = ?", OleDbConnection1)
                cmd.Parameters.Add("COMMISSION_ID", System.Data.OleDb.OleDbType.Integer).Value = c.COMMISSION_ID
                cmd.ExecuteNonQuery()
            Next
            ' Clear drops the rows without marking them deleted. This leaves the table empty for
            ' Add_tbl_COMMISSION to fill with new Added rows.
            DS_tbl_COMMISSION1.Clear()
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub Add_tbl_COMMISSION()
        Dim rateID As Integer = 0
        ' A rate id is stored only when a specific rate is chosen and its label holds a number.
        ' Otherwise 0 is stored, which ComboSelect reads back as the default rate.
        If MSCradRateSelect.Checked And IsNumeric(MSClblDataRateID.Text) Then rateID = CInt(MSClblDataRateID.Text)
        Dim t As DS_tbl_TRANSPORTS.tbl_TRANSPORTSRow = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0)
        ' A row is added only when its box holds a number, so a blank box writes no row. For
        ' example, base 45 with mileage blank gives one BASE TOW row of 45. Both rows carry the
        ' tow start, the driver code, the invoice number, the rate id and STD.
        If IsNumeric(MSCtxtCommissionBase.Text) Then DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDec(MSCtxtCommissionBase.Text), t.TOW_START, "BASE TOW", t.EMPLOYEE_CODE, 0, TRNSQLCriteria, 0, rateID, "STD")
        If IsNumeric(MSCtxtCommissionMileage.Text) Then DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDec(MSCtxtCommissionMileage.Text), t.TOW_START, "MILEAGE", t.EMPLOYEE_CODE, 0, TRNSQLCriteria, 0, rateID, "STD")
    End Sub

    ''' <summary>
    ''' Type-ahead for the account and property lists: the first item that starts with the typed
    ''' text. xVal -2 leaves the list as it is.
    ''' </summary>
    Private Sub ComboFind(ByVal cbo As ComboBox, ByRef xVal As Integer, ByRef xName As String, ByRef xFocusLast As Integer, ByRef xcName As String)
        ' FindString matches the first item that begins with the typed text, ignoring case. Typing
        ' ab finds the first item starting with AB.
        xcName = cbo.Text
        xFocusLast = xcName.Length
        xVal = cbo.FindString(xcName)
        ' On empty text or no match, xVal becomes -2 and NoEvents is set False before returning.
        ' On a match, NoEvents is left as the caller set it.
        If xcName = "" Or xVal < 0 Then
            xVal = -2
            NoEvents = False
            Exit Sub
        End If
        ' xName receives the full text of the matched item, not the typed prefix.
        xName = cbo.Items(xVal).ToString
    End Sub

    ''' <summary>
    ''' Each of the four wrappers ties ComboFind to one account or property list.
    ''' </summary>
    Private Sub cboCAMPickup(ByRef xVal As Integer, ByRef xName As String, ByRef xFocusLast As Integer, ByRef xcName As String)
        ComboFind(TOWcboCAMPickup, xVal, xName, xFocusLast, xcName)
    End Sub

    Private Sub cboCAMDrop(ByRef xVal As Integer, ByRef xName As String, ByRef xFocusLast As Integer, ByRef xcName As String)
        ComboFind(TOWcboCAMDrop, xVal, xName, xFocusLast, xcName)
    End Sub

    Private Sub cboPAMPickup(ByRef xVal As Integer, ByRef xName As String, ByRef xFocusLast As Integer, ByRef xcName As String)
        ComboFind(TOWcboPAMPickup, xVal, xName, xFocusLast, xcName)
    End Sub

    Private Sub cboPAMDrop(ByRef xVal As Integer, ByRef xName As String, ByRef xFocusLast As Integer, ByRef xcName As String)
        ComboFind(TOWcboPAMDrop, xVal, xName, xFocusLast, xcName)
    End Sub

    ' Reloads the invoice and refreshes the totals and lists after a dialog changed them.
    Private Sub RefreshBilling()
        ' The invoice rows and the calculated query are reloaded first, so that FieldPrep and the
        ' list views read what the dialog just saved.
        ReloadDataSet()
        Load_qry_TRANSPORT_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
        ' NoEvents is saved and restored rather than set False, so a caller that already had
        ' events off keeps them off.
        Dim vNoEventsHold As Boolean = NoEvents
        NoEvents = True
        FieldPrep()
        BILlvwCharges.Items.Clear()
        FillChargesListView()
        BILlvwPayments.Items.Clear()
        FillPaymentListView()
        NoEvents = vNoEventsHold
    End Sub

    ' Saves the open edits before a dialog opens; False when the database stayed locked.
    Private Function SaveBeforeDialog(ByVal action As String) As Boolean
        ' WorkingBit and XProcessCount act as a nesting counter. Only the outermost call, at count
        ' 1, starts the progress splash. Only the last call to finish resets the flags.
        WorkingBit = True
        XProcessCount += 1
        ' A ClassXProcessing object is created on every call but is started only by the outermost
        ' one.
        Dim XProcessing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If
        AppendSB("Begin " & action)
        ' Save errors are reported but not rethrown. The result does not depend on whether this
        ' block threw; it is DBLockedProceed as the save leaves it.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataSet()
            AppendSB("Changes Saved")
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & action)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' When DBLockedProceed is False, the user is warned and the caller gets False. Every
        ' caller in this form then exits before opening its dialog or closing.
        If DBLockedProceed = False Then
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        AppendSB("End " & action)
        LogGSB()
        ' The counter is decremented whether or not the save succeeded, so an error cannot leave
        ' the splash counted as running.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
        Return DBLockedProceed
    End Function

    ' Shows a charge or payment dialog with events held off, then refreshes the billing tab.
    Private Sub ShowBillingDialog(ByVal dlg As Form)
        ' Both flags are saved, held True while the modal dialog runs, and restored to their
        ' earlier values afterwards.
        Dim vSubFormLoadingHold As Boolean = SubFormLoading
        Dim vNoEventsHold As Boolean = NoEvents
        SubFormLoading = True
        NoEvents = True
        ' Using disposes the dialog once ShowDialog returns.
        Using dlg
            dlg.ShowDialog(Me)
        End Using
        SubFormLoading = vSubFormLoadingHold
        NoEvents = vNoEventsHold
        ' The billing tab is refreshed after every dialog, whether the user saved or cancelled.
        RefreshBilling()
        LogGSB()
    End Sub

#End Region

#Region " Apply and Cancel "

    Private Sub IMPbtnApply_Click(sender As Object, e As EventArgs) Handles IMPbtnApply.Click
        ' Apply saves first. On a database lock it stops, and the form stays open.
        If SaveBeforeDialog("Apply Standard Tow") = False Then Exit Sub
        Try
            SaveComments()
            ' A second dataset save runs only when the comments box holds the long-text message
            ' after SaveComments.
            If MSCtxtComments.Text = "Text too long, see attached Linked Files" Then SaveDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Apply")
            AppendSB("Message: " & ex.Message)
            LogGSB()
        End Try
        ' The form closes even when saving the comments threw, after the error is logged.
        Close()
    End Sub

    Private Sub IMPbtnCancel_Click(sender As Object, e As EventArgs) Handles IMPbtnCancel.Click
        ' Only the transports dataset's pending edits are rejected, and the queued security-log
        ' entries are cleared. Data already written by an earlier save stays in the database.
        DS_tbl_TRANSPORTS1.RejectChanges()
        Clear_tbl_SECLOG()
        Close()
    End Sub

#End Region

#Region " Billing tab "

    Private Sub BILbtnChargeAdd_Click(sender As Object, e As EventArgs) Handles BILbtnChargeAdd.Click
        ' The open edits are saved before the dialog. The tow start date and driver code reach the
        ' dialog through the shared InvoiceDate and IPType.
        If SaveBeforeDialog("Add New Misc Charge") = False Then Exit Sub
        InvoiceDate = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START
        IPType = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EMPLOYEE_CODE
        ShowBillingDialog(New TRNChargesAdd(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMPANY_NAME))
    End Sub

    Private Sub BILbtnChargeEdit_Click(sender As Object, e As EventArgs) Handles BILbtnChargeEdit.Click
        ' A charge must be selected. RowID takes its id from column 0 and TaskType its description
        ' from column 1, both before the save and the dialog.
        If BILlvwCharges.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", MsgBoxStyle.OkOnly, "No charge selected")
            ProcessingPause = False
            Exit Sub
        End If
        RowID = BILlvwCharges.SelectedItems(0).Text
        TaskType = BILlvwCharges.SelectedItems(0).SubItems(1).Text
        If SaveBeforeDialog("Edit Misc Charge") = False Then Exit Sub
        InvoiceDate = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START
        IPType = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EMPLOYEE_CODE
        ShowBillingDialog(New TRNChargesEdit(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMPANY_NAME))
    End Sub

    Private Sub BILbtnChargeDelete_Click(sender As Object, e As EventArgs) Handles BILbtnChargeDelete.Click
        If BILlvwCharges.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "No charge selected")
            ProcessingPause = False
            Exit Sub
        End If
        RowID = BILlvwCharges.SelectedItems(0).Text
        TaskType = BILlvwCharges.SelectedItems(0).SubItems(1).Text
        If SaveBeforeDialog("Delete Misc Charge") = False Then Exit Sub
        ' Unlike add and edit, no invoice date or driver code is set before this dialog.
        ShowBillingDialog(New TRNChargesDelete)
    End Sub

    ''' <summary>
    ''' Saves, reloads and then writes the discount percent of the lien amount to collections.
    ''' </summary>
    Private Sub BILbtnApplyDiscount_Click(sender As Object, e As EventArgs) Handles BILbtnApplyDiscount.Click
        ' The invoice is saved and reloaded before the discount and lien amount are read.
        If SaveBeforeDialog("Apply Discount") = False Then Exit Sub
        RefreshBilling()
        If Not IsNumeric(BILtxtCustDiscount.Text) Then
            MsgBox("Please enter the discount as a percent.", MsgBoxStyle.OkOnly, "Apply Discount")
            Exit Sub
        End If
        ' The entry is a percent. For example, 20 with a lien of 500 gives 500 × 0.2 = 100,
        ' formatted as 100.00. Val reads only the leading number of the label's text.
        Dim vDiscount As Double = CDbl(BILtxtCustDiscount.Text) / 100
        Dim writeOff As String = FormatNumber(Val(TRNlblLienAmount.Text) * vDiscount, 2)
        ' The old collections text is logged as the previous value before the box is overwritten.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "WRITEOFF", writeOff, BILtxtCollections.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        BILtxtCollections.Text = writeOff
        DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COLLECTIONS = CDec(writeOff)
        ' The record is saved before the security log, and the tab is then refreshed again.
        SaveDataSet()
        Save_tbl_SECLOG()
        RefreshBilling()
    End Sub

    Private Sub BILbtnMileageCalc_Click(sender As Object, e As EventArgs) Handles BILbtnMileageCalc.Click
        ' The mileage calculator works on these shared gvGPS values. They are loaded from the
        ' pickup and drop addresses and the current distances and rates.
        gvGPSStartStreet = TOWtxtPickupAddress.Text
        gvGPSStartCity = TOWtxtPickupCity.Text
        gvGPSStartZip = TOWtxtPickupZip.Text
        gvGPSEndStreet = TOWtxtDropAddress.Text
        gvGPSEndCity = TOWtxtDropCity.Text
        gvGPSEndZip = TOWtxtDropZip.Text
        gvGPSDistUnloaded = BILtxtPickupDist.Text
        gvGPSDistLoaded = BILtxtDropDist.Text
        gvGPSDistTotal = txtDistanceCharged.Text
        gvGPSRateUnloaded = BILtxtPickupRate.Text
        gvGPSRateLoaded = BILtxtDropRate.Text
        gvGPSRateFlat = BILtxtDailyRate.Text
        Using GPSCalc As New CalculatorMileage
            GPSCalc.ShowDialog(Me)
        End Using
        ' The calculator leaves "SAVE" in gvGPSStartStreet when its values are to be used.
        If gvGPSStartStreet = "SAVE" Then
            BILtxtPickupDist.Text = gvGPSDistUnloaded
            BILtxtDropDist.Text = gvGPSDistLoaded
            BILtxtPickupRate.Text = gvGPSRateUnloaded
            BILtxtDropRate.Text = gvGPSRateLoaded
            BILtxtDailyRate.Text = gvGPSRateFlat
            txtDistanceCharged.Text = gvGPSDistTotal
        End If
        ' The shared values are cleared after every use, whether or not they were saved. Addresses
        ' go back to empty text, and distances and rates to the text 0.
        ClearGPS()
    End Sub

    Private Sub ClearGPS()
        gvGPSStartStreet = "" : gvGPSStartCity = "" : gvGPSStartZip = ""
        gvGPSEndStreet = "" : gvGPSEndCity = "" : gvGPSEndZip = ""
        gvGPSDistUnloaded = "0" : gvGPSDistLoaded = "0" : gvGPSDistTotal = "0"
        gvGPSRateUnloaded = "0" : gvGPSRateLoaded = "0" : gvGPSRateFlat = "0"
    End Sub

    Private Sub BILcboBillingName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles BILcboBillingName.SelectionChangeCommitted
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' The billing name follows the account label. Each rate label is also passed to
        ' BILlblData_Changed directly, so the account's rates are copied even when a label's text
        ' did not change and raised no TextChanged.
        BILtxtBillingName.Text = BILlblBillingNameData.Text
        BILlblData_Changed(BILlblData_HourlyRate, e)
        BILlblData_Changed(BILlblData_DailyRate, e)
        BILlblData_Changed(BILlblData_DropRate, e)
        BILlblData_Changed(BILlblData_PickupRate, e)
    End Sub

    Private Sub BILlblBillingNameData_TextChanged(sender As Object, e As EventArgs) Handles BILlblBillingNameData.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        BILtxtBillingName.Text = BILlblBillingNameData.Text
    End Sub

    ' An account's rate, when set, becomes the invoice's rate.
    Private Sub BILlblData_Changed(sender As Object, e As EventArgs) Handles BILlblData_HourlyRate.TextChanged, BILlblData_DailyRate.TextChanged, BILlblData_DropRate.TextChanged, BILlblData_PickupRate.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        Dim lbl As Label = CType(sender, Label)
        ' A zero, negative or non-numeric account rate leaves the invoice's rate as it is.
        If Val(lbl.Text) <= 0.0# Then Exit Sub
        ' The hourly box is the default target, and the three Ifs pick the others by label. A
        ' daily label of 35 writes 35 as currency into the daily box.
        Dim txt As TextBox = BILtxtHourlyRate
        If lbl Is BILlblData_DailyRate Then txt = BILtxtDailyRate
        If lbl Is BILlblData_DropRate Then txt = BILtxtDropRate
        If lbl Is BILlblData_PickupRate Then txt = BILtxtPickupRate
        txt.Text = FormatCurrency(Val(lbl.Text))
    End Sub

    Private Sub BILchkCollections_CheckedChanged(sender As Object, e As EventArgs) Handles BILchkCollections.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' These changes need the invoice's RC data row.
        If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then Exit Sub
        Dim rc As DS_tbl_RC_DATA.tbl_RC_DATARow = DS_tbl_RC_DATA1.tbl_RC_DATA(0)
        rc.RC_DATA_COLLECTION_READY = BILchkCollections.Checked
        ' Clearing collections also resets the date to NullDate and the amount to 0. The row is
        ' saved at once, without waiting for Apply.
        If BILchkCollections.Checked = False Then
            rc.RC_DATA_COLLECTION_DATE = NullDate
            rc.RC_DATA_COLLECTION_AMOUNT = 0
        End If
        Save_tbl_RC_DATA()
        ' FieldPrep then updates the caption and the buttons to the new state.
        FieldPrep()
    End Sub

    Private Sub BILbtnCollectionsDate_Click(sender As Object, e As EventArgs) Handles BILbtnCollectionsDate.Click
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then Exit Sub
        ' The button is a two-step toggle keyed on its caption. In edit mode a click reveals the
        ' date picker. In save mode it stores the picker's date, or today if the picker is hidden,
        ' saves, and lets FieldPrep reset the caption.
        If BILbtnCollectionsDate.Text = "Save Collections Date" Then
            DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_COLLECTION_DATE = If(BILdtpCollectionsDate.Visible, BILdtpCollectionsDate.Value.Date, Now.Date)
            Save_tbl_RC_DATA()
            BILdtpCollectionsDate.Visible = False
            FieldPrep()
        Else
            BILbtnCollectionsDate.Text = "Save Collections Date" : BILdtpCollectionsDate.Visible = True : BILlblCollectionsDate.Text = ""
        End If
    End Sub

    Private Sub BILbtnCollectionsAmount_Click(sender As Object, e As EventArgs) Handles BILbtnCollectionsAmount.Click
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        ' This button is also a caption toggle: the first click enables the amount box, and the
        ' second parses the amount and saves it.
        If BILbtnCollectionsAmount.Text = "Save Amount" Then
            If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then Exit Sub
            ' Dollar signs and commas are stripped before Val, so $1,250.50 is stored as 1250.5.
            ' Text that Val cannot read becomes 0.
            DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_COLLECTION_AMOUNT = CDec(Val(Replace(Replace(BILtxtCollectionsAmount.Text, "$", ""), ",", "")))
            Save_tbl_RC_DATA() : BILbtnCollectionsAmount.Text = "Set Amount Submitted" : BILtxtCollectionsAmount.Enabled = False
        Else
            BILbtnCollectionsAmount.Text = "Save Amount" : BILtxtCollectionsAmount.Enabled = True
        End If
    End Sub

#End Region

#Region " Tow tab "

    ''' <summary>
    ''' This handles both the list commit and the bound label's change. The security log gets the
    ''' new and old names only when they differ, and the display label then catches up. A second
    ''' event for the same change therefore logs nothing.
    ''' </summary>
    Private Sub TOWcboDriver_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles TOWcboDriver.SelectionChangeCommitted, TOWlblDriverNameData.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWlblDriverName.Text = TOWlblDriverNameData.Text Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "EMPLOYEE_CODE", TOWlblDriverNameData.Text, TOWlblDriverName.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        TOWlblDriverName.Text = TOWlblDriverNameData.Text
    End Sub

    ''' <summary>
    ''' The same pattern as the driver: each change of truck number is logged once, then the display
    ''' label catches up.
    ''' </summary>
    Private Sub TOWcboTruck_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles TOWcboTruck.SelectionChangeCommitted, TOWlblTruckNumberData.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWlblTruckNumber.Text = TOWlblTruckNumberData.Text Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "TRUCK_NUMBER", TOWlblTruckNumberData.Text, TOWlblTruckNumber.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        TOWlblTruckNumber.Text = TOWlblTruckNumberData.Text
    End Sub

    Private Sub TOWcboCondition_TextChanged(sender As Object, e As EventArgs) Handles TOWcboCondition.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' The free-text condition is copied into the bound label.
        TOWlblDataCondition.Text = TOWcboCondition.Text
    End Sub

    ' The tow cannot end before it starts.
    Private Sub TOWdtpImpoundStart_TextChanged(sender As Object, e As EventArgs) Handles TOWdtpImpoundStart.TextChanged, TOWdtpImpoundEnd.TextChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' A change to either picker pulls the end up to the start. Setting the end raises this
        ' handler again, but that second call passes the check.
        If TOWdtpImpoundEnd.Value < TOWdtpImpoundStart.Value Then TOWdtpImpoundEnd.Value = TOWdtpImpoundStart.Value
    End Sub

    ' The distance traveled is the drop odometer less the pickup odometer.
    Private Sub TOWtxtOdometerDrop_Leave(sender As Object, e As EventArgs) Handles TOWtxtOdometerDrop.Leave
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' Both readings must be numbers. Drop 1250 and pickup 1200 set both distances to 50. Drop
        ' 1200 and pickup 1250 give -50, and both boxes stay untouched.
        If IsNumeric(TOWtxtOdometerDrop.Text) And IsNumeric(TOWtxtOdometerPickup.Text) Then
            Dim d As Double = CDbl(TOWtxtOdometerDrop.Text) - CDbl(TOWtxtOdometerPickup.Text)
            If d >= 0 Then
                txtDistanceTraveled.Text = d.ToString
                txtDistanceCharged.Text = d.ToString
            End If
        End If
    End Sub

    Private Sub TOWbtnDistance_Click(sender As Object, e As EventArgs) Handles TOWbtnDistance.Click
        ' This reuses the billing calculator, then copies the charged distance into the traveled
        ' distance. The copy happens even when the calculator's values were not saved.
        BILbtnMileageCalc_Click(sender, e)
        txtDistanceTraveled.Text = txtDistanceCharged.Text
    End Sub

    ' The mapping service is not available to this program.
    Private Sub TOWbtnDirections_Click(sender As Object, e As EventArgs) Handles TOWbtnDirections.Click
        AppendSB("Transport - Driving Directions")
        ProcessingPause = True
        MsgBox("Service Unavailable", MsgBoxStyle.OkOnly, "Driving Directions")
        ProcessingPause = False
        LogGSB()
    End Sub

#End Region

#Region " Vehicle tab "

    Private Sub VEHtxtVINDecode_TextChanged(sender As Object, e As EventArgs) Handles VEHtxtVINDecode.TextChanged
        VEHlblVINCount.Text = VEHtxtVINDecode.Text.Length.ToString
        ' The decode button is enabled only at exactly 17 characters.
        VEHbtnDecodeVIN.Enabled = (VEHtxtVINDecode.Text.Length = 17)
    End Sub

    Private Sub VEHbtnDecodeVIN_Click(sender As Object, e As EventArgs) Handles VEHbtnDecodeVIN.Click
        If VEHtxtVINDecode.Text.Length <> 17 Then
            MsgBox("A VIN has 17 characters.", MsgBoxStyle.OkOnly, "Decode VIN")
            Exit Sub
        End If
        Dim vMake As String = "", vModel As String = "", vYear As String = "", vBody As String = "", vValid As String = ""
        Try
            ' The VIN is upper-cased before decoding. On an error the labels get whatever the five
            ' variables hold, which is blank unless DecodeVIN set them before failing.
            DecodeVIN(VEHtxtVINDecode.Text.ToUpper, vMake, vModel, vYear, vBody, vValid)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DecodeVIN")
            AppendSB("Message: " & ex.Message)
            LogGSB()
        End Try
        VEHlblVINDecodeMakeInfo.Text = vMake
        VEHlblVINDecodeModelInfo.Text = vModel
        VEHlblVINDecodeYearInfo.Text = vYear
        VEHlblVINDecodeBodyInfo.Text = vBody
        VEHlblVINDecodeValidVIN.Text = vValid
        ' The use and don't-use choices become available only after a decode has run.
        VEHradUseVIN.Enabled = True : VEHradUseVINno.Enabled = True
    End Sub

    Private Sub VEHbtnClearVIN_Click(sender As Object, e As EventArgs) Handles VEHbtnClearVIN.Click
        ' Emptying the box also disables the decode button, through its unguarded TextChanged
        ' handler.
        VEHtxtVINDecode.Text = ""
        VEHlblVINDecodeMakeInfo.Text = "" : VEHlblVINDecodeModelInfo.Text = "" : VEHlblVINDecodeYearInfo.Text = ""
        VEHlblVINDecodeBodyInfo.Text = "" : VEHlblVINDecodeValidVIN.Text = ""
    End Sub

    ' Use: the decoded values go to the vehicle fields. Do not use: the fields get their old values.
    Private Sub VEHradUseVIN_CheckedChanged(sender As Object, e As EventArgs) Handles VEHradUseVIN.CheckedChanged, VEHradUseVINno.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' Before the decoded values are applied, the current five vehicle fields are kept in
        ' VINHold. Any decoded value that came back blank leaves its field as it was.
        If VEHradUseVIN.Checked And VEHtxtVINDecode.Text.Length = 17 Then
            VINHold = New String() {VEHtxtVIN.Text, VEHtxtMake.Text, VEHtxtModel.Text, VEHtxtYear.Text, VEHtxtBody.Text}
            VEHtxtVIN.Text = VEHtxtVINDecode.Text.ToUpper
            If VEHlblVINDecodeMakeInfo.Text <> "" Then VEHtxtMake.Text = VEHlblVINDecodeMakeInfo.Text
            If VEHlblVINDecodeModelInfo.Text <> "" Then VEHtxtModel.Text = VEHlblVINDecodeModelInfo.Text
            If VEHlblVINDecodeYearInfo.Text <> "" Then VEHtxtYear.Text = VEHlblVINDecodeYearInfo.Text
            If VEHlblVINDecodeBodyInfo.Text <> "" Then VEHtxtBody.Text = VEHlblVINDecodeBodyInfo.Text
        ElseIf VEHradUseVINno.Checked And VINHold IsNot Nothing Then
            VEHtxtVIN.Text = VINHold(0) : VEHtxtMake.Text = VINHold(1) : VEHtxtModel.Text = VINHold(2)
            VEHtxtYear.Text = VINHold(3) : VEHtxtBody.Text = VINHold(4)
            VINHold = Nothing
        End If
    End Sub

#End Region

#Region " Misc tab "

    Private Sub TabPages_VisibleChanged(sender As Object, e As EventArgs) Handles TPTowInfo.VisibleChanged, TPVehicleInfo.VisibleChanged, TPBillingInfo.VisibleChanged, TPMiscInfo.VisibleChanged
        ' lclShowBilling tracks the billing tab's visibility on every change, even during load.
        ' Totals are recomputed only when the billing tab shows while events are on.
        lclShowBilling = TPBillingInfo.Visible
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TPBillingInfo.Visible Then FieldPrep()
    End Sub

    Private Sub MSCtxtComments_TextChanged(sender As Object, e As EventArgs) Handles MSCtxtComments.TextChanged
        MSClblCount.Text = MSCtxtComments.Text.Length.ToString
    End Sub

    Private Sub MSCbtnEditComments_Click(sender As Object, e As EventArgs) Handles MSCbtnEditComments.Click
        MSCtxtComments.Enabled = True
    End Sub

    Private Sub MSCbtnAddNote_Click(sender As Object, e As EventArgs) Handles MSCbtnAddNote.Click
        ' The notes dialog gets this invoice, type STD and action NEW through shared values. The
        ' notes box is parsed again when the dialog closes.
        gvNotesInvoice = TRNSQLCriteria
        gvNotesType = "STD"
        gvNotesAction = "NEW"
        Using NewNotes As New NotesAddEdit
            NewNotes.ShowDialog(Me)
        End Using
        MSCtxtNotes.Text = ParseNotes(TRNSQLCriteria, "STD")
    End Sub

    Private Sub MSCbtnEditNotes_Click(sender As Object, e As EventArgs) Handles MSCbtnEditNotes.Click
        ' This opens Notes for this invoice's STD notes, and the box is parsed again on return.
        gvNotesInvoice = TRNSQLCriteria
        gvNotesType = "STD"
        Using EditNotes As New Notes
            EditNotes.ShowDialog(Me)
        End Using
        MSCtxtNotes.Text = ParseNotes(TRNSQLCriteria, "STD")
    End Sub

    Private Sub MSCbtnRemove_Click(sender As Object, e As EventArgs) Handles MSCbtnRemove.Click
        If MSClvwFileNameLoc.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "Nothing Selected")
            ProcessingPause = False
            Exit Sub
        End If
        ' x and y hold the event flags so they can be restored after the delete dialog.
        Dim x As Boolean = SubFormLoading
        Dim y As Boolean = NoEvents
        SubFormLoading = True
        NoEvents = True
        ' RowID carries the selected file id into the delete dialog.
        RowID = MSClvwFileNameLoc.SelectedItems(0).Text
        Using LinkedFileDelete As New LinkedFileDelete
            LinkedFileDelete.ShowDialog(Me)
        End Using
        SubFormLoading = x
        NoEvents = y
        Try
            ' The linked files are refilled from the database whatever the dialog did, and then
            ' the list view is rebuilt. If the fill fails, it is logged and the list shows
            ' whatever the dataset still holds.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DS_Linked_Files1.Clear()
            DA_Linked_Files.Fill(DS_Linked_Files1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": MSCbtnRemove")
            AppendSB("Message: " & ex.Message)
            LogGSB()
        Finally
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try
        FillFileListView()
    End Sub

    ''' <summary>
    ''' Shows a linked text file inside NotesAddEdit; other files open with the Open button.
    ''' </summary>
    Private Sub MSCbtnView_Click(sender As Object, e As EventArgs) Handles MSCbtnView.Click
        If MSClvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select a file to view.", MsgBoxStyle.OkOnly, "Nothing Selected")
            Exit Sub
        End If
        ' The file name comes from column 1 and its stored location from column 2.
        Dim fName As String = MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
        ' Only names ending in .txt, in any letter case, are viewed here.
        If Not fName.ToLower.EndsWith(".txt") Then
            MsgBox("You can only view text files from within the Tow Administrator. To view other file types, please use the Open button.", MsgBoxStyle.OkOnly, "View Text File")
            Exit Sub
        End If
        Dim tStart As Date = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START
        gvTempFileURL = ""
        ' Four paths are tried in order: the stored location under DBLocation, then three TAFiles
        ' folders for this invoice built from the tow start date. The first path that exists
        ' becomes gvTempFileURL. If none exists, it stays empty and the viewer still opens.
        For Each p As String In New String() {DBLocation & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(2).Text & fName,
                                              TAFiles(True, "TRANSPORT", "", True, AutoNumberGen(tStart, False)) & TRNSQLCriteria & "\" & fName,
                                              TAFiles(True, "TRANSPORT", "", True, TAFilesAutoNumberGen(tStart)) & TRNSQLCriteria & "\" & fName,
                                              TAFiles(True, "TRANSPORT", "", True) & TRNSQLCriteria & "\" & fName}
            If System.IO.File.Exists(p) Then gvTempFileURL = p : Exit For
        Next
        gvNotesAction = "TXT"
        Using ViewTextFile As New NotesAddEdit
            ViewTextFile.ShowDialog(Me)
        End Using
    End Sub

    Private Sub MSCbtnCommissionSave_Click(sender As Object, e As EventArgs) Handles MSCbtnCommissionSave.Click
        ' This uses the same nesting counter and splash as SaveBeforeDialog.
        WorkingBit = True
        XProcessCount += 1
        Dim USplash As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            USplash.Start()
        End If
        AppendSB("Begin Save Commission")
        Try
            ' The order matters: the old rows are deleted and cleared, new rows are built from the
            ' boxes and written, then everything is saved and reloaded so the tab shows stored
            ' values. A failure at any step skips the rest.
            Delete_tbl_COMMISSION()
            Add_tbl_COMMISSION()
            Save_tbl_COMMISSION()
            Save_tbl_SECLOG()
            SaveDataSet()
            ReloadDataSet()
            DataFill()
            ' ComboSelect reruns with events off, so unticking Modify and reselecting the lists
            ' trigger no handlers. Once Modify is unticked, the edit controls end up disabled.
            Dim y As Boolean = NoEvents
            NoEvents = True
            MSCchkCommissionModify.Checked = False
            ComboSelect()
            NoEvents = y
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_Commission (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        AppendSB("End Save Commission")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            USplash = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub MSCchkModifyTimes_CheckedChanged(sender As Object, e As EventArgs) Handles MSCchkModifyTimes.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        Dim edit As Boolean = MSCchkModifyTimes.Checked
        ' Turning editing on enables each picker. A picker still at the 1901 placeholder is moved
        ' to one minute before now.
        For Each d As DateTimePicker In New DateTimePicker() {MSCdtpActDropTime, MSCdtpActPickUpTime, MSCdtpCallTime, MSCdtpEstPickupTime, MSCdtpDepartureTime}
            d.Enabled = edit
            If edit And d.Value.Year <= 1901 Then d.Value = DateAdd(DateInterval.Minute, -1, Now)
        Next
        ' The read-only time labels are hidden while editing and shown again when editing ends.
        For Each l As Label In New Label() {MSClblTimeDropAct, MSClblTimePickupAct, MSClblTimeCallTaken, MSClblEstPickupTime, MSClblDepartureTime}
            l.Visible = Not edit
        Next
        MSCbtnReset.Enabled = edit
    End Sub

    ' Each time label shows its picker's time, or None while it holds the 1/1/1901 placeholder.
    Private Sub MSCdtp_TextChanged(sender As Object, e As EventArgs) Handles MSCdtpActDropTime.TextChanged, MSCdtpActPickUpTime.TextChanged, MSCdtpCallTime.TextChanged, MSCdtpDepartureTime.TextChanged, MSCdtpEstPickupTime.TextChanged
        Dim d As DateTimePicker = CType(sender, DateTimePicker)
        ' The drop-actual label is the default target; the Ifs switch to the label of the picker
        ' that changed. This handler has no flag guard, so it also runs during load.
        Dim l As Label = MSClblTimeDropAct
        If d Is MSCdtpActPickUpTime Then l = MSClblTimePickupAct
        If d Is MSCdtpCallTime Then l = MSClblTimeCallTaken
        If d Is MSCdtpDepartureTime Then l = MSClblDepartureTime
        If d Is MSCdtpEstPickupTime Then l = MSClblEstPickupTime
        l.Text = If(d.Value.Year <= 1901, "None", d.Text)
    End Sub

    Private Sub MSCbtnReset_Click(sender As Object, e As EventArgs) Handles MSCbtnReset.Click
        ' Each of the five times is logged with the placeholder as the new value and the picker's
        ' text as the old one. The departure picker is logged under DROP_TIME_ESTIMATED.
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_TIME_ACTUAL", "01/01/1901 12:00 AM", MSCdtpActDropTime.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_TIME_ACTUAL", "01/01/1901 12:00 AM", MSCdtpActPickUpTime.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "CALL_TIME", "01/01/1901 12:00 AM", MSCdtpCallTime.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "DROP_TIME_ESTIMATED", "01/01/1901 12:00 AM", MSCdtpDepartureTime.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PICKUP_TIME_ESTIMATED", "01/01/1901 12:00 AM", MSCdtpEstPickupTime.Text, "tbl_TRANSPORTS", TRNSQLCriteria)
        For Each d As DateTimePicker In New DateTimePicker() {MSCdtpActDropTime, MSCdtpActPickUpTime, MSCdtpCallTime, MSCdtpEstPickupTime, MSCdtpDepartureTime}
            d.Value = NullDate
        Next
        ' Unticking Modify runs MSCchkModifyTimes_CheckedChanged, which disables the pickers and
        ' shows the labels again, provided events are on.
        MSCchkModifyTimes.Checked = False
    End Sub

    Private Sub TRNbtnSaveTemplate_Click(sender As Object, e As EventArgs) Handles TRNbtnSaveTemplate.Click
        ' The invoice is saved first. An empty name, which is also what InputBox returns on
        ' Cancel, creates nothing.
        If SaveBeforeDialog("Save Template") = False Then Exit Sub
        FieldPrep()
        TemplateName = InputBox("Please enter a name for the new template:", "New Template From Invoice")
        If TemplateName = "" Then
            ProcessingPause = True
            MsgBox("No name was entered, template not created.", MsgBoxStyle.OkOnly, "Missing Template Name")
            ProcessingPause = False
        Else
            ' The shared template values are set only while the BulkUpdates dialog is open, and
            ' are reset once it closes.
            CreateTemplate = True : TemplateType = "TRN" : TemplateBUSQL = TRNSQLCriteria
            Using BulkUpdates As New BulkUpdates
                BulkUpdates.ShowDialog(Me)
            End Using
            CreateTemplate = False : TemplateType = ""
        End If
        LogGSB()
    End Sub

#End Region

End Class
