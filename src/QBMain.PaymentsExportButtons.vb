Imports System.IO
Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

#Region " Create Import "

    Private Function IMPPayments(ByRef TrnsID As Integer) As String
        'Writes the payments information   
        AppendSB("Processing impound payment information...")
        Dim sbReturn As New System.Text.StringBuilder
        ' When QB_INVOICE_OVERLAP is set, impound numbers get "-I" and transport numbers get "-T",
        ' so invoice 1234 of each kind is written as 1234-I and 1234-T. Assumes a parameters row
        ' exists, which btnExport_Click checks before exporting.
        Dim sOVERLAP As String = If(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = True, "-I", "")

        'Set the count to 0 for looking in the tbl_PAYMENTS table
        Dim rowPayment As Integer = 0
        'Get the total count of records from the tbl_PAYMENTS table
        Dim rowPaymentCount As Integer = CInt(Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count)

        sbReturn.Insert(0, "")

        Do While rowPayment < rowPaymentCount
            'First show the type of information on the information "Header"
            'Clear the datasets before each one is called. For some reason they are taking on the previous values
            DS_qry_IMPOUND_INFO2.Clear()
            'Get the Incident information
            DS_qry_IMPOUND_INFO2.Merge(DS_qry_IMPOUND_INFO1.qry_IMPOUND_INFO.Select("INVOICE_NUMBER = '" _
                                                & DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).INVOICE_NUMBER.ToString & "'"))

            'Append the payment information
            sbReturn.Append(vbNewLine) 'New line
            ' Each record starts with a line break instead of ending with one, so the returned
            ' text begins with a line break and the last ENDTRNS has none.
            sbReturn.Append("TRNS")  'Begin Transaction
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            ' TrnsID is shared with the caller and each payment uses two IDs, one for TRNS and one
            ' for SPL. With TrnsID at 0 this writes 100 and 101 and hands back 2 for the next
            ' section.
            sbReturn.Append((100 + TrnsID).ToString) 'TRNS ID
            TrnsID += 1
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("PAYMENT") 'Transaction type
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(Format(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_DATE, "MM/dd/yy")) 'Invoice Date
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("Undeposited Funds") 'Account to transfer from
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            ' With no matching invoice row the payment is still written, under the general impound
            ' customer.
            If Me.BindingContext(DS_qry_IMPOUND_INFO2, "qry_IMPOUND_INFO").Count > 0 Then
                ' A billing name of "." or "" counts as missing. "." is the placeholder for unset
                ' parameter fields, so the default customer is used only when it is not "." too.
                If DS_qry_IMPOUND_INFO2.qry_IMPOUND_INFO(0).BILLING_NAME.ToString() = "." Or _
                   DS_qry_IMPOUND_INFO2.qry_IMPOUND_INFO(0).BILLING_NAME.ToString() = "" Then
                    If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString <> "." Then
                        sbReturn.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString) 'Transfer to name
                    Else
                        sbReturn.Append("General Impound Customer")
                    End If
                Else
                    sbReturn.Append(DS_qry_IMPOUND_INFO2.qry_IMPOUND_INFO(0).BILLING_NAME.ToString) 'Transfer to name
                End If
            Else
                sbReturn.Append("General Impound Customer")
            End If
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            ' Total is base plus tax rounded to two decimals, for example 100 + 8.25 gives 108.25.
            sbReturn.Append(FormatNumber(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_TAX_PAID, 2).ToString) 'Invoice Total
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).INVOICE_NUMBER.ToString & sOVERLAP) 'Invoice Number
            sbReturn.Append(vbNewLine) 'New line
            sbReturn.Append("SPL")  'Transaction Item
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append((100 + TrnsID).ToString) 'TRNS ID
            TrnsID += 1
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("PAYMENT") 'Transaction type
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(Format(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_DATE, "MM/dd/yy")) 'Invoice Date
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("Accounts Receivable") 'Account
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            If Me.BindingContext(DS_qry_IMPOUND_INFO2, "qry_IMPOUND_INFO").Count > 0 Then
                If DS_qry_IMPOUND_INFO2.qry_IMPOUND_INFO(0).BILLING_NAME.ToString() = "." Or _
                   DS_qry_IMPOUND_INFO2.qry_IMPOUND_INFO(0).BILLING_NAME.ToString() = "" Then
                    If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString <> "." Then
                        sbReturn.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_IMP_CUST.ToString) 'Payment from name
                    Else
                        sbReturn.Append("General Impound Customer")
                    End If
                Else
                    sbReturn.Append(DS_qry_IMPOUND_INFO2.qry_IMPOUND_INFO(0).BILLING_NAME.ToString) 'Payment from name
                End If
            Else
                sbReturn.Append("General Impound Customer")
            End If
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            ' The split line carries the same total negated, so the TRNS and SPL amounts of one
            ' payment sum to zero, for example 108.25 and -108.25.
            sbReturn.Append(FormatNumber((DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_TAX_PAID) * -1, 2).ToString) 'Line Total
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).INVOICE_NUMBER.ToString & sOVERLAP) 'Invoice Number
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("N")
            sbReturn.Append(vbNewLine) 'New Line
            sbReturn.Append("ENDTRNS") 'End Transaction

            ' Add the history of the invoice to the database to be uploaded
            DS_tbl_QB_HISTORY1.tbl_QB_HISTORY.Addtbl_QB_HISTORYRow( _
                    Security_Alias, _
                    DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).INVOICE_NUMBER.ToString, _
                    DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(rowPayment).PAYMENT_ID.ToString, _
                    1, _
                    Now.Date, _
                    "PMT-I" _
            )
            'Increment the account
            rowPayment += 1
        Loop

        ' The history rows added in the loop exist only in the dataset here. btnExport_Click saves
        ' them after the file is written and closed.
        Return sbReturn.ToString
    End Function

    Private Function TRNPayments(ByRef TrnsID As Integer) As String
        'Writes the payments information   
        AppendSB("Processing transport payment information...")
        Dim sbReturn As New System.Text.StringBuilder
        ' Same layout as IMPPayments, using the "-T" suffix, transport defaults and history type
        ' "PMT-T". Both sections draw from the same TrnsID sequence.
        Dim sOVERLAP As String = If(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_INVOICE_OVERLAP = True, "-T", "")

        'Set the count to 0 for looking in the tbl_PAYMENTS table
        Dim rowPayment As Integer = 0
        'Get the total count of records from the tbl_PAYMENTS table
        Dim rowPaymentCount As Integer = CInt(Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count)

        sbReturn.Insert(0, "")

        Do While rowPayment < rowPaymentCount
            'First show the type of information on the information "Header"
            'Clear the datasets before each one is called. For some reason they are taking on the previous values
            DS_qry_TRANSPORT_INFO2.Clear()
            'Get the Incident information
            DS_qry_TRANSPORT_INFO2.Merge(DS_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO.Select("INVOICE_NUMBER = '" _
                                                & DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).INVOICE_NUMBER.ToString & "'"))

            'Append the payment information
            sbReturn.Append(vbNewLine) 'New line
            sbReturn.Append("TRNS")  'Begin Transaction
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            ' Each transport payment also uses two IDs from the shared counter.
            sbReturn.Append((100 + TrnsID).ToString) 'TRNS ID
            TrnsID += 1
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("PAYMENT") 'Transaction type
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(Format(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_DATE, "MM/dd/yy")) 'Invoice Date
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("Undeposited Funds") 'Account to transfer from
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            If Me.BindingContext(DS_qry_TRANSPORT_INFO2, "qry_TRANSPORT_INFO").Count > 0 Then
                ' "." or "" counts as missing. The transport default is used unless it is also
                ' ".".
                If DS_qry_TRANSPORT_INFO2.qry_TRANSPORT_INFO(0).BILLING_NAME.ToString() = "." Or _
                   DS_qry_TRANSPORT_INFO2.qry_TRANSPORT_INFO(0).BILLING_NAME.ToString() = "" Then
                    If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString <> "." Then
                        sbReturn.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString) 'Transfer to name
                    Else
                        sbReturn.Append("General Transport Customer")
                    End If
                Else
                    sbReturn.Append(DS_qry_TRANSPORT_INFO2.qry_TRANSPORT_INFO(0).BILLING_NAME.ToString) 'Transfer to name
                End If
            Else
                sbReturn.Append("General Transport Customer")
            End If
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(FormatNumber(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_TAX_PAID, 2).ToString) 'Invoice Total
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).INVOICE_NUMBER.ToString & sOVERLAP) 'Invoice Number
            sbReturn.Append(vbNewLine) 'New line
            sbReturn.Append("SPL")  'Transaction Item
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append((100 + TrnsID).ToString) 'TRNS ID
            TrnsID += 1
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("PAYMENT") 'Transaction type
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(Format(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_DATE, "MM/dd/yy")) 'Invoice Date
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("Accounts Receivable") 'Account
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            If Me.BindingContext(DS_qry_TRANSPORT_INFO2, "qry_TRANSPORT_INFO").Count > 0 Then
                If DS_qry_TRANSPORT_INFO2.qry_TRANSPORT_INFO(0).BILLING_NAME.ToString() = "." Or _
                   DS_qry_TRANSPORT_INFO2.qry_TRANSPORT_INFO(0).BILLING_NAME.ToString() = "" Then
                    If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString <> "." Then
                        sbReturn.Append(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_DEFAULT_TRN_CUST.ToString) 'Payment from name
                    Else
                        sbReturn.Append("General Transport Customer")
                    End If
                Else
                    sbReturn.Append(DS_qry_TRANSPORT_INFO2.qry_TRANSPORT_INFO(0).BILLING_NAME.ToString) 'Payment from name
                End If
            Else
                sbReturn.Append("General Transport Customer")
            End If
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            ' Negated so this split line and its TRNS line cancel to zero.
            sbReturn.Append(FormatNumber((DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_TAX_PAID) * -1, 2).ToString) 'Line Total
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).INVOICE_NUMBER.ToString & sOVERLAP) 'Invoice Number
            sbReturn.Append(vbTab) 'Seperate Addresses by tab
            sbReturn.Append("N")
            sbReturn.Append(vbNewLine) 'New Line
            sbReturn.Append("ENDTRNS") 'End Transaction

            ' Add the history of the invoice to the database to be uploaded
            DS_tbl_QB_HISTORY1.tbl_QB_HISTORY.Addtbl_QB_HISTORYRow( _
                    Security_Alias, _
                    DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).INVOICE_NUMBER.ToString, _
                    DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(rowPayment).PAYMENT_ID.ToString, _
                    1, _
                    Now.Date, _
                    "PMT-T" _
            )

            'Increment the account
            rowPayment += 1
        Loop

        ' History rows stay unsaved in the dataset until btnExport_Click saves them after writing
        ' the file.
        Return sbReturn.ToString
    End Function

