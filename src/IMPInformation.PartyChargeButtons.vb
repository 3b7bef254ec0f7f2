' Drives the impound form's buttons for owner records, miscellaneous charges, the discount
' write-off and the mileage calculator. Each add, edit and delete handler follows the same order.
' It raises the shared XProcessCount and starts the processing indicator only on the first nested
' entry, then saves the security log and dataset. If DBLockedProceed is true afterwards, it opens
' a modal child form and reloads and redraws the list. Values reach the child forms through shared
' fields such as RowID, IPType, TaskType and InvoiceDate, and the mileage calculator's inputs and
' results travel through the gvGPS fields.
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves pending changes, then opens IPAdd to add an owner record and refreshes the owner list
    ''' when the dialog closes.
    ''' </summary>
    Private Sub OWNbtnAdd_Click(sender As Object, e As EventArgs) Handles OWNbtnAdd.Click
        WorkingBit = True
        ' XProcessCount counts handlers that are running at once, so only the outermost one starts
        ' the indicator. If another handler is already active, the count goes from 1 to 2 and the
        ' indicator is not restarted.
        XProcessCount += 1
        ' An indicator object is built on every call, but Start runs only when this handler is the
        ' first one active.
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Clamps the counter to 1, so a count that had drifted negative is reset. For example,
            ' -1 becomes 0 after the increment and is then set to 1.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Add IP Owner")

        ' Writes pending edits before the child form opens and before the dataset is reloaded
        ' after it.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": OWN Add")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are held true only while the modal message box is open, then
            ' cleared.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is read after the save, and it decides both this field prep and whether
        ' the dialog below opens at all.
        If DBLockedProceed = True Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        AppendSB("End Add IP Owner")
        ' Decrements before the dialog opens, so once the count reaches zero the indicator is
        ' released while the user works in the child form.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ' Clearing this local reference and collecting lets the indicator object be reclaimed
            ' once no handler is active.
            XProcessing = Nothing
            GC.Collect()
        End If

        If DBLockedProceed = True Then
            ' The current flag values are saved and restored, not reset to False, so an outer
            ' caller that already had them set keeps its state.
            Dim vSubFormLoadingHold As Boolean = SubFormLoading
            Dim vNoEventsHold As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            ' IPType is the channel that tells IPAdd which kind of record it is handling.
            IPType = "IMPOUND"
            Using OWNAdd = New IPAdd
                OWNAdd.ShowDialog(Me)
            End Using
            SubFormLoading = vSubFormLoadingHold
            NoEvents = vNoEventsHold
            ' The reload picks up rows written by the dialog. The list is cleared before it is
            ' refilled, so rows are not duplicated.
            ReloadDataSet()
            FieldPrep()
            Me.OWNlvwIP.Items.Clear()
            FillIPListView()
        End If
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same save, lock check and dialog sequence as the add handler, but it needs a selected owner
    ''' row.
    ''' </summary>
    Private Sub OWNbtnEdit_Click(sender As Object, e As EventArgs) Handles OWNbtnEdit.Click
        ' Precondition: a row must be selected, because the selection's first column becomes RowID
        ' below.
        If OWNlvwIP.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", vbOKOnly, "No contact selected")
            ProcessingPause = False
            Exit Sub
        End If

        WorkingBit = True
        XProcessCount += 1
        ' Same nested indicator counting as the add handler.
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Edit IP Owner")

        ' Pending edits are saved first, so IPEdit and the reload after it work from stored data.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": OWN Edit")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The edit dialog opens only when DBLockedProceed is true after the save.
        If DBLockedProceed = True Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        AppendSB("End Edit IP Owner")
        ' The indicator is released before the modal dialog is shown.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        If DBLockedProceed = True Then
            Dim vSubFormLoadingHold As Boolean = SubFormLoading
            Dim vNoEventsHold As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            IPType = "IMPOUND"
            ' RowID takes the first column text of the first selected row, and IPEdit reads it to
            ' find the record.
            RowID = OWNlvwIP.SelectedItems(0).Text
            Using OWNEdit = New IPEdit
                OWNEdit.ShowDialog(Me)
            End Using
            SubFormLoading = vSubFormLoadingHold
            NoEvents = vNoEventsHold
            ' Reloads after the dialog and rebuilds the owner list from scratch.
            ReloadDataSet()
            FieldPrep()
            Me.OWNlvwIP.Items.Clear()
            FillIPListView()
        End If

        LogGSB()
    End Sub

    ''' <summary>
    ''' Same save, lock check and dialog sequence as the edit handler, opening IPDelete for the
    ''' selected owner row.
    ''' </summary>
    Private Sub OWNbtnDelete_Click(sender As Object, e As EventArgs) Handles OWNbtnDelete.Click
        ' A selected row is required, because its first column supplies RowID.
        If OWNlvwIP.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", vbOKOnly, "No contact selected")
            ProcessingPause = False
            Exit Sub
        End If

        WorkingBit = True
        XProcessCount += 1
        ' Same nested indicator counting as the other handlers.
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Delete IP Owner")

        ' Errors during the save are logged and shown, then the lock check still runs.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": OWN Delete")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The delete dialog is reached only when DBLockedProceed is true.
        If DBLockedProceed = True Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        AppendSB("End Delete IP Owner")
        ' The indicator is released before the dialog opens.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        If DBLockedProceed = True Then
            Dim vSubFormLoadingHold As Boolean = SubFormLoading
            Dim vNoEventsHold As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            IPType = "IMPOUND"
            ' The selection is read after the save and FieldPrep, and its first column identifies
            ' the row for IPDelete.
            RowID = OWNlvwIP.SelectedItems(0).Text
            Using OWNDelete = New IPDelete
                OWNDelete.ShowDialog(Me)
            End Using
            SubFormLoading = vSubFormLoadingHold
            NoEvents = vNoEventsHold
            ' The reload and list rebuild drop a deleted row from the display.
            ReloadDataSet()
            FieldPrep()
            Me.OWNlvwIP.Items.Clear()
            FillIPListView()
        End If

        LogGSB()
    End Sub

    ''' <summary>
    ''' Saves, reloads and recalculates the balance, then records a write-off equal to the discount
    ''' percentage of the lien amount.
    ''' </summary>
    Private Sub BILbtnApplyDiscount_Click(sender As Object, e As EventArgs) Handles BILbtnApplyDiscount.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Apply Discount")

        ' Try with Finally and no Catch: the counter cleanup always runs, but any exception still
        ' propagates and the write-off below is skipped.
        Try

        AppendSB("Saving Changes...")
        Save_tbl_SECLOG()
        SaveDataset()
        AppendSB("Changes Saved")

        ' Reloads and refills the bound fields so the recalculation uses stored values.
        ReloadDataSet()
        DataFill()
        Dim vNoEventsHold As Boolean = NoEvents
        ' Holding NoEvents true while ComboSelect runs keeps combo change handlers from firing,
        ' then the earlier value is restored.
        NoEvents = True
        ComboSelect()
        NoEvents = vNoEventsHold
        ' Single quotes in IMPSQLCriteria are doubled so the invoice number stays inside the SQL
        ' string literal.
        Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
        ' CalcBalanceDue is read after the calc query is loaded and shown as currency.
        IMPlblBalanceDue.Text = FormatCurrency(CalcBalanceDue)


        AppendSB("End Apply Discount")

        LogGSB()

        Finally
        ' Runs whether or not the save and reload succeeded, so the shared counter stays balanced.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If
        End Try

        ' The discount box is read as a percentage, and the text is converted implicitly, so
        ' non-numeric text throws. For example, "15" gives 0.15.
        Dim vDiscount As Double = BILtxtCustDiscount.Text / 100
        ' Adds a WRITEOFF security log entry for the first impound row's invoice, with the
        ' computed amount and the prior collections text. This happens after this handler's
        ' Save_tbl_SECLOG call has already run. For example, a lien of 200 with 15 percent gives
        ' "30.00".
        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "WRITEOFF", FormatNumber((Me.IMPlblLienAmount.Text * vDiscount), 2), Me.BILtxtCollections.Text, "tbl_IMPOUNDS", Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).INVOICE_NUMBER)
        ' Collections is overwritten with the same lien times discount amount that was logged.
        Me.BILtxtCollections.Text = FormatNumber((Me.IMPlblLienAmount.Text * vDiscount), 2)


    End Sub

    ''' <summary>
    ''' Fills the gvGPS shared fields, opens CalculatorMileage, and copies distances and rates back
    ''' only if the calculator marks them for saving.
    ''' </summary>
    Private Sub BILbtnMileageCalc_Click(sender As Object, e As EventArgs) Handles BILbtnMileageCalc.Click
        ' BindingContext for the PICKUP_DISTANCE binding gives the current row position, and the
        ' start address comes from that row.
        gvGPSStartStreet = Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Me.BindingContext(Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_DISTANCE").Position).IMPOUND_LOC_ST_ADD
        gvGPSStartCity = Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Me.BindingContext(Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_DISTANCE").Position).IMPOUND_LOC_CITY
        gvGPSStartZip = Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(Me.BindingContext(Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS.PICKUP_DISTANCE").Position).IMPOUND_LOC_ZIP
        ' The end street is set to the fixed value "IMP", and the end city and zip are left empty.
        gvGPSEndStreet = "IMP"
        gvGPSEndCity = ""
        gvGPSEndZip = ""
        ' Current distances and rates come from the text boxes so the calculator opens with them,
        ' while the total and flat rate start at "0".
        gvGPSDistUnloaded = BILtxtPickupDist.Text
        gvGPSDistLoaded = BILtxtDropDist.Text
        gvGPSDistTotal = "0"
        gvGPSRateUnloaded = BILtxtPickupRate.Text
        gvGPSRateLoaded = BILtxtDropRate.Text
        gvGPSRateFlat = "0"

        Using GPSCalc As CalculatorMileage = New CalculatorMileage
            GPSCalc.ShowDialog(Me)
        End Using

        ' The calculator reports acceptance by putting "SAVE" in gvGPSStartStreet, and the results
        ' come back in the same distance and rate fields.
        If gvGPSStartStreet = "SAVE" Then
            BILtxtPickupDist.Text = gvGPSDistUnloaded
            BILtxtDropDist.Text = gvGPSDistLoaded
            BILtxtPickupRate.Text = gvGPSRateUnloaded
            BILtxtDropRate.Text = gvGPSRateLoaded
            gvGPSStartStreet = ""
        End If

        ' Every gvGPS field is reset so the next opening of the calculator does not see values
        ' left from this one.
        gvGPSStartStreet = ""
        gvGPSStartCity = ""
        gvGPSStartZip = ""
        gvGPSEndStreet = ""
        gvGPSEndCity = ""
        gvGPSEndZip = ""
        gvGPSDistUnloaded = "0"
        gvGPSDistLoaded = "0"
        gvGPSDistTotal = "0"
        gvGPSRateUnloaded = "0"
        gvGPSRateLoaded = "0"
        gvGPSRateFlat = "0"
    End Sub

    ''' <summary>
    ''' Saves, then opens IMPChargesAdd for the current impound and refreshes the totals and charge
    ''' list afterwards.
    ''' </summary>
    Private Sub BILbtnChargeAdd_Click(sender As Object, e As EventArgs) Handles BILbtnChargeAdd.Click
        WorkingBit = True
        XProcessCount += 1
        ' Same nested indicator counting as the owner handlers.
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Add New Misc Charge")

        ' Pending edits are written before the charge dialog opens.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BIL ChargeAdd")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The charge dialog opens only if DBLockedProceed is true after the save.
        If DBLockedProceed = True Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        AppendSB("End Add New Misc Charge")
        ' The indicator is released before the dialog is shown.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        If DBLockedProceed = True Then
            Dim vSubFormLoadingHold As Boolean = SubFormLoading
            Dim vNoEventsHold As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            ' InvoiceDate and IPType are taken from the first impound row, and here IPType carries
            ' the employee name, not "IMPOUND".
            InvoiceDate = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_START
            IPType = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).EMPLOYEE_NAME
            ' The company name from the first impound row is passed to the dialog's constructor.
            Using ChargeAdd = New IMPChargesAdd(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).COMPANY_NAME)
                ChargeAdd.ShowDialog(Me)
            End Using
            SubFormLoading = vSubFormLoadingHold
            NoEvents = vNoEventsHold
            ReloadDataSet()
            ' The calc query is rerun after the reload so the totals include the new charge, using
            ' the same quote doubling as above.
            Call Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            FieldPrep()
            ' The charge list is cleared and refilled from the reloaded data.
            BILlvwCharges.Items.Clear()
            FillChargesListView()
        End If

        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as adding a charge, but it needs a selected charge row and opens IMPChargeEdit
    ''' for it.
    ''' </summary>
    Private Sub BILbtnChargeEdit_Click(sender As Object, e As EventArgs) Handles BILbtnChargeEdit.Click
        ' Precondition: a charge row must be selected, because its columns supply RowID and
        ' TaskType.
        If BILlvwCharges.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", vbOKOnly, "No charge selected")
            ProcessingPause = False
            Exit Sub
        End If

        WorkingBit = True
        XProcessCount += 1
        ' Same nested indicator counting as the other handlers.
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Edit Misc Charge")

        ' Pending edits are saved before the edit dialog reads the charge.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BIL ChargeEdit")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Edit proceeds only when DBLockedProceed is true after the save.
        If DBLockedProceed = True Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        AppendSB("End Edit Misc Charge")
        ' The indicator is released before the dialog opens.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        If DBLockedProceed = True Then
            Dim vSubFormLoadingHold As Boolean = SubFormLoading
            Dim vNoEventsHold As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            ' RowID comes from the selected row's first column and TaskType from its second
            ' column.
            RowID = BILlvwCharges.SelectedItems(0).Text
            TaskType = BILlvwCharges.SelectedItems(0).SubItems(1).Text
            ' The date, employee name and company name come from the first impound row, as in the
            ' add handler.
            InvoiceDate = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_START
            IPType = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).EMPLOYEE_NAME
            Using ChargeEdit = New IMPChargeEdit(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).COMPANY_NAME)
                ChargeEdit.ShowDialog(Me)
            End Using
            SubFormLoading = vSubFormLoadingHold
            NoEvents = vNoEventsHold
            ReloadDataSet()
            ' Totals are recalculated after the reload, so the edited amount is reflected.
            Call Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            FieldPrep()
            BILlvwCharges.Items.Clear()
            ' Rebuilds the charge list from the reloaded data.
            FillChargesListView()
        End If

        LogGSB()
    End Sub

    ''' <summary>
    ''' Opens IMPChargesDelete for the selected charge, then reloads the totals and the list.
    ''' </summary>
    Private Sub BILbtnChargeDelete_Click(sender As Object, e As EventArgs) Handles BILbtnChargeDelete.Click
        ' A charge row must be selected, because its first two columns identify the charge.
        If BILlvwCharges.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", vbOKOnly, "No charge selected")
            ProcessingPause = False
            Exit Sub
        End If

        WorkingBit = True
        XProcessCount += 1
        ' Same nested indicator counting as the other handlers.
        Dim XProcessing As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessing.Start()
        End If

        AppendSB("Begin Delete Misc Charge")

        ' Pending edits are written before the delete dialog opens.
        Try
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BIL ChargeDelete")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The delete dialog is reached only when DBLockedProceed is true.
        If DBLockedProceed = True Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        AppendSB("End Delete Misc Charge")
        ' The indicator is released before the dialog is shown.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessing = Nothing
            GC.Collect()
        End If

        If DBLockedProceed = True Then
            Dim vSubFormLoadingHold As Boolean = SubFormLoading
            Dim vNoEventsHold As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            ' Only RowID and TaskType are set here. InvoiceDate and IPType keep whatever values
            ' they held before.
            RowID = BILlvwCharges.SelectedItems(0).Text
            TaskType = BILlvwCharges.SelectedItems(0).SubItems(1).Text
            Using ChargeDelete = New IMPChargesDelete
                ChargeDelete.ShowDialog(Me)
            End Using
            SubFormLoading = vSubFormLoadingHold
            NoEvents = vNoEventsHold
            ReloadDataSet()
            ' The calc query is rerun so the totals drop the deleted charge.
            Call Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            FieldPrep()
            BILlvwCharges.Items.Clear()
            ' The charge list is cleared and rebuilt so the removed row disappears.
            FillChargesListView()
        End If

        LogGSB()
    End Sub

End Class
