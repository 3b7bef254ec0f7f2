Partial Public Class DSPNewTransport1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form opens. It starts the progress thread if no other work is running and
    ''' points the connection at the configured database. It then applies the security settings to
    ''' btnAddNew and loads the dispatch row named by DSPSQLCriteria. From that row it keeps the
    ''' rates, and it closes the form at once if no dispatch row could be loaded.
    ''' </summary>
    Private Sub DSPNewTransport1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TowAdminGlobal.SubFormLoading = True
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts nested busy sections. Each section adds one on entry and takes one
        ' away on exit. Only the outermost section starts the ClassXProcessing thread, and only
        ' the last one to finish clears WorkingBit. For example, if another form already holds the
        ' count at 1, this makes it 2 and no second thread is started.
        TowAdminGlobal.XProcessCount += 1
        Dim xThread As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            ' Clamped to 1 so that a count that had drifted to zero or below before the increment
            ' starts cleanly from the first section.
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xThread.Start()
        End If

        ' Built from the shared settings, including gvUseArchive, so this form reads from
        ' whichever database the caller selected. btnAddNew rebuilds it later without the archive
        ' flag.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)
        '------------------------------------------------------------------
        'added code for security
        '------------------------------------------------------------------
        If TowAdminGlobal.Security_Activate = True Then
            ' These checks can only disable btnAddNew, never enable it. In advanced mode a level
            ' below 3 blocks adding. Otherwise Security_Transport_Add and Security_Dispatch_Edit
            ' must both be True for the button to stay enabled.
            If TowAdminGlobal.Security_Advanced = True Then
                If TowAdminGlobal.Security_Level < 3 Then
                    btnAddNew.Enabled = False
                End If
            Else
                If TowAdminGlobal.Security_Transport_Add = False Then
                    btnAddNew.Enabled = False
                End If
                If TowAdminGlobal.Security_Dispatch_Edit = False Then
                    btnAddNew.Enabled = False
                End If
            End If
        End If
        '------------------------------------------------------------------
        Load_tbl_TRANSPORTS_max()

        ' Each single quote is doubled so the call number stays inside the SQL string literal. For
        ' example, 12'A becomes '12''A'.
        Load_tbl_DISPATCH(" WHERE CALL_NUMBER = '" & Replace(TowAdminGlobal.DSPSQLCriteria, "'", "''") & "'")

        ' Shows which scheme btnAutoNumber will use, so the label and the button always agree on
        ' DEFAutoSeqTRN.
        If TowAdminGlobal.DEFAutoSeqTRN = True Then
            lblAutoType.Text = "Auto-Number Type: Sequential"
        Else
            lblAutoType.Text = "Auto-Number Type: Date/Time"
        End If
        ' Only the first dispatch row is read. These values are captured once at load, and
        ' NewTransport later uses them in place of the row's current rate fields. With no row they
        ' keep whatever they held before, and the form closes further down.
        If DS_tbl_DISPATCH1.tbl_DISPATCH.Count > 0 Then
            InitBaseRate = CDbl(DS_tbl_DISPATCH1.tbl_DISPATCH(0).BASE_RATE)
            InitMileageRate = CDbl(DS_tbl_DISPATCH1.tbl_DISPATCH(0).EXTRA_MILES_RATE)
            InitPickupRate = CDbl(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_RATE)
            InitDropRate = CDbl(DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_RATE)
        End If

        ' Pairs with the increment at the start of this method, so the busy count stays balanced
        ' whether or not this form started the thread.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xThread = Nothing
            GC.Collect()
        End If

        TowAdminGlobal.LogGSB()
        TowAdminGlobal.SubFormLoading = False

        ' An empty dispatch result is treated the same as a failed load, because NewTransport and
        ' btnAddNew both index row 0 and need that row to exist.
        If Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count <= 0 Then
            TowAdminGlobal.DBLockedFail = True
        End If
        ' DBLockedFail is shared across the load and save helpers. They set it when the user
        ' declines to keep waiting on a lock or when a non-lock error occurs. Clearing ShowNext
        ' tells the caller not to move on to the next form.
        If TowAdminGlobal.DBLockedFail = True Then
            TowAdminGlobal.ShowNext = False
            Me.Close()
            Exit Sub
        End If
        ' For one configured company and a short list of user aliases, the invoice number is
        ' forced to equal the call number. Typing and auto-numbering are then disabled so that
        ' link cannot be changed.
        If TowAdminCo.CompanyName1 = "EXAMPLE MUNICIPAL TOW SERVICE" Then
            Select Case TowAdminGlobal.Security_Alias
                Case "jdoe", "asmith"
                    txtInvoiceNumber.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER
                    txtInvoiceNumber.Enabled = False
                    btnAutoNumber.Enabled = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds a single transport row from the first dispatch row and saves it. The row takes the
    ''' rates captured at load and the given invoice number. It returns True only when the save
    ''' reports success.
    ''' </summary>
    Private Function NewTransport(parInvoiceNumber As String) As Boolean

        Dim CurrentDateTime As Date = CDate(FormatDateTime(#1/1/1901#, DateFormat.ShortDate))

        Try
            ' The three branches pass identical values except the last-but-one argument. MDE and
            ' SQL receive the current time formatted as a general date, while the Access branch
            ' receives Now.ToString. The six "." arguments fill fixed positions in the row in
            ' every branch.
            Select Case TowAdminGlobal.SQL_DatabaseType
                Case "MDE"
                    DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(InitBaseRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER, 0, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS, TowAdminGlobal.DEFCommissionON, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMPANY_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION, InitDropRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EXTRA_MILES, InitMileageRate, parInvoiceNumber, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION, InitPickupRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TAX_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TOTAL_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_BODY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_TYPE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_YEAR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR, ".", ".", ".", ".", ".", ".", DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_TIME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_REQUESTED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_END, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_START, FormatDateTime(Now, DateFormat.GeneralDate), False)
                Case "SQL"
                    DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(InitBaseRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER, 0, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS, TowAdminGlobal.DEFCommissionON, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMPANY_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION, InitDropRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EXTRA_MILES, InitMileageRate, parInvoiceNumber, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION, InitPickupRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TAX_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TOTAL_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_BODY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_TYPE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_YEAR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR, ".", ".", ".", ".", ".", ".", DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_TIME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_REQUESTED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_END, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_START, FormatDateTime(Now, DateFormat.GeneralDate), False)
                Case Else ' Access
                    DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(InitBaseRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER, 0, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS, TowAdminGlobal.DEFCommissionON, DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMPANY_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION, InitDropRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).EXTRA_MILES, InitMileageRate, parInvoiceNumber, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION, InitPickupRate, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TAX_RATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TOTAL_DISTANCE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).TRUCK_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_BODY, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_DRIVER_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_STATE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_TYPE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_YEAR, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN, DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR, ".", ".", ".", ".", ".", ".", DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_TIME, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_REQUESTED, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_END, DS_tbl_DISPATCH1.tbl_DISPATCH(0).ODOMETER_START, Now.ToString, False)
            End Select

            ' The save result is kept in the shared DBLockedProceed flag, which alone decides this
            ' function's return value below.
            TowAdminGlobal.DBLockedProceed = Save_tbl_TRANSPORTS()

        Catch ex As Exception
            ' Any failure while building or saving the row forces the shared flag to False, so the
            ' function returns False to btnAddNew.
            TowAdminGlobal.DBLockedProceed = False
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": NewTransport")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' Returns the shared flag rather than a local variable, so it reflects the save's outcome
        ' or the failure set in the Catch.
        If TowAdminGlobal.DBLockedProceed = True Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' In sequential mode, the proposed number is one past the highest existing invoice unless
    ''' DEFAutoNumberTRN is larger. For example, a maximum of 1200 with a default of 1000 gives
    ''' 1201, and with a default of 1500 it gives 1500. In date/time mode, it builds a number from
    ''' the current time instead.
    ''' </summary>
    Private Sub btnAutoNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoNumber.Click
        Try
            If TowAdminGlobal.DEFAutoSeqTRN Then
                ' If there is no maximum row, or the maximum is 0, the configured default is used
                ' directly, provided it is not negative. Each dead end shows its own numbered
                ' message so the cause can be told apart.
                If Me.BindingContext(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1, "tbl_TRANSPORTS").Count > 0 Then
                    If DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.tbl_TRANSPORTS(0).max_INVOICE_NUMBER > 0 Then
                        ' The maximum must be numeric before the comparison and the +1 below,
                        ' since both treat it as a number.
                        If IsNumeric(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER) Then
                            If TowAdminGlobal.DEFAutoNumberTRN > DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER Then
                                txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberTRN
                            Else
                                ' The number is converted implicitly to text for the box. The
                                ' duplicate check in btnAddNew still runs before any row is
                                ' created.
                                txtInvoiceNumber.Text = DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER + 1
                            End If
                        Else
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (1 - IsNumeric)", MsgBoxStyle.OkOnly, Text.ToString & " Create Auto-Number")
                            TowAdminGlobal.SplashPause = False
                            TowAdminGlobal.ProcessingPause = False
                        End If
                    Else
                        If TowAdminGlobal.DEFAutoNumberTRN >= 0 Then
                            txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberTRN.ToString
                        Else
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (2 - EmptyDS)", MsgBoxStyle.OkOnly, Text.ToString & " Create Auto-Number")
                            TowAdminGlobal.SplashPause = False
                            TowAdminGlobal.ProcessingPause = False
                        End If
                    End If
                Else
                    If TowAdminGlobal.DEFAutoNumberTRN >= 0 Then
                        txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberTRN.ToString
                    Else
                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("Unable Create an Auto-Number based on your current default settings. (3 - NoCount)", MsgBoxStyle.OkOnly, Text.ToString & " Create Auto-Number")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False
                    End If
                End If
            Else
                ' The result is 12 digits, two each for year, month, day, hour, minute and second.
                ' The hour is 24-hour, so morning and afternoon times never clash. Two presses
                ' within the same second give the same number, which btnAddNew then rejects as a
                ' duplicate.
                Dim DesignatedDateTime As New System.Text.StringBuilder
                Dim TempDateTime As DateTime
                TempDateTime = Now
                DesignatedDateTime.Insert(0, Format$(TempDateTime, "yy"))
                DesignatedDateTime.Append(Format$(TempDateTime, "MM"))
                DesignatedDateTime.Append(Format$(TempDateTime, "dd"))
                DesignatedDateTime.Append(Format$(TempDateTime, "HH"))
                DesignatedDateTime.Append(Format$(TempDateTime, "mm"))
                DesignatedDateTime.Append(Format$(TempDateTime, "ss"))
                txtInvoiceNumber.Text = DesignatedDateTime.ToString
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": AutoNumber")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected, unable to create an auto-number: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Create Auto-Number")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Drops any pending edit on the invoice binding and clears ShowNext so the caller does not
    ''' continue, then closes the form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.BindingContext(DS_TRN_Invoice1, "tbl_TRANSPORTS").CancelCurrentEdit()

        TowAdminGlobal.ShowNext = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks that the typed invoice number is not already used in the main database, and then in
    ''' the archive where one exists. It creates the transport row, writes the invoice number back
    ''' onto the dispatch row and saves it, then closes the form whatever the outcome.
    ''' </summary>
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        ' Apostrophes are removed and the text is trimmed before use. That is why the number can
        ' be placed directly inside the quoted WHERE clauses below.
        Dim parInvoiceNumber As String = TowAdminGlobal.RemoveApostrophe(txtInvoiceNumber.Text.Trim)
        Dim NewRecordOK As Boolean

        If parInvoiceNumber = "" Then
            MsgBox("Please enter the Invoice number you want to add", MsgBoxStyle.OkOnly, "Missing Invoice Number")
        Else

            TowAdminGlobal.AppendSB("Click Add New Invoice from Dispatch: " & parInvoiceNumber)

            ' Uses the same nested busy-count scheme as the load handler, with the matching
            ' decrement after the work is done.
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount += 1
            Dim xThread As New ClassXProcessing(10)
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                xThread.Start()
            End If

            NewRecordOK = False
            ' Load_tbl_TRANSPORTS returns a row count, and any match blocks creation. The second
            ' argument is True only in the archive lookup below, which is guarded by an archive
            ' being available.
            If Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & parInvoiceNumber & "'", False) > 0 Then
                NewRecordOK = False
                TowAdminGlobal.ProcessingPause = True
                MsgBox("Invoice # " & parInvoiceNumber.ToString & " already exists", MsgBoxStyle.OkOnly, "Create New Invoice")
                TowAdminGlobal.ProcessingPause = False
            Else
                ' The archive is searched only on SQL Server, or when the archive file exists in
                ' DBLocation. With neither, a number missing from the main database is accepted.
                If TowAdminGlobal.SQL_DatabaseType = "SQL" Or System.IO.File.Exists(TowAdminGlobal.DBLocation & "\TowAdmin_Archive.mde") Then
                    If Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & parInvoiceNumber & "'", True) > 0 Then
                        NewRecordOK = False
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("Invoice # " & parInvoiceNumber.ToString & " already exists in the Archive Database", MsgBoxStyle.OkOnly, "Create New Invoice")
                        TowAdminGlobal.ProcessingPause = False
                    Else
                        NewRecordOK = True
                    End If
                Else
                    NewRecordOK = True
                End If
            End If

            ' Rebuilt with the archive flag False, so the new transport row is written to the main
            ' database whatever connection the lookups used.
            OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, False)
            If NewRecordOK = True Then
                ' ShowNext carries the outcome to the caller. It is True only when the number is
                ' free and NewTransport saved the row.
                TowAdminGlobal.ShowNext = NewTransport(parInvoiceNumber)
            Else
                TowAdminGlobal.ShowNext = False
            End If

            TowAdminGlobal.XProcessCount -= 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                xThread = Nothing
                GC.Collect()
            End If
            ' On success, the invoice number is kept in TRNSQLCriteria and copied onto the first
            ' dispatch row. Save_tbl_DISPATCH then stores that link between the dispatch and the
            ' new invoice.
            If TowAdminGlobal.ShowNext = False Then
                MsgBox("A new invoice could not be created, please try again.", MsgBoxStyle.OkOnly, "Create New Invoice")
            Else
                TowAdminGlobal.TRNSQLCriteria = parInvoiceNumber

                DS_tbl_DISPATCH1.tbl_DISPATCH(0).INVOICE_NUMBER = TowAdminGlobal.TRNSQLCriteria
                Save_tbl_DISPATCH()

            End If
            TowAdminGlobal.LogGSB()
            ' The form closes after both success and failure, and on failure the user has already
            ' been told to try again.
            Me.Close()

        End If
    End Sub

End Class