#End Region
    '*****************************************************************
    'Load the database
    '*****************************************************************

    Private Sub LoadPPE()
        'Set the count to 0 for looking in the tbl_QB_PPE table
        Dim rowMember As Integer = 0
        'Get the total count of records from the tbl_QB_PPE table
        Dim rowMemberCount As Integer = CInt(Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count)

        Do While rowMember < rowMemberCount
            Dim lv_Item As New ListViewItem
            ' Columns are payment ID, type, invoice and amount. The amount is formatted as
            ' currency with the current regional settings.
            lv_Item.Text = CStr(DS_tbl_QB_PPE1.tbl_QB_PPE(rowMember).QB_PPE_PAYMENT_ID)
            lv_Item.SubItems.Add(DS_tbl_QB_PPE1.tbl_QB_PPE(rowMember).QB_PPE_TYPE)
            lv_Item.SubItems.Add(DS_tbl_QB_PPE1.tbl_QB_PPE(rowMember).QB_PPE_INVOICE)
            lv_Item.SubItems.Add(FormatCurrency(DS_tbl_QB_PPE1.tbl_QB_PPE(rowMember).QB_PPE_AMOUNT))
            'Add the item to the listview
            PMTlvwInvoiceList.Items.Add(lv_Item)

            'Increment the account
            rowMember += 1
        Loop
        If rowMemberCount > 0 Then
            ' Runs only when at least one pending payment was listed.
            TC_Main.SelectedIndex = TPPayment.TabIndex
        End If
    End Sub

    Private Sub ClearPPE()
        'Set the count to 0 for looking in the tbl_QB_PPE table
        Dim rowMember As Integer = 0
        'Get the total count of records from the tbl_QB_PPE table
        Dim rowMemberCount As Integer = CInt(Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count)

        ' Rows loaded from the database are only marked Deleted and stay in place, so the
        ' positional index still lines up with rowMemberCount.
        Do While rowMember < rowMemberCount
            'Delete the record from the table
            DS_tbl_QB_PPE1.tbl_QB_PPE(rowMember).Delete()

            'Increment the account
            rowMember += 1
        Loop
        ' Saves only when something was marked for deletion.
        If rowMemberCount > 0 Then
            Save_tbl_QB_PPE()
        End If
    End Sub

