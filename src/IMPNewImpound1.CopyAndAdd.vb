Imports System.IO
Imports System.Text

Partial Public Class IMPNewImpound1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one charge row to DS_tbl_CHARGES_IMPOUND1 for each row of the named charge template,
    ''' stamped with the invoice number typed on this form. Rows are only added to the in-memory
    ''' dataset; btnAddNew_Click saves them with Save_tbl_CHARGES_IMPOUND only when this returns
    ''' True.
    ''' </summary>
    Private Function ApplyCharges(MyTemplateName As String) As Boolean
        Dim ROINT As Integer = 0
        Dim ROINTMax As Integer = 0
        ApplyCharges = False
        Try
            ' Apostrophes in the template name are doubled so that a name such as O'Neil stays
            ' inside the quoted SQL literal.
            Load_tbl_TEMPLATE_CHARGES_IMPOUND(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
            ' The upper bound comes from the binding context's row count for the loaded template
            ' table, and the loop below reads that table by position from 0 up to this count.
            ROINTMax = BindingContext(DS_tbl_TEMPLATE_CHARGES_IMPOUND1, "tbl_TEMPLATE_CHARGES_IMPOUND").Count
            Do While ROINT < ROINTMax
                ' Each template field is copied as it is, except the invoice number, which is
                ' taken from txtInvoiceNumber so the charges belong to the invoice being created.
                DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(ROINT).CHARGE_BASE_RATE, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(ROINT).CHARGE_CODE, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(ROINT).CHARGE_COMMISSION, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(ROINT).CHARGE_DESCRIPTION, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(ROINT).CHARGE_QTY, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(ROINT).CHARGE_TAX_RATE, Me.txtInvoiceNumber.Text)
                ROINT = ROINT + 1
            Loop
            ' Only reached when every template row has been added; zero template rows still give
            ' True with nothing added.
            ApplyCharges = True
        Catch ex As Exception
            ' Rows added before the exception stay in DS_tbl_CHARGES_IMPOUND1, but the caller does
            ' not save them on a False result.
            ApplyCharges = False
            AppendSB(Me.Name.ToString & ": ApplyCharges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause is raised only while the modal box is open and is cleared once the
            ' user dismisses it, the same pattern used around every MsgBox here.
            ProcessingPause = True
            MsgBox("Unable to apply charges from template.", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        End Try
    End Function
    ''' <summary>
    ''' Builds the new invoice row in DS_tbl_IMPOUNDS1 from an existing invoice, replacing only the
    ''' invoice number and a few fixed fields. The row is not saved here; btnAddNew_Click saves it
    ''' after a True result.
    ''' </summary>
    Private Function CopyInvoice(MyInvoiceNumber As String) As Boolean
        Dim ROINT As Integer = 0
        Dim ROINTMax As Integer = 0
        CopyInvoice = False
        ' This load sits outside the Try, so an exception while loading goes to the caller rather
        ' than to the handler below. Its result is read from DS_tbl_IMPOUNDS2, kept apart from
        ' DS_tbl_IMPOUNDS1, which receives the new row.
        Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'", False)
        Try
            ' If several invoices match, only the first row, index 0, is copied.
            If BindingContext(DS_tbl_IMPOUNDS2, "tbl_IMPOUNDS").Count > 0 Then
                ' The source row is copied field by field, except for four fixed values and the
                ' new number. A fixed date literal goes in after AUTHORIZED_AGENT, three False
                ' flags follow PO_NUMBER, and txtInvoiceNumber.Text replaces INVOICE_NUMBER.
                DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).ABANDONED, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AGENCY_DAILY_RATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AGENCY_HOURLY_RATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AGENCY_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AGENT_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_ADVERTISED, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_DATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_DRIVER_LICENSE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_NAME_CITY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_NAME_PHONE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_NAME_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_NAME_STREET, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUCTION_NAME_ZIP, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).AUTHORIZED_AGENT, #1/1/1901#, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).BILLING_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).CALL_NUMBER, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).CERTIFIED_MAIL, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).COLLECTIONS, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).COMMENTS, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).COMMISSION, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).COMPANY_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).COURT_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).DROP_DISTANCE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).DROP_RATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).EMPLOYEE_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).HOLD_TIME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_END, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_LOC, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_LOC_CITY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_LOC_ST_ADD, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_LOC_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_LOC_ZIP, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).IMPOUND_START, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).INCIDENT_NUMBER, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).INFRACTION_NUMBER, Me.txtInvoiceNumber.Text, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).JUNK, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).LO_ADDRESS, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).LO_CITY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).LO_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).LO_PHONE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).LO_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).LO_ZIP, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).NO_STORAGE_LIMIT, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).OFFICER_BADGE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).OFFICER_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PAYMENT_DEPOSIT, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PICKUP_DISTANCE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PICKUP_RATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PO_NUMBER, False, False, False, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PRIVATE_TOW, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_ALIAS, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_DATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_DRIVER_LICENSE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_NAME_CITY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_NAME_PHONE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_NAME_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_NAME_STREET, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RELEASE_NAME_ZIP, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).REMOVE_INVENTORY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).REMOVE_STORAGE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RFI, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RO_ADDRESS, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RO_CITY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RO_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RO_PHONE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RO_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).RO_ZIP, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SALVAGE_VALUE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SO_ADDRESS, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SO_CITY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SO_NAME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SO_PHONE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SO_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).SO_ZIP, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).STORAGE_LOT, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).TAX_RATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).TRUCK_NUMBER, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_BODY, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_COLOR, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_DRIVER_NUMBER, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_DRIVER_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_LICENSE_TYPE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_LICENSE_YEAR, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_MAKE, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_MODEL, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_VIN, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).VEHICLE_YEAR, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).CALL_TIME, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).DROP_TIME_ACTUAL, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).DROP_TIME_ESTIMATED, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PICKUP_TIME_ACTUAL, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PICKUP_TIME_ESTIMATED, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).PICKUP_TIME_REQUESTED, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).ODOMETER_END, DS_tbl_IMPOUNDS2.tbl_IMPOUNDS(0).ODOMETER_START)
                CopyInvoice = True
            Else
                ' A missing source invoice is not an exception, so the user is told here and the
                ' caller also shows its own "Unable to copy" message.
                CopyInvoice = False
                ProcessingPause = True
                MsgBox("The source data was not found, invoice was NOT created.", MsgBoxStyle.OkOnly, "Invoice Not Created")
                ProcessingPause = False
            End If
        Catch ex As Exception
            CopyInvoice = False
            AppendSB(Me.Name.ToString & ": CopyInvoice")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the invoice was not created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
            ProcessingPause = False
        End Try
    End Function
    ''' <summary>
    ''' Does the same as ApplyCharges, but takes the charge lines of an existing invoice instead of
    ''' a template and copies them onto the invoice number on this form.
    ''' </summary>
    Private Function CopyCharges(MyInvoiceNumber As String) As Boolean
        Dim ROINT As Integer = 0
        Dim ROINTMax As Integer = 0
        CopyCharges = False
        Try
            ' Source charges are loaded into DS_tbl_CHARGES_IMPOUND2 and new rows go into
            ' DS_tbl_CHARGES_IMPOUND1, so source and new rows never share a table.
            Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")
            ROINTMax = BindingContext(DS_tbl_CHARGES_IMPOUND2, "tbl_CHARGES_IMPOUND").Count
            Do While ROINT < ROINTMax
                ' Only the invoice number changes; base rate, code, commission, description,
                ' quantity and tax rate are carried over as they are.
                DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(ROINT).CHARGE_BASE_RATE, DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(ROINT).CHARGE_CODE, DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(ROINT).CHARGE_COMMISSION, DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(ROINT).CHARGE_DESCRIPTION, DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(ROINT).CHARGE_QTY, DS_tbl_CHARGES_IMPOUND2.tbl_CHARGES_IMPOUND(ROINT).CHARGE_TAX_RATE, Me.txtInvoiceNumber.Text)
                ROINT = ROINT + 1
            Loop
            CopyCharges = True
        Catch ex As Exception
            CopyCharges = False
            AppendSB(Me.Name.ToString & ": CopyCharges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("Unable to apply charges from template.", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        End Try
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Throws away the uncommitted changes held in DS_tbl_IMPOUNDS1, including any row added
        ' but not yet saved, before the form closes without showing a next screen.
        Me.DS_tbl_IMPOUNDS1.RejectChanges()
        ShowNext = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks that the number is not already used in the live or archive database, then builds the
    ''' invoice row by template, copy or blank entry. It saves the row, runs CreateStateLien, then
    ''' adds and saves the charges. Every exit path sets ShowNext and decrements XProcessCount.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        Dim MyAddNew As String = ""
        ' RemoveApostrophe is applied here, so the later duplicate-number queries put MyAddNew
        ' into SQL without doubling quotes.
        MyAddNew = RemoveApostrophe(Me.txtInvoiceNumber.Text.Trim)
        If MyAddNew = "" Then
            MsgBox("Please enter the Invoice number you want to add", MsgBoxStyle.OkOnly, "Missing Invoice Number")
        Else
            WorkingBit = True
            ' XProcessCount counts nested busy operations. Only the first one, where the count
            ' reaches 1, starts the ClassXProcessing instance and resets the splash progress to 1
            ' of 100.
            XProcessCount = XProcessCount + 1
            Dim TS As ClassXProcessing = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                TS.Start()
            End If
            AppendSB("Click Add New Invoice: " & MyAddNew)
            Dim AddOKAY As Boolean = False
            ' Load_tbl_IMPOUNDS returns the number of matching rows; the False argument searches
            ' the live tables and True, below, searches the archive.
            If Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & MyAddNew & "'", False) > 0 Then
                AddOKAY = False
                ProcessingPause = True
                MsgBox("Invoice # " & MyAddNew.ToString & " already exists", MsgBoxStyle.OkOnly, "Create New Invoice")
                ProcessingPause = False
            Else
                ' The archive is checked only for an SQL backend or when the archive .mde file
                ' exists in DBLocation; otherwise the new number is accepted without that check.
                If SQL_DatabaseType = "SQL" Or IO.File.Exists(DBLocation & "\TowAdmin_Archive.mde") Then
                    If Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & MyAddNew & "'", True) > 0 Then
                        AddOKAY = False
                        ProcessingPause = True
                        MsgBox("Invoice # " & MyAddNew.ToString & " already exists in the Archive Database", MsgBoxStyle.OkOnly, "Create New Invoice")
                        ProcessingPause = False
                    Else
                        AddOKAY = True
                    End If
                Else
                    AddOKAY = True 'Just go ahead - there is no Archive DB at all
                End If
            End If
            ' The connection string is rebuilt with its last argument False before anything is
            ' saved, whichever lookups ran above.
            Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            If AddOKAY Then
                ' From here AddOKAY records whether the chosen build mode worked, not whether the
                ' number is free.
                AddOKAY = False 'Assume it won't work until it works
                If Me.chkQuickCreate.Checked Then
                    QuickCreate = True
                Else
                    QuickCreate = False
                End If
                ' Exactly one build mode runs: template, copy of an existing invoice, or, when
                ' neither option is selected, a blank invoice through NewPayment.
                If Me.radUseTemplate.Checked Then
                    If Not Me.cboTemplates.Text = "" Then
                        ' Set to True before the call, but the call's result decides the value
                        ' that is used.
                        AddOKAY = True
                        If Me.ApplyTemplate(Me.cboTemplates.Text) Then
                            AddOKAY = True
                        Else
                            AddOKAY = False
                            ProcessingPause = True
                            MsgBox("Unable to apply the template listed: " & Me.cboTemplates.Text, MsgBoxStyle.OkOnly, "Create New Invoice")
                            ProcessingPause = False
                        End If
                    Else
                        AddOKAY = False
                        ProcessingPause = True
                        MsgBox("No template is selected.", MsgBoxStyle.OkOnly, "Create New Invoice")
                        ProcessingPause = False
                    End If
                ElseIf Me.radCopyInvoice.Checked Then
                    If Not Me.txtCopyInvoice.Text = "" Then
                        AddOKAY = True
                        If Me.CopyInvoice(Me.txtCopyInvoice.Text) Then
                            AddOKAY = True
                        Else
                            AddOKAY = False
                            ProcessingPause = True
                            MsgBox("Unable to copy the invoice: " & Me.txtCopyInvoice.Text, MsgBoxStyle.OkOnly, "Create New Invoice")
                            ProcessingPause = False
                        End If
                    Else
                        AddOKAY = False
                        ProcessingPause = True
                        MsgBox("Please enter an Invoice Number to copy from.", MsgBoxStyle.OkOnly, "Create New Invoice")
                        ProcessingPause = False
                    End If
                Else
                    AddOKAY = True
                    Me.NewPayment()
                End If
                If AddOKAY Then
                    ' DBLockedProceed is read right after the save as the sign that the save
                    ' worked; the else branch treats False as a failed save.
                    Save_tbl_IMPOUNDS()
                    If DBLockedProceed Then
                        ' IMPSQLCriteria is set to the new number before CreateStateLien and the
                        ' charge steps run.
                        IMPSQLCriteria = MyAddNew
                        CreateStateLien()
                        ' Charges are added only after the invoice row is saved. A failed charge
                        ' step skips that save but leaves the invoice and ShowNext = True in
                        ' place.
                        If Me.radUseTemplate.Checked Then
                            If Me.ApplyCharges(Me.cboTemplates.Text) Then
                                Save_tbl_CHARGES_IMPOUND()
                            End If
                        ElseIf Me.radCopyInvoice.Checked Then
                            If Me.CopyCharges(Me.txtCopyInvoice.Text) Then
                                Save_tbl_CHARGES_IMPOUND()
                            End If
                        End If
                        ShowNext = True
                    Else
                        ' A failed save closes the form at once, after the busy counter is
                        ' released, so the code below is skipped.
                        AppendSB("Save Dataset Failed")
                        ShowNext = False
                        XProcessCount = XProcessCount - 1
                        If XProcessCount <= 0 Then
                            XProcessCount = 0
                            WorkingBit = False
                            TS = Nothing
                            GC.Collect()
                        End If
                        Me.Close()
                        LogGSB()
                        Exit Sub
                    End If
                Else
                    ' A failed build mode also closes the form, after the user has already seen
                    ' the reason in a message.
                    ShowNext = False
                    XProcessCount = XProcessCount - 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        TS = Nothing
                        GC.Collect()
                    End If
                    Me.Close()
                    LogGSB()
                    Exit Sub
                End If
            Else
                ' A duplicate number leaves ShowNext False and the form open, so the user can type
                ' another number.
                ShowNext = False
            End If
            LogGSB()
            ' Reached after a success or a duplicate number; once the count falls to 0, WorkingBit
            ' is cleared and the busy object is released.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                TS = Nothing
                GC.Collect()
            End If
            ' The form closes here only after a successful create; in the duplicate case it stays
            ' open.
            If ShowNext = True Then
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills txtInvoiceNumber with a suggested number. With DEFAutoSeqIMP on, it uses the stored
    ''' maximum invoice number against DEFAutoNumberIMP; otherwise it builds a number from the
    ''' current time.
    ''' </summary>
    Private Sub btnAutoNumber_Click(sender As Object, e As EventArgs) Handles btnAutoNumber.Click
        Try
            If DEFAutoSeqIMP = True Then
                If BindingContext(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1, "tbl_IMPOUNDS").Count > 0 Then
                    If DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.tbl_IMPOUNDS(0).max_INVOICE_NUMBER > 0 Then
                        If IsNumeric(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS(0).max_INVOICE_NUMBER) Then
                            ' The larger of the configured start and the next number after the
                            ' stored maximum wins. With a maximum of 1500, a DEFAutoNumberIMP of
                            ' 1000 gives 1501, and 2000 gives 2000.
                            If DEFAutoNumberIMP > DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS(0).max_INVOICE_NUMBER Then
                                Me.txtInvoiceNumber.Text = DEFAutoNumberIMP
                            Else
                                Me.txtInvoiceNumber.Text = DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS(0).max_INVOICE_NUMBER + 1
                            End If
                        Else
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (1 - IsNumeric)", MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                            SplashPause = False
                            ProcessingPause = False
                        End If
                    Else
                        ' With no stored maximum above zero, the configured start number is used,
                        ' provided it is not negative.
                        If DEFAutoNumberIMP >= 0 Then
                            Me.txtInvoiceNumber.Text = DEFAutoNumberIMP.ToString
                        Else
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (2 - EmptyDS)", MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                            SplashPause = False
                            ProcessingPause = False
                        End If
                    End If
                Else
                    ' When the maximum-number table has no rows at all, the same fallback to
                    ' DEFAutoNumberIMP applies.
                    If DEFAutoNumberIMP >= 0 Then
                        Me.txtInvoiceNumber.Text = DEFAutoNumberIMP.ToString
                    Else
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("Unable Create an Auto-Number based on your current default settings. (3 - NoCount)", MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                        SplashPause = False
                        ProcessingPause = False
                    End If
                End If
            Else
                ' The number is built as yyMMddHHmmss, twelve digits with two each for year,
                ' month, day, 24-hour hour, minute and second, so two clicks within the same
                ' second produce the same number.
                Dim TimeAsDecimal As StringBuilder = New StringBuilder
                Dim NowDateTime As DateTime = Now
                ' Inserting at position 0 of the empty builder puts the year first, the same as an
                ' append would; the remaining parts are appended in order.
                TimeAsDecimal.Insert(0, Format(NowDateTime, "yy"))
                TimeAsDecimal.Append(Format(NowDateTime, "MM"))
                TimeAsDecimal.Append(Format(NowDateTime, "dd"))
                TimeAsDecimal.Append(Format(NowDateTime, "HH"))
                TimeAsDecimal.Append(Format(NowDateTime, "mm"))
                TimeAsDecimal.Append(Format(NowDateTime, "ss"))
                Me.txtInvoiceNumber.Text = TimeAsDecimal.ToString
            End If
        Catch ex As Exception
            ' Any exception is logged and then shown to the user with its message and stack trace;
            ' txtInvoiceNumber keeps whatever it held before the click.
            AppendSB(Me.Name.ToString & ": AutoNumber")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected, unable to create an auto-number: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
End Class
