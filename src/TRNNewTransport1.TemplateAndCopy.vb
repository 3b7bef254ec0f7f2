' Builds a new transport invoice in the form's in-memory datasets, either from a named template or
' by copying an existing invoice. ApplyTemplate and CopyInvoice each load their source table
' filtered by a quote-escaped key and check that the form's binding sees at least one row. Each
' then adds one tbl_TRANSPORTS row to DS_tbl_TRANSPORTS1 from the first source row. ApplyCharges
' adds one row to DS_tbl_CHARGES_TRANSPORT1 for each template charge. All three take the new
' invoice number from txtInvoiceNumber.Text, so that box must hold the new number before any of
' them runs, and the charge rows match the transport row only if the box is unchanged between
' calls. Each returns True only on success; on failure it shows a message box with
' TowAdminGlobal.ProcessingPause raised around it, logs through TowAdminGlobal when the failure
' was an exception, and returns False.
Partial Public Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True after adding one transport row built from the first template row whose
    ''' TEMPLATE_NAME matches. Returns False if no such row is visible, or if reading the template
    ''' or adding the row throws. The new row takes its invoice number from txtInvoiceNumber and a
    ''' creation timestamp from the clock. Every other value comes from the template, except the tow
    ''' start and end times when QuickCreate is off.
    ''' </summary>
    Private Function ApplyTemplate(ByVal MyTemplateName As String) As Boolean
        ' Starting from failure means every path that does not reach the success assignment below
        ' reports False.
        ApplyTemplate = False
        Dim i As Integer = 0
        Dim icount As Integer = 0
        ' Single quotes in the name are doubled so they stay inside the SQL string literal; for
        ' example, a name Dealer's Lot gives WHERE TEMPLATE_NAME = 'Dealer''s Lot'. This call runs
        ' before the Try, so an exception from the load is not caught or logged here and passes to
        ' the caller.
        Load_tbl_TEMPLATE_TRANSPORTS(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
        ' The number is read once, before the branch, so both Add calls below write the same
        ' invoice number; txtInvoiceNumber must already hold the new number when this method is
        ' called.
        Dim MyNewNumber As String = txtInvoiceNumber.Text
        Try
            ' Rows are counted through the form's binding manager for the template table rather
            ' than on the table itself. When several templates share the name, only row 0 of the
            ' table is copied and the rest are ignored.
            If Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").Count > 0 Then
                ' The two branches differ only in the TOW_END and TOW_START arguments: QuickCreate
                ' copies them from the template, and otherwise both get a fixed date.
                If TowAdminGlobal.QuickCreate Then
                    ' Arguments are positional and must stay in the parameter order of
                    ' Addtbl_TRANSPORTSRow. The same order is repeated in the other branch and in
                    ' CopyInvoice, so a column change means editing all three calls. Every
                    ' argument is evaluated before the call, so if reading any template value
                    ' throws, no row is added and control goes to the Catch. The second-to-last
                    ' argument is the current date and time, formatted as a string with
                    ' DateFormat.GeneralDate.
                    DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).BASE_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).BILLING_NAME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CALL_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COLLECTIONS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COMMENTS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COMMISSION,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COMPANY_NAME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CONTACT_NAME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CONTACT_PHONE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_ADDRESS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_CITY,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_DISTANCE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_LOCATION,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_ZIP,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).EMPLOYEE_CODE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).EXTRA_MILES,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).EXTRA_MILES_RATE,
                                            MyNewNumber,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_ADDRESS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_CITY,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_DISTANCE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_LOCATION,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_ZIP,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PO_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TAX_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TOTAL_DISTANCE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TOW_END,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TOW_START,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TRUCK_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_BODY,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_COLOR,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_DRIVER_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_DRIVER_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_TYPE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_YEAR,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_MAKE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_MODEL,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_VIN,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_YEAR,
                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_NAME,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_ADDRESS,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_CITY,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_STATE,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_ZIP,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_PHONE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CALL_TIME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_TIME_ACTUAL,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_TIME_ESTIMATED,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_ACTUAL,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_ESTIMATED,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_REQUESTED,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).ODOMETER_END,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).ODOMETER_START,
                                            FormatDateTime(Now(), DateFormat.GeneralDate),
                                            False)

                Else
                    ' This is the same call as the QuickCreate branch, except that TOW_END and
                    ' TOW_START both receive the literal #1/1/1901# instead of the template's tow
                    ' times. A VB date literal is read as month/day/year, so this is January 1,
                    ' 1901.
                    DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).BASE_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).BILLING_NAME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CALL_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COLLECTIONS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COMMENTS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COMMISSION,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).COMPANY_NAME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CONTACT_NAME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CONTACT_PHONE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_ADDRESS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_CITY,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_DISTANCE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_LOCATION,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_ZIP,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).EMPLOYEE_CODE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).EXTRA_MILES,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).EXTRA_MILES_RATE,
                                            MyNewNumber,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_ADDRESS,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_CITY,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_DISTANCE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_LOCATION,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_ZIP,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PO_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TAX_RATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TOTAL_DISTANCE,
                                            #1/1/1901#,
                                            #1/1/1901#,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).TRUCK_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_BODY,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_COLOR,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_DRIVER_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_DRIVER_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_STATE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_TYPE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_YEAR,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_MAKE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_MODEL,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_VIN,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_YEAR,
                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_NAME,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_ADDRESS,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_CITY,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_STATE,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_ZIP,
                                  DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).OWNER_PHONE,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).CALL_TIME,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_TIME_ACTUAL,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).DROP_TIME_ESTIMATED,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_ACTUAL,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_ESTIMATED,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_REQUESTED,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).ODOMETER_END,
                                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).ODOMETER_START,
                                            FormatDateTime(Now(), DateFormat.GeneralDate),
                                            False)
                End If
                ' Success means only that the row now sits in the in-memory DS_tbl_TRANSPORTS1
                ' table; nothing in this method writes it to the database.
                ApplyTemplate = True
            Else
                'report the template data was not loaded / found.
                ApplyTemplate = False
                ' ProcessingPause is raised only while the modal message box is open and is
                ' lowered as soon as the user dismisses it.
                TowAdminGlobal.ProcessingPause = True
                ' The not-found case is not written to the log; only this message tells the user
                ' that no row was added.
                MsgBox("The source data was not found, invoice was NOT created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
                TowAdminGlobal.ProcessingPause = False
            End If

        Catch ex As Exception
            ' Three lines are appended to TowAdminGlobal's buffer: the form and method name, the
            ' exception message and the stack trace. LogGSB is called only after all three are in.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ApplyTemplate")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ApplyTemplate = False
            TowAdminGlobal.ProcessingPause = True
            ' This text differs from the not-found message above, which lets the user tell the two
            ' failures apart; the exception details appear only in the log.
            MsgBox("Unable to transfer data from the template, the invoice was not created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Function

    ''' <summary>
    ''' Adds one charge row to DS_tbl_CHARGES_TRANSPORT1 for each charge row of the named template,
    ''' each tagged with the invoice number in txtInvoiceNumber, and returns True once the loop
    ''' ends. A template with no charges never enters the loop and still returns True.
    ''' </summary>
    Private Function ApplyCharges(ByVal MyTemplateName As String) As Boolean
        ApplyCharges = False
        Dim i As Integer = 0
        Dim icount As Integer = 0

        Try
            ' Unlike in ApplyTemplate, the load sits inside the Try, so a failure while loading is
            ' logged and reported here. The name is quote-escaped the same way before it goes into
            ' the WHERE clause.
            Load_tbl_TEMPLATE_CHARGES_TRANSPORT(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
            ' The count comes from the binding manager, while the loop reads rows by index from
            ' the table itself, so the loop relies on the two having the same rows in the same
            ' order.
            icount = Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, "tbl_TEMPLATE_CHARGES_TRANSPORT").Count
            ' Walks indexes 0 through icount - 1; for a template with three charges, icount is 3
            ' and rows 0, 1 and 2 are copied in table order.
            While i < icount
                ' Arguments follow the parameter order of Addtbl_CHARGES_TRANSPORTRow. All values
                ' come from the template charge except the invoice number, which is read from the
                ' textbox on every pass.
                DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Addtbl_CHARGES_TRANSPORTRow(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).CHARGE_BASE_RATE,
                                        DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).CHARGE_CODE,
                                        DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).CHARGE_COMMISSION,
                                        DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).CHARGE_DESCRIPTION,
                                        DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).CHARGE_QTY,
                                        DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).CHARGE_TAX_RATE,
                                        Me.txtInvoiceNumber.Text)
                ' The counter must advance on every pass; without it the loop would add row 0
                ' again and again without end.
                i += 1
            End While
            ' Reached only after every template charge row has been added without an exception.
            ApplyCharges = True
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ApplyCharges")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' If a row fails part way through, the charge rows added on earlier passes stay in
            ' DS_tbl_CHARGES_TRANSPORT1 even though False is returned; nothing here removes them.
            ApplyCharges = False
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to apply charges from template.", MsgBoxStyle.OkOnly, "Create New Invoice")
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Function

    ''' <summary>
    ''' Adds one transport row to DS_tbl_TRANSPORTS1, copied field by field from the existing
    ''' invoice MyInvoiceNumber. Only the invoice number, taken from txtInvoiceNumber, and the
    ''' timestamp, taken from the clock, are replaced. Unlike the template path, the tow start and
    ''' end times are always copied, and no charge rows are copied.
    ''' </summary>
    Private Function CopyInvoice(ByVal MyInvoiceNumber As String) As Boolean
        CopyInvoice = False
        Dim i As Integer = 0
        Dim icount As Integer = 0

        ' The invoice number is quote-escaped as in the template loads. The source row is then
        ' read from DS_tbl_TRANSPORTS2, not from DS_tbl_TRANSPORTS1 where the new row goes. The
        ' load sits before the Try, so its exceptions reach the caller without being logged.
        Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'", False)
        Try
            ' Only row 0 is copied when several rows share the invoice number; an empty result
            ' goes to the not-found branch below.
            If Me.BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count > 0 Then

                ' Uses the same positional order as the Add calls in ApplyTemplate. If reading any
                ' source column throws, no row is added and the Catch reports the failure.
                DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).BASE_RATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).BILLING_NAME,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).CALL_NUMBER,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).COLLECTIONS,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).COMMENTS,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).COMMISSION,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).COMPANY_NAME,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).CONTACT_NAME,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).CONTACT_PHONE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_ADDRESS,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_CITY,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_DISTANCE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_LOCATION,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_RATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_STATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_ZIP,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).EMPLOYEE_CODE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).EXTRA_MILES,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).EXTRA_MILES_RATE,
                                        Me.txtInvoiceNumber.Text,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_ADDRESS,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_CITY,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_DISTANCE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_LOCATION,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_RATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_STATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_ZIP,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PO_NUMBER,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).TAX_RATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).TOTAL_DISTANCE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).TOW_END,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).TOW_START,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).TRUCK_NUMBER,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_BODY,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_COLOR,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_DRIVER_NUMBER,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_DRIVER_STATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_LICENSE_STATE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_LICENSE_TYPE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_LICENSE_YEAR,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_MAKE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_MODEL,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_VIN,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).VEHICLE_YEAR,
                       DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).OWNER_NAME,
                             DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).OWNER_ADDRESS,
                             DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).OWNER_CITY,
                             DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).OWNER_STATE,
                             DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).OWNER_ZIP,
                             DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).OWNER_PHONE,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).CALL_TIME,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_TIME_ACTUAL,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).DROP_TIME_ESTIMATED,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_TIME_ACTUAL,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_TIME_ESTIMATED,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).PICKUP_TIME_REQUESTED,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).ODOMETER_END,
                                        DS_tbl_TRANSPORTS2.tbl_TRANSPORTS(0).ODOMETER_START,
                                        FormatDateTime(Now(), DateFormat.GeneralDate),
                                        False)
                ' As with ApplyTemplate, the copy exists only in memory at this point.
                CopyInvoice = True
            Else
                'report the source data was not loaded / found.
                CopyInvoice = False
                ' ProcessingPause brackets the modal box here the same way it does in the other
                ' two methods.
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The source data was not found, invoice was NOT created.", MsgBoxStyle.OkOnly, "Invoice Not Created")
                TowAdminGlobal.ProcessingPause = False
            End If

        Catch ex As Exception
            ' This label identifies the method in the log. The message shown to the user below is
            ' the same text that ApplyTemplate shows when its copy throws.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": CopyInvoce")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            CopyInvoice = False
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the invoice was not created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Function

End Class
