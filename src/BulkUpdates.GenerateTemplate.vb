' Turns one existing job record into a reusable named template. For the record kind in
' TemplateType, it reads the source header by number (and, for impounds and transports, its charge
' lines) along with any template already stored under TemplateName. It then copies the header
' fields and each charge line into the template tables, writing TemplateName into each copied row.
' An existing template with that name is replaced only when EditTemplate is set or the user
' agrees, and its rows are marked deleted before the copy. The Proceed flag carries the outcome
' through the load, duplicate check, copy and save steps: a failed load, copy or save, a declined
' replacement or a missing source row clears it, later steps are skipped, and a closing dialog
' reports the result.
Imports System.Data.OleDb
Imports System.IO.IsolatedStorage
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports Telerik.WinControls.UI

Partial Public Class BulkUpdates
    Inherits Form

#Region "Source Methods"

    ''' <summary>
    ''' The same four phases (load, duplicate check, copy, save) are written out once per kind: IMP,
    ''' TRN and DSP. TemplateName, TemplateType and EditTemplate come from the form, not from
    ''' parameters. A TemplateType other than these three matches no Case, so the method does
    ''' nothing and shows no dialog. MyInvoiceNumber is matched against INVOICE_NUMBER for IMP and
    ''' TRN, but against CALL_NUMBER for DSP.
    ''' </summary>
    Private Sub GenerateTemplate(MyInvoiceNumber As String)

        ' Loop index shared by the delete loop and the copy loop. It is reset to 0 before each
        ' phase because the delete loop leaves it at the old charge count.
        Dim MyRowReferenceOne As Integer = 0
        ' Loop bound, taken from a binding count before each loop starts, so rows marked deleted
        ' inside the loop do not change it.
        Dim MyRowReferenceTwo As Integer = 0
        ' Set only when a duplicate template is found and the replacement is accepted. It selects
        ' the split save path that clears the old header before inserting the new one.
        Dim OverWrite As Boolean = False
        ' Starts True and is only ever cleared, never set back. Each later phase checks it first,
        ' and the closing dialog reports from it.
        Dim Proceed As Boolean = True

        Select Case TemplateType
            ' Impound templates carry a header row plus charge lines, both keyed by TEMPLATE_NAME.
            Case "IMP"

                Try

                    ' Load source data, based on the selected invoice number.
                    AppendSB("Loading Source Information...")
                    ' Single quotes are doubled before being placed in the literal: an invoice
                    ' number O'Brien-12 becomes WHERE INVOICE_NUMBER = 'O''Brien-12'. These loads
                    ' fill the datasets whose binding counts are read below.
                    Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")
                    Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")

                    ' Load template data, based on the the template name.
                    AppendSB("Loading Template Information...")
                    ' The template is looked up by the same name the copy writes, so any header
                    ' row found here means a template with that name already exists.
                    Load_tbl_TEMPLATE_IMPOUNDS(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")
                    Load_tbl_TEMPLATE_CHARGES_IMPOUND(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")

                Catch ex As Exception

                    ' Clearing Proceed skips the duplicate check and the copy. The user therefore
                    ' sees this error dialog and then the closing "Template was NOT created!"
                    ' dialog.
                    Proceed = False

                    ' The number in parentheses (1 to 6) tells which of the six Try blocks in this
                    ' method raised the logged exception.
                    AppendSB(Me.Name.ToString & ": GenerateTemplate (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ' ProcessingPause is held True for as long as a dialog is open. Error dialogs
                    ' also hold SplashPause, and both are lowered again in reverse order.
                    ProcessingPause = True
                    SplashPause = True
                    ' The style sum 0 + 0 + 0 is the OK-only, first-button-default,
                    ' application-modal dialog. The message includes the stack trace as well as
                    ' the exception text.
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0 + 0 + 0, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False

                End Try

                ' Reset so the delete loop below starts at the first template charge line.
                MyRowReferenceOne = 0
                MyRowReferenceTwo = 0

                If Proceed Then

                    ' Check for Duplicate Template
                    AppendSB("Checking for Duplicates...")
                    ' Counts the rows bound to the template header table. Since that table was
                    ' filled by the TEMPLATE_NAME filter, any count above zero is a name clash.
                    If Me.BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").Count > 0 Then

                        AppendSB("Duplicate Found!")
                        ProcessingPause = True
                        ' When editing a template, the stored copy is replaced without asking. A
                        ' new template only replaces one after the user answers Yes.
                        If EditTemplate Then
                            OverWrite = True
                        Else
                            ' Answering No leaves the template tables untouched and ends at the
                            ' "NOT created" dialog.
                            If MsgBox("A template with this name already exists, do you want to replace it?", MsgBoxStyle.YesNo, "Template Already Exists") = MsgBoxResult.Yes Then
                                OverWrite = True
                            Else
                                OverWrite = False
                            End If
                        End If

                        ' The old template is marked deleted here and saved only together with the
                        ' copy below. If the copy step fails or finds no source row, the old
                        ' template is kept under this name.
                        If OverWrite Then
                            ' Delete on a loaded row only marks it. The row stays at index 0 of
                            ' Rows until a save accepts the change, and the save step relies on
                            ' this when it reads the new header at index 1.
                            DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).Delete()
                            ' With three stored charge lines, the bound is 3 and indices 0, 1 and
                            ' 2 are marked. Marked rows stay in Rows, so the indices keep pointing
                            ' at the same lines while the loop runs.
                            MyRowReferenceTwo = Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_IMPOUND1, "tbl_TEMPLATE_CHARGES_IMPOUND").Count
                            While MyRowReferenceOne < MyRowReferenceTwo
                                DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(MyRowReferenceOne).Delete()
                                MyRowReferenceOne = MyRowReferenceOne + 1
                            End While
                        Else
                            ' Declining stops here, before any template row has been touched.
                            Proceed = False
                        End If

                        ' Lowered on both the replace and the decline branch.
                        ProcessingPause = False

                    End If

                End If

                ' Reset so the charge copy starts at the first source charge line.
                MyRowReferenceOne = 0
                MyRowReferenceTwo = 0

                ' Reached only after a clean load and, if a duplicate existed, an accepted
                ' replacement.
                If Proceed Then

                    AppendSB("Transferring Data from Source to Template...")
                    Try
                        ' Transfer the data from the Source dataset to the Template dataset
                        If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
                            ' Arguments follow the column order of the generated add method.
                            ' TemplateName fills the slot between TAX_RATE and TRUCK_NUMBER, so
                            ' the new header is keyed by the template name. Every other value
                            ' comes from source row 0 alone: if more than one source row matched,
                            ' the rest are ignored.
                            DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS.Addtbl_TEMPLATE_IMPOUNDSRow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).ABANDONED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_DAILY_RATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_HOURLY_RATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENT_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DRIVER_LICENSE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_NAME_CITY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_NAME_PHONE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_NAME_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_NAME_STREET, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_NAME_ZIP, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUTHORIZED_AGENT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AVR_RETURNED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).BILLING_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CERTIFIED_MAIL, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMENTS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMISSION, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMPANY_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COURT_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_DISTANCE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_RATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).EMPLOYEE_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).HOLD_TIME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_CITY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ST_ADD, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ZIP, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INCIDENT_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INFRACTION_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).JUNK, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_ADDRESS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_CITY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_PHONE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).LO_ZIP, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).NO_STORAGE_LIMIT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).OFFICER_BADGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).OFFICER_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PAYMENT_DEPOSIT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_DISTANCE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_RATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PO_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_AVR, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_NOCAS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_NOI, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRIVATE_TOW, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_ALIAS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DRIVER_LICENSE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_NAME_CITY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_NAME_PHONE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_NAME_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_NAME_STREET, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_NAME_ZIP, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_INVENTORY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RFI, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_ADDRESS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_CITY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_PHONE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RO_ZIP, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_ADDRESS, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_CITY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_NAME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_PHONE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SO_ZIP, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).STORAGE_LOT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).TAX_RATE, TemplateName, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).TRUCK_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_BODY, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_COLOR, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_DRIVER_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_DRIVER_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_TYPE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_YEAR, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MAKE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MODEL, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_YEAR, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).CALL_TIME, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_TIME_ACTUAL, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_TIME_ESTIMATED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_TIME_ACTUAL, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_TIME_ESTIMATED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_TIME_REQUESTED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).ODOMETER_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).ODOMETER_START)
                        Else
                            ' With no source header, the charge copy and both saves are skipped.
                            ' Any deletions marked above for a replaced template stay unsaved.
                            Proceed = False
                            ProcessingPause = True
                            ' This notice is followed by the closing "NOT created" dialog, so the
                            ' user sees two messages.
                            MsgBox("The source data was not found, template was NOT created.", 0 + 0 + 0, "Template Not Created")
                            ProcessingPause = False
                        End If

                        If Proceed Then
                            ' With zero source charge lines the loop never runs, and the template
                            ' is saved with a header and no charges.
                            MyRowReferenceTwo = Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
                            While MyRowReferenceOne < MyRowReferenceTwo
                                ' Transfer the data from the Source dataset to the Template dataset
                                DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND.Addtbl_TEMPLATE_CHARGES_IMPOUNDRow(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyRowReferenceOne).CHARGE_BASE_RATE, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyRowReferenceOne).CHARGE_CODE, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyRowReferenceOne).CHARGE_COMMISSION, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyRowReferenceOne).CHARGE_DESCRIPTION, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyRowReferenceOne).CHARGE_QTY, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyRowReferenceOne).CHARGE_TAX_RATE, TemplateName)
                                ' Each source charge line yields one template line: its six charge
                                ' values plus TemplateName, in source order.
                                MyRowReferenceOne = MyRowReferenceOne + 1
                            End While
                        End If

                        ' The header is saved before the charge lines, together with any pending
                        ' deletions of a replaced template, and only when a source row was copied.
                        ' Both saves share the surrounding Try, so an exception in either one
                        ' reports the template as not created.
                        If Proceed Then
                            ' Only a replaced template takes this path. A brand-new template needs
                            ' just the single header save below.
                            If OverWrite Then
                                ' The old header's deletion is saved alone first: a deleted and an
                                ' added row with the same TEMPLATE_NAME cannot be merged back in one save.
                                Dim MyNewHeader As Object() = DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(1).ItemArray
                                ' This row was added in this session, so Delete removes it from
                                ' the table outright instead of marking it. That leaves the old
                                ' header's deletion as the only pending header change. Its values
                                ' were first kept in MyNewHeader.
                                DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(1).Delete()
                                ' Writes out the removal of the old header row.
                                Save_tbl_TEMPLATE_IMPOUNDS()
                                ' Puts the copied values back as a fresh added row, which the next
                                ' header save inserts.
                                DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS.Rows.Add(MyNewHeader)
                            End If
                            ' On a new template this is the only header save. On a replacement it
                            ' inserts the re-added header.
                            Save_tbl_TEMPLATE_IMPOUNDS()
                            ' Runs after the header save. It writes out both the deletions of the
                            ' old charge lines and the inserts of the copied ones.
                            Save_tbl_TEMPLATE_CHARGES_IMPOUND()
                        End If

                    Catch ex As Exception

                        ' Any exception from copying or saving ends here and turns the closing
                        ' dialog into "NOT created".
                        Proceed = False

                        AppendSB(Me.Name.ToString & ": GenerateTemplate (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0 + 0 + 0, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False

                    End Try

                End If

                ' Exactly one closing dialog is shown per IMP call, whichever earlier step stopped
                ' the run.
                ProcessingPause = True
                If Proceed Then
                    MsgBox("Template was successfully created!", 0 + 0 + 0, "Create Template")
                Else
                    MsgBox("Template was NOT created!", 0 + 0 + 0, "Create Template")
                End If
                ProcessingPause = False

            ' Transport templates follow the impound steps exactly, with transport header and
            ' charge tables. Only the column lists differ.
            Case "TRN"

                Try

                    ' Load source data, based on the selected invoice number.
                    AppendSB("Loading Source Information...")
                    ' Same quote doubling as the impound load. Source rows are again matched by
                    ' INVOICE_NUMBER.
                    Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")
                    Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")

                    ' Load template data, based on the the template name.
                    AppendSB("Loading Template Information...")
                    ' Any header row found under this name counts as a duplicate in the check
                    ' below.
                    Load_tbl_TEMPLATE_TRANSPORTS(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")
                    Load_tbl_TEMPLATE_CHARGES_TRANSPORT(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")

                Catch ex As Exception

                    ' Skips the duplicate check and the copy, so the closing "NOT created" dialog
                    ' follows this error dialog.
                    Proceed = False

                    AppendSB(Me.Name.ToString & ": GenerateTemplate (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0 + 0 + 0, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False

                End Try

                MyRowReferenceOne = 0
                MyRowReferenceTwo = 0

                If Proceed Then

                    ' Check for Duplicate Template
                    AppendSB("Checking for Duplicates...")
                    ' A transport header stored under TemplateName makes this a replacement.
                    If Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").Count > 0 Then

                        AppendSB("Duplicate Found!")
                        ProcessingPause = True
                        ' Editing replaces without a prompt. Otherwise the Yes/No answer decides.
                        If EditTemplate Then
                            OverWrite = True
                        Else
                            If MsgBox("A template with this name already exists, do you want to replace it?", MsgBoxStyle.YesNo, "Template Already Exists") = MsgBoxResult.Yes Then
                                OverWrite = True
                            Else
                                OverWrite = False
                            End If
                        End If

                        ' The old template is marked deleted here and saved only together with the
                        ' copy below. If the copy step fails or finds no source row, the old
                        ' template is kept under this name.
                        If OverWrite Then
                            ' Marks the old transport header deleted, keeping it at index 0 for
                            ' the split save below.
                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(0).Delete()
                            ' The bound is taken before marking, and each stored transport charge
                            ' line is marked deleted by index.
                            MyRowReferenceTwo = Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, "tbl_TEMPLATE_CHARGES_TRANSPORT").Count
                            While MyRowReferenceOne < MyRowReferenceTwo
                                DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(MyRowReferenceOne).Delete()
                                MyRowReferenceOne = MyRowReferenceOne + 1
                            End While
                        Else
                            ' Nothing has been changed when the user declines.
                            Proceed = False
                        End If

                        ProcessingPause = False

                    End If

                End If

                ' Reset so the transport charge copy starts at index 0.
                MyRowReferenceOne = 0
                MyRowReferenceTwo = 0

                If Proceed Then

                    AppendSB("Transferring Data from Source to Template...")
                    Try
                        ' Transfer the data from the Source dataset to the Template dataset
                        If Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count > 0 Then
                            ' TemplateName fills the slot between TAX_RATE and TOTAL_DISTANCE. All
                            ' other values come from the first matched transport row only.
                            DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS.Addtbl_TEMPLATE_TRANSPORTSRow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BASE_RATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BILLING_NAME, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COLLECTIONS, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMMENTS, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMMISSION, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMPANY_NAME, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_NAME, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_PHONE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ADDRESS, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_CITY, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_DISTANCE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_LOCATION, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_RATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_STATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ZIP, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EMPLOYEE_CODE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EXTRA_MILES, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EXTRA_MILES_RATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ADDRESS, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_CITY, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_DISTANCE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_LOCATION, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_RATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_STATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ZIP, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PO_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TAX_RATE, TemplateName, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOTAL_DISTANCE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_END, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TRUCK_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_BODY, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_COLOR, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_DRIVER_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_DRIVER_STATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_LICENSE_STATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_LICENSE_TYPE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_LICENSE_YEAR, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_MAKE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_MODEL, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_VIN, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_YEAR, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_NAME, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_ADDRESS, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_CITY, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_STATE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_ZIP, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).OWNER_PHONE, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_TIME, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_TIME_ACTUAL, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_TIME_ESTIMATED, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_TIME_ACTUAL, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_TIME_ESTIMATED, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_TIME_REQUESTED, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).ODOMETER_END, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).ODOMETER_START)
                        Else
                            ' No matching transport: the charge copy and saves are skipped, so any
                            ' marked deletions are not written out.
                            Proceed = False
                            ProcessingPause = True
                            MsgBox("The source data was not found, template was NOT created.", 0 + 0 + 0, "Template Not Created")
                            ProcessingPause = False
                        End If

                        If Proceed Then
                            ' Zero source charge lines leaves a header-only transport template.
                            MyRowReferenceTwo = Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
                            While MyRowReferenceOne < MyRowReferenceTwo
                                ' Transfer the data from the Source dataset to the Template dataset
                                DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT.Addtbl_TEMPLATE_CHARGES_TRANSPORTRow(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(MyRowReferenceOne).CHARGE_BASE_RATE, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(MyRowReferenceOne).CHARGE_CODE, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(MyRowReferenceOne).CHARGE_COMMISSION, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(MyRowReferenceOne).CHARGE_DESCRIPTION, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(MyRowReferenceOne).CHARGE_QTY, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(MyRowReferenceOne).CHARGE_TAX_RATE, TemplateName)
                                ' Each source line gives one template line carrying TemplateName.
                                MyRowReferenceOne = MyRowReferenceOne + 1
                            End While
                        End If

                        ' The header is saved before the charge lines, together with any pending
                        ' deletions of a replaced template, and only when a source row was copied.
                        ' Both saves share the surrounding Try, so an exception in either one
                        ' reports the template as not created.
                        If Proceed Then
                            ' As with impounds, the deleted old header sits at index 0, so the
                            ' freshly copied header is at index 1.
                            If OverWrite Then
                                ' The old header's deletion is saved alone first: a deleted and an
                                ' added row with the same TEMPLATE_NAME cannot be merged back in one save.
                                Dim MyNewHeader As Object() = DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(1).ItemArray
                                ' Removes the added row outright, so this save carries only the
                                ' old header's deletion.
                                DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(1).Delete()
                                Save_tbl_TEMPLATE_TRANSPORTS()
                                ' The saved values come back as a new row, inserted by the save
                                ' that follows.
                                DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS.Rows.Add(MyNewHeader)
                            End If
                            Save_tbl_TEMPLATE_TRANSPORTS()
                            ' Charge deletions and inserts are written after the header.
                            Save_tbl_TEMPLATE_CHARGES_TRANSPORT()
                        End If

                    Catch ex As Exception

                        ' A copy or save exception clears Proceed, so the closing dialog reports
                        ' failure.
                        Proceed = False

                        AppendSB(Me.Name.ToString & ": GenerateTemplate (4)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0 + 0 + 0, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False

                    End Try

                End If

                ' One closing dialog per TRN call, reporting Proceed.
                ProcessingPause = True
                If Proceed Then
                    MsgBox("Template was successfully created!", 0 + 0 + 0, "Create Template")
                Else
                    MsgBox("Template was NOT created!", 0 + 0 + 0, "Create Template")
                End If
                ProcessingPause = False

            ' Dispatch templates have a header row only, with no charge lines. The source row is
            ' found by call number rather than invoice number.
            Case "DSP"

                Try

                    ' Load source data, based on the selected invoice number.
                    AppendSB("Loading Source Information...")
                    ' The value passed in as MyInvoiceNumber is compared with CALL_NUMBER here,
                    ' with single quotes doubled.
                    Load_tbl_DISPATCH(" WHERE CALL_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")

                    ' Load template data, based on the the template name.
                    AppendSB("Loading Template Information...")
                    ' Any row found under TemplateName is treated as an existing template.
                    Load_tbl_TEMPLATE_DISPATCH(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")

                Catch ex As Exception

                    ' Skips the duplicate check and the copy. The closing dialog then reports
                    ' failure.
                    Proceed = False

                    AppendSB(Me.Name.ToString & ": GenerateTemplate (5)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0 + 0 + 0, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False

                End Try

                MyRowReferenceOne = 0
                MyRowReferenceTwo = 0

                If Proceed Then

                    ' Check for Duplicate Template
                    AppendSB("Checking for Duplicates...")
                    ' A dispatch header under this name means the template already exists.
                    If Me.BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").Count > 0 Then

                        AppendSB("Duplicate Found!")
                        ProcessingPause = True
                        ' EditTemplate replaces without a prompt. Otherwise the user's Yes/No
                        ' answer decides.
                        If EditTemplate Then
                            OverWrite = True
                        Else
                            If MsgBox("A template with this name already exists, do you want to replace it?", MsgBoxStyle.YesNo, "Template Already Exists") = MsgBoxResult.Yes Then
                                OverWrite = True
                            Else
                                OverWrite = False
                            End If
                        End If

                        ' The old template is marked deleted here and saved only together with the
                        ' copy below. If the copy step fails or finds no source row, the old
                        ' template is kept under this name.
                        If OverWrite Then
                            ' Only the header is marked. It stays at index 0 until the save
                            ' accepts the deletion.
                            DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).Delete()
                        Else
                            ' Declining leaves the stored template as it was.
                            Proceed = False
                        End If

                        ProcessingPause = False

                    End If

                End If

                ' These counters are not used by the dispatch copy, which has no line loop.
                MyRowReferenceOne = 0
                MyRowReferenceTwo = 0

                If Proceed Then

                    AppendSB("Transferring Data from Source to Template...")
                    Try
                        ' Transfer the data from the Source dataset to the Template dataset
                        If Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count > 0 Then
                            ' TemplateName fills the slot between TAX_RATE and TOTAL_DISTANCE. The
                            ' source's own INVOICE_NUMBER, status, completion and queue-order
                            ' values are copied into the template unchanged from row 0.
                            DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH.Addtbl_TEMPLATE_DISPATCHRow(DS_tbl_DISPATCH1.tbl_DISPATCH(0).BASE_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_TIME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMPANY_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CURRENT_STATUS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ESTIMATED_TRANSIT_TIME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EXTRA_MILES, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EXTRA_MILES_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).INVOICE_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_REQUESTED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).QUEUE_ORDER_CURRENT, DS_tbl_DISPATCH1.tbl_DISPATCH(0).QUEUE_ORDER_NEW, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TAX_RATE, TemplateName, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TOTAL_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_BODY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_TYPE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_YEAR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ACCT_REFERENCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DEPT_RECORD, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PD_CODE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).REASON_CODE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ZONE_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_END, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_START)
                        Else
                            ' No dispatch row matched the call number, so the save is skipped and
                            ' a marked deletion stays unsaved.
                            Proceed = False
                            ProcessingPause = True
                            MsgBox("The source data was not found, template was NOT created.", 0 + 0 + 0, "Template Not Created")
                            ProcessingPause = False
                        End If

                        ' Saved together with any pending deletion of a replaced template, and
                        ' only when a source row was copied.
                        If Proceed Then
                            ' On a replacement, the new header is at index 1 behind the deleted
                            ' old one.
                            If OverWrite Then
                                ' The old header's deletion is saved alone first: a deleted and an
                                ' added row with the same TEMPLATE_NAME cannot be merged back in one save.
                                Dim MyNewHeader As Object() = DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(1).ItemArray
                                ' Removing the added row leaves only the old header's deletion
                                ' pending for the save that follows.
                                DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(1).Delete()
                                Save_tbl_TEMPLATE_DISPATCH()
                                ' The kept values are re-added as a new row. The final save
                                ' inserts it.
                                DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH.Rows.Add(MyNewHeader)
                            End If
                            ' For a new template this single save inserts the copied header. No
                            ' charge save follows for dispatch.
                            Save_tbl_TEMPLATE_DISPATCH()
                        End If

                    Catch ex As Exception

                        ' Any copy or save exception clears Proceed, so the closing dialog reports
                        ' failure.
                        Proceed = False

                        AppendSB(Me.Name.ToString & ": GenerateTemplate (6)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, 0 + 0 + 0, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False

                    End Try

                End If

                ' One closing dialog per DSP call, chosen by Proceed.
                ProcessingPause = True
                If Proceed Then
                    MsgBox("Template was successfully created!", 0 + 0 + 0, "Create Template")
                Else
                    MsgBox("Template was NOT created!", 0 + 0 + 0, "Create Template")
                End If
                ProcessingPause = False

        End Select

    End Sub

#End Region

End Class