#Region "Button Events"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSetDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDB.Click
        Dim FBD As New FolderBrowserDialog
        FBD.RootFolder = Environment.SpecialFolder.MyComputer
        FBD.ShowNewFolderButton = True
        FBD.Description = "Select Export Directory"

        ' Cancelling the dialog changes nothing, yet the save and reload below still run and
        ' refresh the label.
        If FBD.ShowDialog(Me) = DialogResult.OK Then
            'Save the Directory Selected
            If Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").Count > 0 Then
                ' An existing row keeps its other settings and only the export location changes.
                DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC = FBD.SelectedPath
            Else
                ' A new parameters row fills every text field with ".", the value treated below as
                ' not set, and uses the chosen folder for both location fields.
                DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS.Addtbl_QB_PARAMETERSRow(".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", FBD.SelectedPath, FBD.SelectedPath, False, True)
            End If
        End If

        'Set the working bit
        WorkingBit = True

        'Start the animation
        XProcessCount = XProcessCount + 1 'Increment the number of processes active at this time
        ' Created every time, but started only below when no other process is active.
        Dim XP As New ClassXProcessing(10) 'Setup the animation thread

        ' A count of 1 or less means no other process is running, so only this one starts the
        ' animation. The clamp keeps a count that drifted below 1 from staying there.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start() 'Start the animation, if another process hasn't already
        End If

        'Save the record
        Save_tbl_QB_PARAMETERS()

        'Reload the record
        Load_tbl_QB_PARAMETERS()
        ' Export is enabled only when a location is set and the folder exists now. A set but
        ' missing folder is shown with its path.
        If Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").Count > 0 Then
            If DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString = "." Then
                lblDropLocation.Text = "Export Location Not Set"
                btnExport.Enabled = False
            Else
                If Directory.Exists(DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString) Then
                    lblDropLocation.Text = DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString
                    btnExport.Enabled = True
                Else
                    lblDropLocation.Text = "Unable to Access Export Location: " & DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString
                    btnExport.Enabled = False
                End If
            End If
        Else
            lblDropLocation.Text = "Export Location Not Set"
            btnExport.Enabled = False
        End If

        'Stop the animation
        XProcessCount = XProcessCount - 1 'Decrement the number of processes active at this time
        ' Only the last process to finish clears WorkingBit. The clamp stops the count going
        ' negative.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            'Clear the working bit
            WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If Me.BindingContext(DS_tbl_QB_PARAMETERS1, "tbl_QB_PARAMETERS").Count > 0 Then
            'Set the working bit
            WorkingBit = True

            'Start the animation
            XProcessCount = XProcessCount + 1 'Increment the number of processes active at this time
            Dim XP As New ClassXProcessing(10) 'Setup the animation thread

            ' The animation starts only when no other process already runs it.
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XP.Start() 'Start the animation, if another process hasn't already
            End If

            Dim sbFileName As New System.Text.StringBuilder
            Dim sFileName As String
            Dim dtNow As DateTime
            Dim bContinue As Boolean = False

            'Get the current Date Time Value 
            dtNow = Now()
            'Create the unique FileName
            sbFileName.Insert(0, Format(dtNow, "yy"))
            sbFileName.Append(Format(dtNow, "MM"))
            sbFileName.Append(Format(dtNow, "dd"))
            sbFileName.Append(Format(dtNow, "HH"))
            sbFileName.Append(Format(dtNow, "mm"))
            sbFileName.Append(Format(dtNow, "ss"))

            ' The name uses the yyMMddHHmmss stamp, twelve digits. Two exports within the same
            ' second get the same name, which the check below rejects.
            sFileName = DS_tbl_QB_PARAMETERS1.tbl_QB_PARAMETERS(0).QB_EXPORT_LOC.ToString & "\TA_QB_" & sbFileName.ToString & ".iif"

            sbFileName.Remove(0, sbFileName.Length)

            ' StreamWriter(path) would overwrite an existing file, so an existing name stops the
            ' export instead.
            If File.Exists(sFileName) Then
                bContinue = False
                ProcessingPause = True
                MsgBox("The destination file appears to already exist, please try again.", MsgBoxStyle.OkOnly, "Create QB Import File")
                ProcessingPause = False
            Else
                ' Export goes ahead when any of the three lists has an entry.
                If IMPlvwInvoiceList.Items.Count > 0 Then
                    bContinue = True
                ElseIf TRNlvwInvoiceList.Items.Count > 0 Then
                    bContinue = True
                ElseIf PMTlvwInvoiceList.Items.Count > 0 Then
                    bContinue = True
                Else
                    bContinue = False
                    ProcessingPause = True
                    MsgBox("There are no invices listed for export.", MsgBoxStyle.OkOnly, "Create QB Import File")
                    ProcessingPause = False
                End If
            End If

            If bContinue Then
                'Do the export
                Try
                    AppendSB("Creating QB import file...")

                    ' StreamWriter(path) writes UTF-8 without a byte order mark.
                    Using sw As New StreamWriter(sFileName)

                    ' CreateIIF runs while the file is open and adds the history rows as it goes.
                    sw.Write(CreateIIF())

                    ' The file is closed before the history is saved, so history is recorded only
                    ' after the whole file has been written.
                    sw.Close()
                    End Using

                    'Save the history that was created.
                    Save_tbl_QB_HISTORY()

                    'Write success to the screen
                    ProcessingPause = True
                    MsgBox("Import file " & sFileName & " has been created successfully!", MsgBoxStyle.OkOnly, "Create QB Import File")
                    ProcessingPause = False

                    'Reload the data so it get the updated information
                    Load_tbl_QB_PPE(" WHERE QB_PPE_STATUS = 0")
                    ' Deletes every pending payment row that was just reloaded, so the pending
                    ' list starts empty after a successful export.
                    ClearPPE()
                Catch ex As Exception
                    ' The failure is logged before the message box, so the log is complete even if
                    ' the user closes the form.
                    AppendSB(Me.Name.ToString & ": Export")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    MsgBox("Import File could not be created: " & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly, "Create QB Import File")
                    ProcessingPause = False
                End Try
            End If
            'Log what was written in this Table
            LogGSB()

            'Stop the animation
            XProcessCount = XProcessCount - 1 'Decrement the number of processes active at this time
            ' WorkingBit is cleared only when no other process is still counted.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                'Clear the working bit
                WorkingBit = False
                XP = Nothing
                GC.Collect()
            End If
        Else
            ' Reached only when no parameters row exists, so QB_EXPORT_LOC cannot be read.
            ProcessingPause = True
            MsgBox("Please specify the directory where the export file is to created in.", MsgBoxStyle.OkOnly, "Create QB Import File")
            ProcessingPause = False
        End If
    End Sub

