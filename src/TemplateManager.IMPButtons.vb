' Handles the impound-template buttons on this form and provides helpers that copy a transport
' template into the working transport tables. Adding and editing a template follow one path. A
' working impound invoice is placed in the impound tables and shown modally in IMPInformation.
' Afterwards the invoice is found again by INVOICE_NUMBER equal to the template name, deleted with
' its charges, and the template list is reloaded with FillIMPTemplates. Long steps are bracketed
' by the shared nesting counter XProcessCount and WorkingBit, so only the outermost step starts a
' ClassXProcessing and only the last one to finish releases it.
Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first transport template row whose TEMPLATE_NAME matches into a new row of
    ''' DS_tbl_TRANSPORTS1 and returns True only when that row was added. TRNSQLCriteria is passed
    ''' between EXTRA_MILES_RATE and PICKUP_ADDRESS in place of a template field. The row is only
    ''' added to the dataset and nothing here saves it. Both a missing template and an exception
    ''' give False after a message box.
    ''' </summary>
    Private Function ApplyTRNTemplate(ByVal MyTemplateName As String) As Boolean
        Dim MyResults As Boolean = False
        Dim ReadX As Integer = 0
        Dim ReadCount As Integer = 0

        ' Single quotes in the name are doubled so the name stays inside the SQL string literal;
        ' for example Bob's Tow becomes Bob''s Tow. This load runs before the Try, so an exception
        ' from it is not caught here and reaches the caller.
        Load_tbl_TEMPLATE_TRANSPORTS(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
        ' TRNSQLCriteria is read once here and used for the new row, so it must already hold the
        ' wanted value when this function is called.
        Dim MyCriteria As String = TRNSQLCriteria

        Try

            ' The BindingContext count is the number of matching template rows; when more than one
            ' matches, only row 0 is copied.
            If Me.BindingContext(Me.DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").Count > 0 Then

                'Call the transfer mechanism
                With DS_tbl_TEMPLATE_TRANSPORTS1

                    ' The arguments are positional and must follow the parameter order of
                    ' Addtbl_TRANSPORTSRow; the last two are the current time as a general-format
                    ' date string and False.
                    DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(.tbl_TEMPLATE_TRANSPORTS(0).BASE_RATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).BILLING_NAME,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).CALL_NUMBER,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).COLLECTIONS,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).COMMENTS,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).COMMISSION,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).COMPANY_NAME,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).CONTACT_NAME,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).CONTACT_PHONE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_ADDRESS,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_CITY,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_DISTANCE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_LOCATION,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_RATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_STATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_ZIP,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).EMPLOYEE_CODE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).EXTRA_MILES,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).EXTRA_MILES_RATE,
                                                                           MyCriteria,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_ADDRESS,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_CITY,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_DISTANCE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_LOCATION,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_RATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_STATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_ZIP,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PO_NUMBER,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).TAX_RATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).TOTAL_DISTANCE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).TOW_END,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).TOW_START,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).TRUCK_NUMBER,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_BODY,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_COLOR,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_DRIVER_NUMBER,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_DRIVER_STATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_STATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_TYPE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_LICENSE_YEAR,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_MAKE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_MODEL,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_VIN,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).VEHICLE_YEAR,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).OWNER_NAME,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).OWNER_ADDRESS,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).OWNER_CITY,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).OWNER_STATE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).OWNER_ZIP,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).OWNER_PHONE,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).CALL_TIME,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_TIME_ACTUAL,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).DROP_TIME_ESTIMATED,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_ACTUAL,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_ESTIMATED,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).PICKUP_TIME_REQUESTED,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).ODOMETER_END,
                                                                           .tbl_TEMPLATE_TRANSPORTS(0).ODOMETER_START,
                                                                           FormatDateTime(Now, vbGeneralDate),
                                                                           False)

                    MyResults = True
                End With


            Else
                'The source data was not found, invoice was NOT created.
                MyResults = False
                ' ProcessingPause is raised only while the modal message box is open and is
                ' lowered as soon as it closes.
                ProcessingPause = True
                MsgBox("The source data was not found, invoice was NOT created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
                ProcessingPause = False
            End If

        Catch ex As Exception
            ' The form and method name, the exception message and the stack trace are collected
            ' with AppendSB, and LogGSB is called once after all three.
            AppendSB(Me.Name.ToString & ": ApplyTRNTemplate")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Every exception ends here with False and a message; nothing is rethrown to the
            ' caller.
            MyResults = False
            ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the invoice was not created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
            ProcessingPause = False
        End Try

        Return MyResults
    End Function

    ''' <summary>
    ''' Copies every charge row of the named transport template into DS_tbl_CHARGES_TRANSPORT1, each
    ''' with TRNSQLCriteria as its last field, and returns True once all are added. Like
    ''' ApplyTRNTemplate, it only fills the dataset and leaves saving to the caller. For example, a
    ''' template with three charges adds three rows that share one criteria value, and a template
    ''' with none adds nothing and still returns True.
    ''' </summary>
    Private Function ApplyTRNCharges(ByVal MyTemplateName As String) As Boolean
        Dim MyResults As Boolean = False
        Dim ReadX As Integer = 0
        Dim ReadCount As Integer = 0
        ' Read once, so every copied charge receives the same criteria value.
        Dim MyCriteria As String = TRNSQLCriteria
        Try


            ' Here the load is inside the Try, so a load failure is reported as a charge failure
            ' and returns False.
            Load_tbl_TEMPLATE_CHARGES_TRANSPORT(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
            ' The count is taken once before the loop; the loop adds rows to a different table, so
            ' this count stays correct.
            ReadCount = Me.BindingContext(Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, "tbl_TEMPLATE_CHARGES_TRANSPORT").Count

            'Transfer all of them into the charges_transport table

            With DS_tbl_TEMPLATE_CHARGES_TRANSPORT1

                ' ReadX runs from 0 to ReadCount - 1; when ReadCount is 0 the body never runs.
                Do Until ReadX >= ReadCount

                    DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Addtbl_CHARGES_TRANSPORTRow(.tbl_TEMPLATE_CHARGES_TRANSPORT(ReadX).CHARGE_BASE_RATE,
                                                                                                .tbl_TEMPLATE_CHARGES_TRANSPORT(ReadX).CHARGE_CODE,
                                                                                                .tbl_TEMPLATE_CHARGES_TRANSPORT(ReadX).CHARGE_COMMISSION,
                                                                                                .tbl_TEMPLATE_CHARGES_TRANSPORT(ReadX).CHARGE_DESCRIPTION,
                                                                                                .tbl_TEMPLATE_CHARGES_TRANSPORT(ReadX).CHARGE_QTY,
                                                                                                .tbl_TEMPLATE_CHARGES_TRANSPORT(ReadX).CHARGE_TAX_RATE,
                                                                                                MyCriteria)

                    ReadX = ReadX + 1
                Loop

                ' Set only after the loop ends. An exception partway through returns False, and
                ' the rows added before it stay in the dataset.
                MyResults = True

            End With
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": ApplyTRNCharges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            MyResults = False
            ' As in ApplyTRNTemplate, ProcessingPause covers only the time the message box is
            ' open.
            ProcessingPause = True
            MsgBox("Unable to apply charges from template.", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        End Try

        Return MyResults
    End Function

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates a new template. It asks for a name and refuses a name that is already used. It then
    ''' builds a working impound invoice with NewImpound and lets the user fill it in through the
    ''' IMPInformation dialog. Finally it deletes that working invoice and its charges and reloads
    ''' the template list. CreateTemplate and WizardButtons stay True for the whole handler,
    ''' including while the dialog is open.
    ''' </summary>
    Private Sub IMPbtnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IMPbtnAdd.Click
        CreateTemplate = True
        WizardButtons = True
        TemplateName = ""
        TemplateName = InputBox("Please enter a name for the new template:", "New Template From Invoice")
        ' InputBox returns an empty string both when nothing is typed and when Cancel is pressed,
        ' so both cases end here without creating anything.
        If TemplateName = "" Then
            MsgBox("No name was entered, template not created.", vbOKOnly, "Missing Template Name")
        Else

            ' XProcessCount counts nested busy sections. Only the outermost section, where the
            ' count becomes 1, sets the splash range to 1 of 100 and starts the ClassXProcessing.
            ' For example, a count of 0 becomes 1 and Start runs, while a count of 1 becomes 2 and
            ' Start is skipped.
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Dim InvoiceFlag As Boolean = False

            Try

                ' A name is free only when no template impound row carries it; any row found means
                ' the name is taken.
                Load_tbl_TEMPLATE_IMPOUNDS(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")
                If Me.BindingContext(Me.DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").Count > 0 Then
                    InvoiceFlag = False
                Else
                    InvoiceFlag = True
                End If

            Catch ex As Exception
                ' If the check throws, InvoiceFlag keeps its False default, so after this report
                ' the handler goes on to the duplicate-name branch.
                AppendSB(Me.Name.ToString & ": IMPbtnAdd (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' Closes the busy section. When the count reaches zero, WorkingBit is cleared, the
            ' ClassXProcessing reference is dropped and a collection is forced. A count below zero
            ' is clamped back to zero.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                System.GC.Collect()
            End If

            If InvoiceFlag = True Then

                ' IMPSQLCriteria is set to the template name and passed to NewImpound; the cleanup
                ' below looks the working invoice up by INVOICE_NUMBER equal to this same value.
                IMPSQLCriteria = TemplateName
                NewImpound(IMPSQLCriteria, InvoiceFlag)


                ' These shared values are set before IMPInformation is created, so they are
                ' already in place while the dialog loads.
                SubTPIndex = 0
                SubFormLoading = True
                NoEvents = True

                If InvoiceFlag Then
                    Dim MyForm As New IMPInformation
                    ' ShowDialog blocks until the user closes IMPInformation, so the cleanup below
                    ' starts only after editing ends; Dispose then releases the form.
                    MyForm.ShowDialog(Me)
                    MyForm.Dispose()
                Else
                    AppendSB(Me.Name.ToString & ": IMPbtnAdd (1.1)")
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("The template could not be created.", MsgBoxStyle.OkOnly, "Create Template Error")
                    SplashPause = False
                    ProcessingPause = False
                End If

                'Scrub the invoice data tables after edit.

                WorkingBit = True
                ' A second busy section wraps the cleanup, with its own ClassXProcessing instance
                ' assigned to the same variable.
                XProcessCount = XProcessCount + 1
                XProcessing = New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    XProcessing.Start()
                End If

                Dim MyCounter As Integer = 0

                Try

                    ' Removes the working invoice by marking row 0 of the matching impounds
                    ' deleted and saving. If no row matches, indexing row 0 throws, the catch
                    ' below reports it, and the charge cleanup is skipped.
                    Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).Delete()
                    Save_tbl_IMPOUNDS()

                    Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")

                    ' The count is taken before any delete. DataRow.Delete on a row loaded from
                    ' the database only marks it Deleted and keeps it in the table, so the index
                    ' walk reaches each row once. For example, with 3 charges, rows 0, 1 and 2 are
                    ' marked and then saved together.
                    Dim MyCount As Integer = Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
                    Do Until MyCounter >= MyCount
                        Me.DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyCounter).Delete()
                        MyCounter = MyCounter + 1
                    Loop

                    Save_tbl_CHARGES_IMPOUND()

                    ' The template list is reloaded only when every cleanup step has finished
                    ' without an exception.
                    FillIMPTemplates()

                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": IMPbtnAdd (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

                ' Closes the cleanup's busy section by the same counting rule as the first one.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    XProcessing = Nothing
                    System.GC.Collect()
                End If


            Else
                ' Reached when a template with this name exists, and also when the existence check
                ' itself threw.
                ProcessingPause = True
                MsgBox("A template with this name aleady exists.", vbOKOnly, "Duplicate Template Name")
                ProcessingPause = False
            End If

        End If
        ' Reset on every path through the handler, including an empty name.
        WizardButtons = False
        CreateTemplate = False
    End Sub

    ''' <summary>
    ''' Edits the selected template. It turns the template into a working impound invoice, shows it
    ''' in IMPInformation, and removes that invoice afterwards. EditTemplate is raised together with
    ''' CreateTemplate and WizardButtons for the whole handler. Exactly one selected template is
    ''' required; otherwise only a prompt is shown.
    ''' </summary>
    Private Sub IMPbtnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IMPbtnEdit.Click
        CreateTemplate = True
        EditTemplate = True
        WizardButtons = True
        If IMPlvwTemplateList.SelectedItems.Count = 1 Then

            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Dim InvoiceFlag As Boolean = False

            Try
                ' The list item's text is the template name, and IMPSQLCriteria takes the same
                ' value so the cleanup can find the working invoice by INVOICE_NUMBER.
                TemplateName = IMPlvwTemplateList.SelectedItems(0).Text.ToString
                IMPSQLCriteria = TemplateName
                ' Each table is saved right after it is filled: the impound row first, then its
                ' charges. These steps report their own errors and do not throw, so InvoiceFlag
                ' takes their results: the dialog opens only if all succeeded.
                InvoiceFlag = ApplyIMPTemplate(TemplateName)
                Save_tbl_IMPOUNDS()
                ' DBLockedFail is checked right after each save, so it reflects the save that just
                ' ran.
                InvoiceFlag = InvoiceFlag And Not DBLockedFail
                ' Visual Basic's And evaluates both sides, so ApplyIMPCharges runs and its rows
                ' are saved even when the impound step has already failed.
                InvoiceFlag = ApplyIMPCharges(TemplateName) And InvoiceFlag
                Save_tbl_CHARGES_IMPOUND()
                InvoiceFlag = InvoiceFlag And Not DBLockedFail
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": IMPbtnEdit (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                System.GC.Collect()
            End If

            ' The dialog opens only for a fully built working invoice. The cleanup after it runs
            ' either way and removes whatever part of the invoice was saved.
            If InvoiceFlag Then
                SubTPIndex = 0
                SubFormLoading = True
                NoEvents = True
                Dim MyForm As New IMPInformation
                MyForm.ShowDialog(Me)
                MyForm.Dispose()
            End If

            'Scrub the invoice data tables after edit.

            WorkingBit = True
            XProcessCount = XProcessCount + 1
            XProcessing = New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            Dim MyCounter As Integer = 0

            Try

                Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
                ' If no working impound row exists, for example because ApplyIMPTemplate returned
                ' False, indexing row 0 throws and the charge rows below are not cleared.
                DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).Delete()
                Save_tbl_IMPOUNDS()

                Load_tbl_CHARGES_IMPOUND(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")

                ' The count is fixed before deleting. Loaded rows are only marked Deleted, so the
                ' indexes stay valid for the whole loop.
                Dim MyCount As Integer = Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
                Do Until MyCounter >= MyCount
                    Me.DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(MyCounter).Delete()
                    MyCounter = MyCounter + 1
                Loop

                Save_tbl_CHARGES_IMPOUND()

                FillIMPTemplates()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": IMPbtnEdit (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                System.GC.Collect()
            End If


        Else
            'Please select a template to edit
            MsgBox("Please select a template to edit.", vbOKOnly, "Edit Template")
        End If
        ' Cleared on both branches, including when the selection count was wrong.
        WizardButtons = False
        EditTemplate = False
        CreateTemplate = False
    End Sub

    ''' <summary>
    ''' Deletes the selected template from both template tables, first its impound header rows and
    ''' then its charge rows, then reloads the list. Each table is saved separately. The header rows
    ''' are committed before the charges are loaded, so an exception in the second part leaves the
    ''' charges stored while the header is gone.
    ''' </summary>
    Private Sub IMPbtnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles IMPbtnDelete.Click
        If IMPlvwTemplateList.SelectedItems.Count > 0 Then
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcessing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessing.Start()
            End If

            TemplateName = ""
            ' SelectedItems(0) is the first selected item; any other selected templates are
            ' ignored.
            TemplateName = IMPlvwTemplateList.SelectedItems(0).Text.ToString
            Dim MyCounter As Integer = 0
            Dim MyCount As Integer
            Dim TemplateFlag As Boolean = False

            Try
            Load_tbl_TEMPLATE_IMPOUNDS(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")

            ' Every template impound row with this name is marked deleted, not only the first.
            ' When nothing matches, MyCount is 0 and the loop does nothing.
            MyCount = Me.BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").Count

            Do Until MyCounter >= MyCount
                DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(MyCounter).Delete()
                MyCounter = MyCounter + 1
            Loop

            Save_tbl_TEMPLATE_IMPOUNDS()


            ' The same counter walks the charge rows next, so it starts again at 0.
            MyCounter = 0

            Load_tbl_TEMPLATE_CHARGES_IMPOUND(" WHERE TEMPLATE_NAME = '" & Replace(TemplateName, "'", "''") & "'")

            MyCount = Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_IMPOUND1, "tbl_TEMPLATE_CHARGES_IMPOUND").Count

            ' As with the header rows, loaded charge rows are only marked Deleted, so the indexes
            ' do not shift during the walk.
            Do Until MyCounter >= MyCount
                DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(MyCounter).Delete()
                MyCounter = MyCounter + 1
            Loop

            Save_tbl_TEMPLATE_CHARGES_IMPOUND()

            ' The success message and the list reload come only after both saves have returned
            ' without an exception.
            ProcessingPause = True
            MsgBox("Template Successfully Deleted.", vbOKOnly, "Delete Template")
            ProcessingPause = False

            FillIMPTemplates()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": IMPbtnDelete (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' Closes the busy section by the same counting rule used in the other handlers.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessing = Nothing
                System.GC.Collect()
            End If

        Else
            'Please select a template to delete
            MsgBox("Please select a template to delete.", vbOKOnly, "No Template Selected")
        End If
    End Sub

End Class
