Imports System.Data.OleDb
Imports System.Text

Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    Private Sub BulkUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These three flags are raised for the whole load and lowered only at the end of the
        ' method, or on the template-creation exit path, which lowers them itself.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested processing. Only the outermost entry (count reaches 1)
        ' resets splash progress to 1 of 100 and starts BUXP. Clamping to 1 keeps a count that had
        ' drifted to zero or below from going negative.
        XProcessCount = XProcessCount + 1
        Dim BUXP As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            BUXP.Start()
        End If

        Dim ExecuteABU As Boolean = False

        ' The connection string is set from the global database settings, including gvUseArchive,
        ' before any update below runs.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' Both cleanup templates run the same fixed steps. They set COMPANY_NAME to the company
        ' name wherever it is just '.' in the impound, transport and dispatch tables, then trim
        ' four RC data fields. The value passed is already wrapped in single quotes here.
        If TemplateType = "CleanDB+Purge" Or TemplateType = "CleanDBNoPurge" Then
            Update_tbl_IMPOUNDS("COMPANY_NAME", "'" & SQLStringPrepSQL(TowAdminCo.CompanyName1) & "'", " WHERE COMPANY_NAME = '.'", False)
            ' GSBTickTock is called after each step with False and once with True after the last
            ' trim.
            GSBTickTock(False)
            Update_tbl_TRANSPORTS("COMPANY_NAME", "'" & SQLStringPrepSQL(TowAdminCo.CompanyName1) & "'", " WHERE COMPANY_NAME = '.'", False)
            GSBTickTock(False)
            Update_tbl_DISPATCH("COMPANY_NAME", "'" & SQLStringPrepSQL(TowAdminCo.CompanyName1) & "'", " WHERE COMPANY_NAME = '.'", False)
            GSBTickTock(False)
            TRIM_RC_DATA_ACCT_REFERENCE() : GSBTickTock(False)
            TRIM_RC_DATA_DEPT_RECORD() : GSBTickTock(False)
            TRIM_RC_DATA_REASON_CODE() : GSBTickTock(False)
            TRIM_RC_DATA_PD_CODE()
            GSBTickTock(True)

            ' Only "CleanDB+Purge" runs the two un-linked data scans; "CleanDBNoPurge" just
            ' reports that they were skipped.
            If TemplateType = "CleanDB+Purge" Then
                AppendSB("Checking for un-linked data, this may take several minutes depending on the size of your database. Use the Archive Data feature to reduce the size of your database. One moment please...")
                Clean_RC_DATA()
                Clean_ChargesPayments()
            Else
                AppendSB("Skip checking for un-linked data")
            End If

            ' LogGSB runs only when neither TAClosing nor MainWindowLoading is set. The same test
            ' appears on the template-creation path.
            If TAClosing = False And MainWindowLoading = False Then
                LogGSB()
            End If
            ' Close is called from inside Load, but there is no Exit Sub here. Execution still
            ' falls through to the counter and flag reset at the end of the method.
            Me.Close()

        Else 'Normal Templates

            ' All new-value inputs start hidden. The auto-run path below shows only the one it
            ' fills.
            HideNewValueControls()

            ' Template creation returns early with Exit Sub. It therefore repeats the counter
            ' decrement, BUXP release and flag reset that the shared tail would otherwise do.
            If CreateTemplate = True Then
                GenerateTemplate(TemplateBUSQL)
                If TAClosing = False And MainWindowLoading = False Then
                    LogGSB()
                End If
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    BUXP = Nothing
                    GC.Collect()
                End If
                Me.Close()
                SubFormLoading = False
                NoEvents = False
                Exit Sub
            End If

            'handles the invoice list for bulk update
            If BUInvoiceList <> "" Then

                Dim InvoiceListSB As New System.Text.StringBuilder
                Dim InvoiceIndex As Integer = 0
                Dim ListItem As String

                ' The invoice list is delimited text consumed through CustomArrayCount and
                ' ParseCustomArray.
                InvoiceListSB.Insert(0, BUInvoiceList) 'move massive string into StringBuilder

                ' The For bound is evaluated once, before the first pass. Each pass hands
                ' ParseCustomArray both the builder's current text and the builder itself. For a
                ' TemplateType other than IMP, TRN or DSP, the loop runs but adds nothing.
                For InvoiceIndex = 0 To CustomArrayCount(InvoiceListSB.ToString) - 1 'Loop through all of the items in the array InvoiceListSB

                    Select Case TemplateType

                        Case "IMP"
                            ListItem = ParseCustomArray(InvoiceListSB.ToString, InvoiceListSB)
                            IMPlvwInvoiceList.Items.Add(ListItem)

                        Case "TRN"
                            ListItem = ParseCustomArray(InvoiceListSB.ToString, InvoiceListSB)
                            TRNlvwInvoiceList.Items.Add(ListItem)

                        Case "DSP"
                            ListItem = ParseCustomArray(InvoiceListSB.ToString, InvoiceListSB)
                            DSPlvwInvoiceList.Items.Add(ListItem)

                    End Select

                Next

                ' The tab is chosen by the page's TabIndex, so this relies on each page's TabIndex
                ' matching its position in TabControl_Main. ExecuteBU later picks its branch by
                ' which page is visible.
                Select Case TemplateType

                    Case "IMP"
                        TabControl_Main.SelectedIndex = TPImpound.TabIndex

                    Case "TRN"
                        TabControl_Main.SelectedIndex = TPTransport.TabIndex

                    Case "DSP"
                        TabControl_Main.SelectedIndex = TPDispatch.TabIndex

                End Select

                If BUAutoRun = True Then
                    ' The auto-run is taken once, so a later Bulk Update opens as usual.
                    BUAutoRun = False

                    ' When either the field or the value is empty, auto-run does nothing except
                    ' close the form, with no message.
                    If (BUAutoRunField <> "") And (BUAutoRunValue <> "") Then

                        ' The field is looked up only in the impound field list, and only impound
                        ' new-value controls are filled. A field name containing "DATE" sends the
                        ' value to the date picker as text; any other goes to the text box.
                        If IMPcboSelectField.FindStringExact(BUAutoRunField) >= 0 Then

                            If BUAutoRunField.Contains("DATE") Then
                                'AUTORUN - Date Selected of fields (DATE in the name)
                                IMPdtpNewValue.Visible = True
                                IMPdtpNewValue.Text = BUAutoRunValue
                            Else
                                'AUTORUN - Alpha/Numeric Selected of fields (not DATE in the name)
                                IMPtxtNewValue.Visible = True
                                IMPtxtNewValue.Text = BUAutoRunValue
                            End If

                            IMPcboSelectField.SelectedIndex = IMPcboSelectField.FindStringExact(BUAutoRunField)
                            ExecuteABU = True
                        Else
                            ExecuteABU = False
                        End If

                        ' ExecuteBU acts on the visible tab page, which was selected from
                        ' TemplateType just above.
                        If ExecuteABU = True Then
                            ExecuteBU()
                        Else
                            ' ProcessingPause is held true for exactly as long as a message box is
                            ' open. Every message box in this class does the same.
                            ProcessingPause = True
                            MsgBox("Unable to load invoices for Bulk Update", MsgBoxStyle.OkOnly, "Auto-Execute Bulk Update")
                            ProcessingPause = False
                        End If
                    End If
                    ' The form closes after auto-run whether or not the update happened. The
                    ' security checks and tail below still run.
                    Me.Close()
                End If

            End If

            ' Security only disables pages, never enables them. ExecuteBU checks Enabled, so a
            ' disabled page's update is skipped with no message.
            If Security_Activate = True Then

                If Security_Impound_Edit = False Then
                    TPImpound.Enabled = False
                End If

                If Security_Transport_Edit = False Then
                    TPTransport.Enabled = False
                End If

                If Security_Dispatch_Edit = False Then
                    TPDispatch.Enabled = False
                End If

            End If

        End If

        ' Shared tail: only the last nested process (count back to 0) clears WorkingBit and
        ' releases BUXP. The clamp keeps the count from going below zero.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            BUXP = Nothing
            GC.Collect()
        End If

        SubFormLoading = False
        NoEvents = False

    End Sub

    ''' <summary>
    ''' Exactly one branch runs, chosen by the first visible page in the order impound, transport,
    ''' dispatch. Each branch needs a non-empty invoice list and a chosen field before the
    ''' FieldChange call with False runs. If that check fails, nothing is updated and no message is
    ''' shown.
    ''' </summary>
    Private Sub ExecuteBU()

        Dim WC As String = "", UpdateSet As String, FieldUpdated As String = "", UpdateCount As Integer = 0

        Dim listCount As Integer
        Dim ExecuteOK As Boolean, NewValueWithQuotes As Boolean

        If TPImpound.Visible Then
            If TPImpound.Enabled = True Then
                listCount = IMPlvwInvoiceList.Items.Count

                If listCount > 0 Then

                    If Not IMPcboSelectField.Text = "" Then
                        UpdateSet = IMPFieldChange(ExecuteOK, False, WC, NewValueWithQuotes)
                    Else
                        ExecuteOK = False
                    End If

                Else
                    ExecuteOK = False
                End If
                ' WC was passed to the first FieldChange call, so it is cleared here so the IN
                ' list starts empty.
                WC = ""


                If ExecuteOK = True Then

                    ' UpdateCount doubles as the loop index. For items A1 and B2, WC becomes "
                    ' WHERE INVOICE_NUMBER IN ('A1', 'B2')", each number passed through
                    ' SQLStringPrepSQL.
                    While UpdateCount < listCount
                        If UpdateCount > 0 Then
                            WC += ", "
                        End If
                        WC += "'" & SQLStringPrepSQL(IMPlvwInvoiceList.Items.Item(UpdateCount).Text.ToString) & "'"
                        UpdateCount += 1
                    End While

                    WC = " WHERE INVOICE_NUMBER IN (" & WC & ")"
                    ' The second FieldChange call, with True and FieldUpdated, supplies the SET
                    ' part, field and quoting flag actually used. Its ExecuteOK decides between
                    ' updating and the "New Value Missing" message.
                    UpdateSet = IMPFieldChange(ExecuteOK, True, FieldUpdated, NewValueWithQuotes)

                    If ExecuteOK = True Then
                        UpdateCount = 0
                        ' The reported count comes from Update_tbl_IMPOUNDS and is shown against
                        ' the list size, so for example "3 of 5" means two listed invoices were
                        ' not updated.
                        UpdateCount = Update_tbl_IMPOUNDS(UpdateSet, FieldUpdated, WC, NewValueWithQuotes)
                        ProcessingPause = True
                        MsgBox(UpdateCount & " of " & listCount & " records were updated.", MsgBoxStyle.OkOnly, "Bulk Update Complete")
                        ProcessingPause = False
                    Else
                        ProcessingPause = True
                        MsgBox("0 of " & listCount & " records were updated:" & vbCrLf & vbCrLf & "New Value appears to be empty", MsgBoxStyle.OkOnly, "New Value Missing")
                        ProcessingPause = False
                    End If
                End If
            End If

        ElseIf TPTransport.Visible Then
            ' Same flow as the impound branch, using the transport list, TRNFieldChange and
            ' Update_tbl_TRANSPORTS.
            If TPTransport.Enabled = True Then
                listCount = TRNlvwInvoiceList.Items.Count

                If listCount > 0 Then
                    If Not TRNcboSelectField.Text = "" Then
                        UpdateSet = TRNFieldChange(ExecuteOK, False, WC, NewValueWithQuotes)
                    Else
                        ExecuteOK = False
                    End If

                Else
                    ExecuteOK = False
                End If
                WC = ""

                If ExecuteOK = True Then

                    While UpdateCount < listCount
                        If UpdateCount > 0 Then
                            WC += ", "
                        End If
                        WC += "'" & SQLStringPrepSQL(TRNlvwInvoiceList.Items.Item(UpdateCount).Text.ToString) & "'"
                        UpdateCount += 1
                    End While

                    WC = " WHERE INVOICE_NUMBER IN (" & WC & ")"
                    UpdateSet = TRNFieldChange(ExecuteOK, True, FieldUpdated, NewValueWithQuotes)

                    If ExecuteOK = True Then
                        UpdateCount = 0
                        UpdateCount = Update_tbl_TRANSPORTS(UpdateSet, FieldUpdated, WC, NewValueWithQuotes)
                        ProcessingPause = True
                        MsgBox(UpdateCount & " of " & listCount & " records were updated.", MsgBoxStyle.OkOnly, "Bulk Update Complete")
                        ProcessingPause = False
                    Else
                        ProcessingPause = True
                        MsgBox("0 of " & listCount & " records were updated:" & vbCrLf & vbCrLf & "New Value appears to be empty", MsgBoxStyle.OkOnly, "New Value Missing")
                        ProcessingPause = False
                    End If
                End If
            End If
        ElseIf TPDispatch.Visible Then
            ' Same flow again for dispatch, except that the list is matched against CALL_NUMBER
            ' instead of INVOICE_NUMBER.
            If TPDispatch.Enabled = True Then
                listCount = DSPlvwInvoiceList.Items.Count

                If listCount > 0 Then
                    If Not DSPcboSelectField.Text = "" Then
                        UpdateSet = DSPFieldChange(ExecuteOK, False, WC, NewValueWithQuotes)
                    Else
                        ExecuteOK = False
                    End If

                Else
                    ExecuteOK = False
                End If
                WC = ""

                If ExecuteOK = True Then

                    While UpdateCount < listCount
                        If UpdateCount > 0 Then
                            WC += ", "
                        End If
                        WC += "'" & SQLStringPrepSQL(DSPlvwInvoiceList.Items.Item(UpdateCount).Text.ToString) & "'"
                        UpdateCount += 1
                    End While

                    WC = " WHERE CALL_NUMBER IN (" & WC & ")"
                    UpdateSet = DSPFieldChange(ExecuteOK, True, FieldUpdated, NewValueWithQuotes)

                    If ExecuteOK = True Then
                        UpdateCount = 0
                        UpdateCount = Update_tbl_DISPATCH(UpdateSet, FieldUpdated, WC, NewValueWithQuotes)
                        ProcessingPause = True
                        MsgBox(UpdateCount & " of " & listCount & " records were updated.", MsgBoxStyle.OkOnly, "Bulk Update Complete")
                        ProcessingPause = False
                    Else
                        ProcessingPause = True
                        MsgBox("0 of " & listCount & " records were updated:" & vbCrLf & vbCrLf & "New Value appears to be empty", MsgBoxStyle.OkOnly, "New Value Missing")
                        ProcessingPause = False
                    End If
                End If
            End If

        End If

    End Sub

End Class