#End Region

#Region "Impound Invoices - Export List"

    Private Sub IMPbtnAddInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnAddInvoice.Click
        If IMPtxtAddInvoice.Text <> "" Then

            'Set the working bit
            WorkingBit = True

            'Start the animation
            XProcessCount = XProcessCount + 1 'Increment the number of processes active at this time
            Dim XP As New ClassXProcessing(10) 'Setup the animation thread

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XP.Start() 'Start the animation, if another process hasn't already
            End If

            'Check the DB and see if that invoice has been exported. If it has prompt the user if they wish to export it again.
            Load_tbl_QB_HISTORY(" WHERE QB_HISTORY_INVOICE = '" & IMPtxtAddInvoice.Text.Replace("'", "''") & "' AND QB_HISTORY_TYPE = 'INV-I'")

            'Stop the animation
            XProcessCount = XProcessCount - 1 'Decrement the number of processes active at this time
            If XProcessCount <= 0 Then
                XProcessCount = 0
                'Clear the working bit
                WorkingBit = False
                XP = Nothing
                GC.Collect()
            End If

            ' Any history row means the invoice was exported before. Yes lists it anyway; No
            ' leaves the text in the box.
            If Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count > 0 Then
                ProcessingPause = True
                If MsgBox("This invoice has been previously exported. Do you wish to export it again?", MsgBoxStyle.YesNo, "Invoice Previously Exported") = MsgBoxResult.Yes Then
                    IMPlvwInvoiceList.Items.Add(IMPtxtAddInvoice.Text)
                    IMPtxtAddInvoice.Text = ""
                End If
                ProcessingPause = False
            Else
                IMPlvwInvoiceList.Items.Add(IMPtxtAddInvoice.Text)
                IMPtxtAddInvoice.Text = ""
            End If
        End If
    End Sub

    Private Sub IMPbtnRemoveInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnRemoveInvoice.Click
        ' Exactly one selection is required, so several selected rows get the same message as
        ' none.
        If IMPlvwInvoiceList.SelectedItems.Count = 1 Then
            IMPlvwInvoiceList.SelectedItems.Item(0).Remove()
        Else
            ProcessingPause = True
            MsgBox("Please select an invoice to remove.", MsgBoxStyle.OkOnly, "No Invoice Selected")
            ProcessingPause = False
        End If
    End Sub

#End Region

#Region "Tranport Invoices - Export List"

    Private Sub TRNbtnAddInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRNbtnAddInvoice.Click
        If TRNtxtAddInvoice.Text <> "" Then

            'Set the working bit
            WorkingBit = True

            'Start the animation
            XProcessCount = XProcessCount + 1 'Increment the number of processes active at this time
            Dim XP As New ClassXProcessing(10) 'Setup the animation thread

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XP.Start() 'Start the animation, if another process hasn't already
            End If

            ' Checks transport invoice history ("INV-T") only. Quotes are doubled to stay inside
            ' the SQL literal.
            Load_tbl_QB_HISTORY(" WHERE QB_HISTORY_INVOICE = '" & TRNtxtAddInvoice.Text.Replace("'", "''") & "' AND QB_HISTORY_TYPE = 'INV-T'")

            'Stop the animation
            XProcessCount = XProcessCount - 1 'Decrement the number of processes active at this time
            If XProcessCount <= 0 Then
                XProcessCount = 0
                'Clear the working bit
                WorkingBit = False
                XP = Nothing
                GC.Collect()
            End If

            'Check the DB and see if that invoice has been exported. If it has prompt the user if they wish to export it again.
            If Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count > 0 Then
                ProcessingPause = True
                If MsgBox("This invoice has been previously exported. Do you wish to export it again?", MsgBoxStyle.YesNo, "Invoice Previously Exported") = MsgBoxResult.Yes Then
                    TRNlvwInvoiceList.Items.Add(TRNtxtAddInvoice.Text)
                    TRNtxtAddInvoice.Text = ""
                End If
                ProcessingPause = False
            Else
                TRNlvwInvoiceList.Items.Add(TRNtxtAddInvoice.Text)
                TRNtxtAddInvoice.Text = ""
            End If
        End If
    End Sub

    Private Sub TRNbtnRemoveInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRNbtnRemoveInvoice.Click
        ' Exactly one selected row is required before removing.
        If TRNlvwInvoiceList.SelectedItems.Count = 1 Then
            TRNlvwInvoiceList.SelectedItems.Item(0).Remove()
        Else
            ProcessingPause = True
            MsgBox("Please select an invoice to remove.", MsgBoxStyle.OkOnly, "No Invoice Selected")
            ProcessingPause = False
        End If
    End Sub

#End Region

End Class
