' Creates a new dispatch call record from one of three sources and writes it to tbl_DISPATCH under
' a call number that the user types or the form generates. The three sources are a blank row of
' placeholder values, a named row of tbl_TEMPLATE_DISPATCH, and a copy of an existing call. On
' Load, the form reads the highest numeric call number and the row count, fills the template list
' and applies permission rules. When the bypass default is on, Load also builds and saves a blank
' call with no user input and closes. Every read and write runs the same retry loop over lock
' flags shared on TowAdminGlobal, and success is reported back through TowAdminGlobal.ShowNext and
' DSPSQLCriteria.
Public Partial Class DSPNewDispatch1

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run first, because Load uses the designer-created adapters,
    ''' datasets and OleDbConnection1.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' The order of steps matters. The connection string is set before any load.
    ''' Load_tbl_DISPATCH_max runs before the Auto-Number Type label is chosen, because that load
    ''' can switch DEFAutoSeqDSP off. The permission checks only ever disable Add, so no later check
    ''' can undo an earlier block.
    ''' </summary>
    Private Sub DSPNewDispatch1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' While SubFormLoading is True, the CheckedChanged handlers return at once. Events raised
        ' by designer defaults and data loading therefore do not change QuickCreate or the enabled
        ' state of the inputs. Load clears the flag again at its end.
        TowAdminGlobal.SubFormLoading = True
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts nested busy operations, and the paired decrement near the end of
        ' Load returns it. NewPayment, called below in bypass mode, raises it to 2. Because of
        ' that, NewPayment neither resets the progress values nor starts a second
        ' ClassXProcessing.
        TowAdminGlobal.XProcessCount += 1
        Dim myXProcessing As New ClassXProcessing(10)
        ' A result of 1 or less after the increment means this is the outermost operation. The
        ' count is forced to 1, even if it had drifted negative, so the matching decrement lands
        ' exactly on 0 and clears WorkingBit. Splash progress restarts at 1 of 100.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            myXProcessing.Start()
        End If

        ' myProceed gates the bypass save. It is turned off when the loads left DBLockedFail set,
        ' or when no call number can be produced.
        Dim myProceed As Boolean = True

        ' All adapters on this form share OleDbConnection1, so its connection string is built from
        ' the global database type, server, computer and archive settings before the first query
        ' runs.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)

        ' Fills the MAX and COUNT datasets used for sequential numbering. When DEFAutoSeqDSP is
        ' off it only clears them. The empty MAX dataset is what later sends the bypass path to
        ' the timestamp branch.
        Call Load_tbl_DISPATCH_max()
        ' An empty WHERE clause loads every template, ordered by name, for the template list.
        Call Load_tbl_TEMPLATE_DISPATCH("")
        ' Starts with no template selected, so the user has to pick one before Use Template can
        ' pass the empty-name check in btnAddNew.
        cboTemplates.SelectedIndex = -1

        ' This is read after Load_tbl_DISPATCH_max on purpose. That routine sets DEFAutoSeqDSP to
        ' False when CALL_NUMBER values cannot be cast to numbers, so the label shows the mode
        ' that will actually be used.
        If TowAdminGlobal.DEFAutoSeqDSP Then
            lblAutoType.Text = "Auto-Number Type: Sequential"
        Else
            lblAutoType.Text = "Auto-Number Type: Date/Time"
        End If


        ' Once NotExpired is False, only Add is disabled. Cancel and the number and source
        ' controls stay usable.
        If Not TowAdminGlobal.NotExpired Then btnAddNew.Enabled = False

        ' With security active, advanced mode requires a security level of at least 3, so levels 1
        ' and 2 lose the Add button. Basic mode instead relies on the single Dispatch_Add
        ' permission. Neither branch re-enables the button, so a block from the expiry check
        ' stands.
        If TowAdminGlobal.Security_Activate Then
            If TowAdminGlobal.Security_Advanced Then
                If TowAdminGlobal.Security_Level < 3 Then
                    btnAddNew.Enabled = False
                End If
            Else
                If Not TowAdminGlobal.Security_Dispatch_Add Then btnAddNew.Enabled = False
            End If
        End If

        ' DBLockedFail is left set by whichever load ran last, either because the user declined to
        ' keep waiting or because a non-lock error occurred. Close does not end this method, so
        ' the code below still runs. Clearing myProceed is what stops the bypass branch from
        ' saving a row on top of a failed load.
        If TowAdminGlobal.DBLockedFail Then
            myProceed = False
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ShowNext = False
            Me.Close()
        End If

        ' Bypass mode creates and saves a blank call without showing the form to the user. The
        ' number follows the same sequential rule as btnAutoNumber, but a timestamp or a log entry
        ' replaces the message boxes. The mode is read only through the datasets: when sequential
        ' numbering is off the MAX dataset is empty, so the timestamp branch runs.
        If TowAdminGlobal.DEFByPassDSP Then
            Try
                Dim mySB1 As New System.Text.StringBuilder
                Dim currentTime As System.DateTime = Now

                ' This is the row count of the MAX dataset. The aggregate query returns one row
                ' whenever it ran, and the dataset has zero rows when the query was skipped or
                ' failed.
                If BindingContext(DS_tbl_DISPATCH_max_CALL_NUMBER1, "tbl_DISPATCH").Count > 0 Then
                    ' DS_tbl_DISPATCH_max_CALL_NUMBER2 holds the COUNT of call numbers in the same
                    ' typed column name. It is tested before MAX is read, because MAX over a table
                    ' with no rows is NULL. A count of 0 therefore routes to the configured
                    ' default instead of touching the MAX value.
                    If DS_tbl_DISPATCH_max_CALL_NUMBER2.tbl_DISPATCH(0).max_CALL_NUMBER > 0 Then
                        If IsNumeric(DS_tbl_DISPATCH_max_CALL_NUMBER1.tbl_DISPATCH(0).max_CALL_NUMBER) Then
                            ' Takes the larger of the configured starting number and one past the
                            ' highest existing number. For example, with a highest number of 1500,
                            ' a default of 1000 gives 1501 and a default of 2000 gives 2000. An
                            ' equal default of 1500 is not greater, so it gives 1501.
                            If TowAdminGlobal.DEFAutoNumberDSP > DS_tbl_DISPATCH_max_CALL_NUMBER1.tbl_DISPATCH(0).max_CALL_NUMBER Then
                                txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberDSP.ToString
                            Else
                                txtInvoiceNumber.Text = (DS_tbl_DISPATCH_max_CALL_NUMBER1.tbl_DISPATCH(0).max_CALL_NUMBER + 1).ToString
                            End If
                        Else
                            ' Builds a yyMMddHHmmss timestamp of twelve digits, and Insert at
                            ' position 0 on the empty builder acts like Append. Passing the text
                            ' through CDbl turns it into a number, so leading zeros are dropped: a
                            ' two-digit year below 10 yields eleven digits. The Double is then
                            ' converted back to text when it is assigned.
                            mySB1.Insert(0, Format(currentTime, "yy"))
                            mySB1.Append(Format(currentTime, "MM"))
                            mySB1.Append(Format(currentTime, "dd"))
                            mySB1.Append(Format(currentTime, "HH"))
                            mySB1.Append(Format(currentTime, "mm"))
                            mySB1.Append(Format(currentTime, "ss"))
                            txtInvoiceNumber.Text = CDbl(mySB1.ToString)
                        End If
                    Else
                        ' When the table holds no call numbers, the configured default becomes the
                        ' first number if it is zero or more. A negative default ends the
                        ' auto-create with myProceed False, ShowNext False and a log entry, and no
                        ' row is added.
                        If TowAdminGlobal.DEFAutoNumberDSP >= 0 Then
                            txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberDSP.ToString
                        Else
                            myProceed = False
                            TowAdminGlobal.ShowNext = False
                            TowAdminGlobal.AppendSB("Auto-Create Failed")
                        End If
                    End If
                Else
                    ' Same timestamp construction as above, used when the MAX query did not run,
                    ' including whenever sequential numbering is off.
                    mySB1.Insert(0, Format(currentTime, "yy"))
                    mySB1.Append(Format(currentTime, "MM"))
                    mySB1.Append(Format(currentTime, "dd"))
                    mySB1.Append(Format(currentTime, "HH"))
                    mySB1.Append(Format(currentTime, "mm"))
                    mySB1.Append(Format(currentTime, "ss"))
                    txtInvoiceNumber.Text = CDbl(mySB1.ToString)
                End If

                ' Uses the same sequence as the blank path of btnAddNew. NewPayment adds the
                ' placeholder row, Save_tbl_DISPATCH writes it, and DBLockedProceed reports
                ' whether the write went through. QuickCreate is always False for a call created
                ' this way.
                If myProceed Then
                    TowAdminGlobal.QuickCreate = False
                    Call NewPayment()
                    Call Save_tbl_DISPATCH()
                    If TowAdminGlobal.DBLockedProceed Then
                        ' DSPSQLCriteria receives the new call number and ShowNext becomes True.
                        ' These two globals are what the rest of the program sees of a successful
                        ' create.
                        TowAdminGlobal.DSPSQLCriteria = txtInvoiceNumber.Text
                        TowAdminGlobal.ShowNext = True
                    Else
                        TowAdminGlobal.AppendSB("Save Dataset Failed")
                        TowAdminGlobal.ShowNext = False
                    End If
                End If
            Catch ex As Exception
                ' Any exception during auto-create is logged with its message and stack, then
                ' shown in a box. ProcessingPause and SplashPause are raised while the modal box
                ' is open and lowered once it is dismissed.
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "AutoCreate")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()

                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected, unable to auto-create a call: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Auto-Create Dispatch Call")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        End If

        ' Releases the count taken at the top of Load. When it reaches zero or below, the counter
        ' is clamped to 0, WorkingBit is cleared and a collection is forced.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            myXProcessing = Nothing
            GC.Collect()
        End If

        TowAdminGlobal.LogGSB()
        TowAdminGlobal.SubFormLoading = False

        ' In bypass mode the form closes whether or not the save worked, and ShowNext carries the
        ' result.
        If TowAdminGlobal.DEFByPassDSP Then
            Me.Close()
        Else
            ' For one specific company name, only two security aliases keep the call number box
            ' editable. Both of their Case branches are empty, so nothing is done for them. Every
            ' other alias gets the box disabled and must rely on the Auto Number button.
            If TowAdminCo.CompanyName1 = "EXAMPLE MUNICIPAL FLEET" Then
                Select Case TowAdminGlobal.Security_Alias
                    Case "jdoe"
                    Case "rroe"
                        'do not run 
                    Case Else
                        txtInvoiceNumber.Enabled = False
                End Select
            End If

            TowAdminGlobal.SubFormLoading = False

        End If


    End Sub

    ''' <summary>
    ''' Adds one placeholder dispatch row to DS_tbl_DISPATCH1 under the number in txtInvoiceNumber,
    ''' without saving, so a Save_tbl_DISPATCH call must follow. Text fields get ".", numbers get 0,
    ''' and the complete flag gets False. The status, employee code and truck number are
    ''' "UNASSIGNED", the invoice number is "NONE", and the company is CompanyName1. Actual and
    ''' estimated times get 1/1/1901, while the call time and the requested pickup time get the
    ''' current time.
    ''' </summary>
    Private Sub NewPayment()

        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        ' When called from Load the counter is already 1, so this raises it to 2 and the progress
        ' display is not restarted.
        Dim myXProcessing As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            myXProcessing.Start()
        End If

        Dim currentInvoiceNumber As String = txtInvoiceNumber.Text
        ' FormatDateTime returns text that is converted straight back to a DateTime. For the
        ' current time this drops fractions of a second. 1/1/1901 is the value every unset actual
        ' or estimated time receives here and in ApplyTemplate.
        Dim defaultDate As System.DateTime = FormatDateTime("1/1/1901", DateFormat.GeneralDate)
        Dim currentTime As System.DateTime = FormatDateTime(Now, DateFormat.GeneralDate)

        Try

            ' The arguments are positional and follow the column order of tbl_DISPATCH.
            ' ApplyTemplate and CopyInvoice use the same order with named source fields, so adding
            ' or moving a column means changing all three calls together. The second-to-last date
            ' is the current time converted to UTC.
            DS_tbl_DISPATCH1.tbl_DISPATCH.Addtbl_DISPATCHRow(0, _
                                                                        ".", _
                                                                        currentInvoiceNumber, _
                                                                        currentTime, _
                                                                        ".", _
                                                                        TowAdminCo.CompanyName1, _
                                                                        ".", _
                                                                        ".", _
                                                                        "UNASSIGNED", _
                                                                        False, _
                                                                        ".", _
                                                                        ".", _
                                                                        0, _
                                                                        ".", _
                                                                        0, _
                                                                        ".", _
                                                                        defaultDate, _
                                                                        defaultDate, _
                                                                        ".", _
                                                                        "UNASSIGNED", _
                                                                        0, _
                                                                        0, _
                                                                        0, _
                                                                        "NONE", _
                                                                        ".", _
                                                                        ".", _
                                                                        0, _
                                                                        ".", _
                                                                        0, _
                                                                        ".", _
                                                                        defaultDate, _
                                                                        defaultDate, _
                                                                        currentTime, _
                                                                        ".", _
                                                                        ".", _
                                                                        0, _
                                                                        0, _
                                                                        0, _
                                                                        0, _
                                                                        "UNASSIGNED", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        ".", _
                                                                        0, _
                                                                        0, _
                                                                        CDate(FormatDateTime(Now, DateFormat.GeneralDate)).ToUniversalTime(), _
                                                                        0, _
                                                                        0)

        Catch ex As Exception
            ' A failed add is logged and shown here, but NewPayment returns nothing. Its callers
            ' continue to Save_tbl_DISPATCH either way.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "NewPayment")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' Releases this method's share of XProcessCount. The counter only reaches zero, and only
        ' clears WorkingBit, when NewPayment was not nested inside Load.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            myXProcessing = Nothing
            GC.Collect()
        End If

        ' NewPayment touches no database itself, so DBLockedFail here is whatever the last load or
        ' save left. A set flag closes the form with ShowNext False.
        If TowAdminGlobal.DBLockedFail Then
            TowAdminGlobal.ShowNext = False
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Re-queries tbl_TEMPLATE_DISPATCH for the named template, replacing the full list Load
    ''' fetched, then copies the first matching row into a new dispatch row. It returns True only
    ''' when the row was added. A missing template or any exception shows its own message and
    ''' returns False, and btnAddNew then adds a second message naming the template.
    ''' </summary>
    Private Function ApplyTemplate(ByVal MyTemplateName As String) As Boolean

        Dim defaultDate As System.DateTime
        defaultDate = FormatDateTime("1/1/1901", DateFormat.GeneralDate)

        Dim currentDate As System.DateTime
        currentDate = FormatDateTime(Now, DateFormat.GeneralDate)

        Dim myPassFail As Boolean

        myPassFail = False

        Dim mytempOrderCurrent As Integer, mytempOrderNew As Integer

        mytempOrderCurrent = 0
        mytempOrderNew = 0

        ' Single quotes in the name are doubled before it goes into the SQL literal. For example,
        ' Shop's Tow becomes WHERE TEMPLATE_NAME = 'Shop''s Tow'. The leading space matters
        ' because Load_tbl_TEMPLATE_DISPATCH appends the clause directly after the table name.
        Load_tbl_TEMPLATE_DISPATCH(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")

        ' The call number is read from the box at this point, so it must be final before Add is
        ' pressed.
        Dim currentInvoiceNumber As String = txtInvoiceNumber.Text

        Try
            ' A count of zero means no template has exactly this name. When several rows share the
            ' name, only the first returned is used.
            If BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").Count > 0 Then

                ' The template supplies every field except four. The call number comes from the
                ' form, and the call time and requested pickup time are the current date and time.
                ' The actual and estimated pickup and drop times are 1/1/1901. The template's own
                ' INVOICE_NUMBER is copied unchanged.
                DS_tbl_DISPATCH1.tbl_DISPATCH.Addtbl_DISPATCHRow(DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).BASE_RATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).BILLING_NAME, _
                                                                        currentInvoiceNumber, _
                                                                        currentDate, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).COMMENTS, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).COMPANY_NAME, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).CONTACT_NAME, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).CONTACT_PHONE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).CURRENT_STATUS, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DISPATCH_COMPLETE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_ADDRESS, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_CITY, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_DISTANCE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_LOCATION, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_RATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_STATE, _
                                                                        defaultDate, _
                                                                        defaultDate, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DROP_ZIP, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).EMPLOYEE_CODE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).ESTIMATED_TRANSIT_TIME, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).EXTRA_MILES, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).EXTRA_MILES_RATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).INVOICE_NUMBER, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_ADDRESS, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_CITY, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_DISTANCE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_LOCATION, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_RATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_STATE, _
                                                                        defaultDate, _
                                                                        defaultDate, _
                                                                        currentDate, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PICKUP_ZIP, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PO_NUMBER, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).QUEUE_ORDER_CURRENT, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).QUEUE_ORDER_NEW, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).TAX_RATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).TOTAL_DISTANCE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).TRUCK_NUMBER, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_BODY, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_COLOR, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_DRIVER_NUMBER, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_DRIVER_STATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_LICENSE_NUMBER, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_LICENSE_STATE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_LICENSE_TYPE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_LICENSE_YEAR, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_MAKE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_MODEL, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_VIN, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).VEHICLE_YEAR, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).ACCT_REFERENCE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).DEPT_RECORD, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).PD_CODE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).REASON_CODE, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).ZONE_NUMBER, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).ODOMETER_END, _
                                                                        DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(0).ODOMETER_START, _
                                                                        CDate(FormatDateTime(Now, DateFormat.GeneralDate)).ToUniversalTime, _
                                                                        0, _
                                                                        0)
                ' True is returned only after the row is in the dataset. Nothing has been written
                ' to the database yet.
                myPassFail = True
            Else
                myPassFail = False
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The source data was not found, dispatch call was NOT created.", vbOKOnly, "Failed to Create Invoice")
                TowAdminGlobal.ProcessingPause = False
            End If
        Catch ex As Exception
            ' Any exception, including a NULL template field that the typed row refuses to read,
            ' lands here and returns False with no row added.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "ApplyTemplate")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            myPassFail = False
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the dispatch call was not created.", vbOKOnly, "Failed to Create Invoice")
            TowAdminGlobal.ProcessingPause = False
        End Try

        Return myPassFail

    End Function

    ''' <summary>
    ''' Loads the source call by CALL_NUMBER into DS_tbl_DISPATCH2, then copies its first row into
    ''' DS_tbl_DISPATCH1 under the new number. Unlike ApplyTemplate, it keeps every time from the
    ''' source, including call time and actual pickup and drop times. Only the call number and the
    ''' final UTC timestamp differ from the source. It returns True only when the row was added.
    ''' </summary>
    Private Function CopyInvoice(ByVal MyInvoiceNumber As String) As Boolean

        Dim myPassFail As Boolean = False

        Dim myOrderCurrent As Integer = 0, myOrderNew As Integer = 0

        Dim currentInvoiceNumber As String = txtInvoiceNumber.Text

        ' Quotes are doubled just as in ApplyTemplate. Load_tbl_DISPATCH clears DS_tbl_DISPATCH2
        ' before each Fill, so a failed or abandoned load leaves it empty and this method takes
        ' the not-found path.
        Load_tbl_DISPATCH(" WHERE CALL_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")

        Try
            ' Zero rows means no call has that number. The copy reads row 0 of DS_tbl_DISPATCH2,
            ' never the dataset being saved.
            If BindingContext(DS_tbl_DISPATCH2, "tbl_DISPATCH").Count > 0 Then
                DS_tbl_DISPATCH1.tbl_DISPATCH.Addtbl_DISPATCHRow(DS_tbl_DISPATCH2.tbl_DISPATCH(0).BASE_RATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).BILLING_NAME, _
                                                                        currentInvoiceNumber, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).CALL_TIME, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).COMMENTS, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).COMPANY_NAME, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).CONTACT_NAME, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).CONTACT_PHONE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).CURRENT_STATUS, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DISPATCH_COMPLETE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_ADDRESS, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_CITY, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_DISTANCE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_LOCATION, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_RATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_STATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_TIME_ACTUAL, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_TIME_ESTIMATED, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DROP_ZIP, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).EMPLOYEE_CODE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).ESTIMATED_TRANSIT_TIME, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).EXTRA_MILES, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).EXTRA_MILES_RATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).INVOICE_NUMBER, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_ADDRESS, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_CITY, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_DISTANCE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_LOCATION, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_RATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_STATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_TIME_ESTIMATED, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_TIME_REQUESTED, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PICKUP_ZIP, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PO_NUMBER, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).QUEUE_ORDER_CURRENT, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).QUEUE_ORDER_NEW, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).TAX_RATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).TOTAL_DISTANCE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).TRUCK_NUMBER, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_BODY, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_COLOR, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_DRIVER_NUMBER, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_DRIVER_STATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_LICENSE_STATE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_LICENSE_TYPE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_LICENSE_YEAR, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_MAKE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_MODEL, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_VIN, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).VEHICLE_YEAR, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).ACCT_REFERENCE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).DEPT_RECORD, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).PD_CODE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).REASON_CODE, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).ZONE_NUMBER, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).ODOMETER_END, _
                                                                        DS_tbl_DISPATCH2.tbl_DISPATCH(0).ODOMETER_START, _
                                                                        CDate(FormatDateTime(Now, DateFormat.GeneralDate)).ToUniversalTime, _
                                                                        0, _
                                                                        0)
                ' The copy exists only in the dataset until btnAddNew calls Save_tbl_DISPATCH.
                myPassFail = True
            Else
                myPassFail = False
                TowAdminGlobal.ProcessingPause = True
                MsgBox("The source data was not found, diaptch call was NOT created.", vbOKOnly, "Dispatch Not Created")
                TowAdminGlobal.ProcessingPause = False
            End If
        Catch ex As Exception
            ' The log tag names CopyInvoice, but the message shown to the user reuses the template
            ' wording.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "CopyInvoice")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            myPassFail = False
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the dispatch call was not created.", vbOKOnly, "Failed to Create Dispatch")
            TowAdminGlobal.ProcessingPause = False
        End Try

        Return myPassFail

    End Function

    ''' <summary>
    ''' RejectChanges removes any row added to DS_tbl_DISPATCH1 that no save has accepted. ShowNext
    ''' stays False, the same signal every failure path in this form gives.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        DS_tbl_DISPATCH1.RejectChanges()

        TowAdminGlobal.ShowNext = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Drives a manual create in four steps. It validates the number, builds the row from the
    ''' chosen source, saves it, and closes the form. Every path that gets past the empty-number
    ''' check ends with the form closed, including plain input mistakes such as having no template
    ''' selected.
    ''' </summary>
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click

        ' Apostrophes are stripped before the empty check. A number made only of apostrophes
        ' therefore counts as missing.
        txtInvoiceNumber.Text = TowAdminGlobal.RemoveApostrophe(txtInvoiceNumber.Text)
        'create non exist record
        If txtInvoiceNumber.Text = "" Then
            ' This exit comes before the counter is raised, so no release is needed on this path.
            MsgBox("Please enter the Call Number you want to add", vbOKOnly, "Missing Call Number")
            Exit Sub
        End If

        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim myXProcessing As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            myXProcessing.Start()
        End If

        ' The attempted call number is recorded in the message buffer before any work starts. The
        ' LogGSB call later in this method then includes it.
        TowAdminGlobal.AppendSB("Click Add New Call: " & txtInvoiceNumber.Text)

        Dim myProceed As Boolean
        myProceed = False

        ' Copies the check box into the global flag at click time. The CheckedChanged handler may
        ' have set it earlier, and this makes sure it matches the box when the row is created.
        If chkQuickCreate.Checked Then
            TowAdminGlobal.QuickCreate = True
        Else
            TowAdminGlobal.QuickCreate = False
        End If

        ' Use Template is checked first, then Copy Invoice. With neither selected, a blank
        ' placeholder call is created through NewPayment.
        If radUseTemplate.Checked Then
            'template
            If cboTemplates.Text <> "" Then
                myProceed = True

                ' ApplyTemplate shows its own failure message, so a failed template produces two
                ' boxes.
                If ApplyTemplate(cboTemplates.Text) Then
                    myProceed = True
                Else
                    myProceed = False
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("Unable to apply the template listed: " & cboTemplates.Text, vbOKOnly, "Create New Call")
                    TowAdminGlobal.ProcessingPause = False
                End If

            Else
                myProceed = False
                TowAdminGlobal.ProcessingPause = True
                MsgBox("No template is selected.", vbOKOnly, "Create New Call")
                TowAdminGlobal.ProcessingPause = False
            End If

        ElseIf radCopyInvoice.Checked Then
            If txtCopyInvoice.Text <> "" Then

                myProceed = True

                ' CopyInvoice also shows its own failure message before this one.
                If CopyInvoice(txtCopyInvoice.Text) Then
                    myProceed = True
                Else
                    myProceed = False
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("Unable to copy the dispatch call: " & txtCopyInvoice.Text, vbOKOnly, "Create New Dispatch")
                    TowAdminGlobal.ProcessingPause = False
                End If

            Else
                myProceed = False
                TowAdminGlobal.ProcessingPause = True
                MsgBox("Please enter a Call Number to copy from.", vbOKOnly, "Create New Dispatch")
                TowAdminGlobal.ProcessingPause = False
            End If
        Else
            ' The blank path always proceeds, because NewPayment reports no failure back to this
            ' method.
            myProceed = True
            Call NewPayment()
        End If

        If myProceed Then
            ' DBLockedProceed comes back False in three cases: a duplicate call number, the user
            ' declining to wait on a lock, or a non-lock error. Only a True result publishes the
            ' number in DSPSQLCriteria and sets ShowNext.
            Call Save_tbl_DISPATCH()
            If TowAdminGlobal.DBLockedProceed Then
                TowAdminGlobal.DSPSQLCriteria = txtInvoiceNumber.Text
                TowAdminGlobal.ShowNext = True
            Else
                TowAdminGlobal.AppendSB("Save Dataset Failed")
                TowAdminGlobal.ShowNext = False
                myProceed = False
                ' myProceed is now False, so the success-only release further down will be
                ' skipped. The count taken at the top of this click is therefore released here.
                TowAdminGlobal.XProcessCount -= 1
                If TowAdminGlobal.XProcessCount <= 0 Then
                    TowAdminGlobal.XProcessCount = 0
                    TowAdminGlobal.WorkingBit = False
                    myXProcessing = Nothing
                    GC.Collect()
                End If
                ' Close does not return, so LogGSB below still runs. The counter is already decremented here.
                Me.Close()
            End If

        Else
            ' Covers input and source failures: no template or copy number given, or a template or
            ' copy that could not be applied. The count is released before the form closes.
            TowAdminGlobal.ShowNext = False
            TowAdminGlobal.XProcessCount -= 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                myXProcessing = Nothing
                GC.Collect()
            End If
            Me.Close()
        End If

        ' Reached on every path that did not exit early, after Close has already been called on
        ' the failure paths.
        TowAdminGlobal.LogGSB()

        ' Success-only release of the count taken at the top. The failure paths released it above,
        ' so each click releases it exactly once.
        If myProceed Then
            TowAdminGlobal.XProcessCount -= 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                myXProcessing = Nothing
                GC.Collect()
            End If
        End If


        ' ShowNext is True only after a successful save, and every failure leaves myProceed False.
        ' Both branches therefore close the form, and on failure paths Close has already run once.
        If TowAdminGlobal.ShowNext Then
            Me.Close()
        Else
            If Not myProceed Then
                Me.Close()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills txtInvoiceNumber using the sequential or timestamp rule. It works from the MAX and
    ''' COUNT read when the form loaded and does not query again. Nothing is saved. A value that
    ''' cannot be produced leaves the box unchanged and shows a message numbered 1 to 3 by cause.
    ''' </summary>
    Private Sub btnAutoNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoNumber.Click
        Try
            ' Uses the same decision tree as the bypass branch of Load. The differences are that a
            ' non-numeric MAX shows message 1 instead of falling back to a timestamp, and a
            ' negative default shows message 2 or 3.
            If TowAdminGlobal.DEFAutoSeqDSP Then 'AutoNumberType = "Sequential" 
                If BindingContext(DS_tbl_DISPATCH_max_CALL_NUMBER1, "tbl_DISPATCH").Count > 0 Then
                    If DS_tbl_DISPATCH_max_CALL_NUMBER2.tbl_DISPATCH(0).max_CALL_NUMBER > 0 Then
                        If IsNumeric(DS_tbl_DISPATCH_max_CALL_NUMBER1.tbl_DISPATCH(0).max_CALL_NUMBER) Then
                            If TowAdminGlobal.DEFAutoNumberDSP > DS_tbl_DISPATCH_max_CALL_NUMBER1.tbl_DISPATCH(0).max_CALL_NUMBER Then
                                ' The numeric value is converted to text implicitly on assignment.
                                txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberDSP
                            Else
                                txtInvoiceNumber.Text = (DS_tbl_DISPATCH_max_CALL_NUMBER1.tbl_DISPATCH(0).max_CALL_NUMBER + 1)
                            End If
                        Else
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (1 - IsNumeric)", vbOKOnly, Me.Text.ToString & " Create Auto-Number")
                            TowAdminGlobal.SplashPause = False
                            TowAdminGlobal.ProcessingPause = False
                        End If
                    Else
                        If TowAdminGlobal.DEFAutoNumberDSP >= 0 Then
                            txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberDSP.ToString
                        Else
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (2 - EmptyDS)", vbOKOnly, Me.Text.ToString & " Create Auto-Number")
                            TowAdminGlobal.SplashPause = False
                            TowAdminGlobal.ProcessingPause = False
                        End If
                    End If
                Else
                    ' No MAX row means the query was skipped or failed at load. In that case a
                    ' non-negative default is used directly.
                    If TowAdminGlobal.DEFAutoNumberDSP >= 0 Then
                        txtInvoiceNumber.Text = TowAdminGlobal.DEFAutoNumberDSP.ToString
                    Else
                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("Unable Create an Auto-Number based on your current default settings. (3 - NoCount)", vbOKOnly, Me.Text.ToString & " Create Auto-Number")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False
                    End If
                End If
            Else
                'TimeStamp
                Dim mySB1 As New System.Text.StringBuilder
                Dim currentTime As System.DateTime = Now
                ' The timestamp stays text here, so leading zeros survive: a year below 10 still
                ' gives twelve digits. The auto-create path in Load passes the same text through
                ' CDbl instead.
                mySB1.Insert(0, Format(currentTime, "yy"))
                mySB1.Append(Format(currentTime, "MM"))
                mySB1.Append(Format(currentTime, "dd"))
                mySB1.Append(Format(currentTime, "HH"))
                mySB1.Append(Format(currentTime, "mm"))
                mySB1.Append(Format(currentTime, "ss"))

                txtInvoiceNumber.Text = mySB1.ToString

            End If

        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "AutoNumber")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected, unable to create an auto-number: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Create Auto-Number")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub

#Region "Load DataSets"

    ''' <summary>
    ''' Fills DS_tbl_DISPATCH2 from tbl_DISPATCH using a WHERE clause, retrying while the database
    ''' reports a lock. The outcome is left in the shared flags: DBLockedProceed is True on success.
    ''' When the user gives up or another error occurs, DBLockedProceed is False and DBLockedFail is
    ''' True. The retry loop is the same in every Load and Save routine of this form.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH(ByVal WhereClause As String)

        Try
            ' DBLockedRetry counts retries since the last prompt, and DBLocked keeps the loop
            ' running until a pass succeeds or is abandoned. DBLockedProceed and DBLockedFail
            ' start optimistic and are turned over only by failure handling.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try

                    ' The WHERE clause is appended straight after the table name. It must
                    ' therefore be empty or begin with a space, as in " WHERE CALL_NUMBER =
                    ' '...'". FieldList_tbl_DISPATCH supplies the column list.
                    DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & WhereClause

                    ' Cleared on every pass, so a retried Fill does not add to rows from an
                    ' earlier attempt. A load that is abandoned therefore leaves the dataset
                    ' empty.
                    DS_tbl_DISPATCH2.Clear()

                    ' Opened only if closed. The Finally below closes it after every attempt, so
                    ' each retry starts from a closed connection.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH2)

                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    ' Setting DBLocked False is the only way a successful pass leaves the loop.
                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    ' DBException classifies the error from its message text alone. Anything it
                    ' does not treat as a lock ends the loop at once and is rethrown to the outer
                    ' handler.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then

                        TowAdminGlobal.DBLockedPause = True
                        ' The first five lock failures retry silently, logging "Retry 1 of 5"
                        ' through "Retry 5 of 5". The sixth asks the user. Yes resets the count to
                        ' 0, so the next retry is logged as 1 of 5 again. No stops the loop with
                        ' DBLockedFail set.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Busy-waits while the shared DBLockedPause flag stays True, then
                            ' re-arms the flag for the next retry. The wait ends only when that
                            ' flag is cleared. This routine itself only ever sets it to True.
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Load Dispatch" & "")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        ' Before rethrowing, the failure flags are set so callers still see
                        ' DBLockedFail. The outer handler then logs the error a second time and
                        ' shows it to the user.
                        Throw ex
                    End If
                Finally

                    OleDbConnection1.Close()
                End Try

            End While

            ' On normal exit DBLocked, DBLockedPause and DBLockedRetry return to their starting
            ' values for the next routine that uses them. DBLockedProceed and DBLockedFail keep
            ' this call's result for the caller.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Load Dispatch")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try


        If TowAdminGlobal.DBLockedProceed Then
            'loading success
        Else
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

    End Sub

    ''' <summary>
    ''' Runs two aggregate queries through one adapter into two datasets. MAX of CALL_NUMBER cast to
    ''' a number goes into DS_tbl_DISPATCH_max_CALL_NUMBER1, and COUNT cast to a number goes into
    ''' DS_tbl_DISPATCH_max_CALL_NUMBER2. Both are aliased max_CALL_NUMBER so they fit the same
    ''' typed column. When sequential numbering is off, both datasets are only cleared.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH_max()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try
                    DS_tbl_DISPATCH_max_CALL_NUMBER1.Clear()
                    DS_tbl_DISPATCH_max_CALL_NUMBER2.Clear()

                    If TowAdminGlobal.DEFAutoSeqDSP Then 'AutoNumberType = "Sequential" Then
                        Try

                            ' "MDE" and any unrecognised database type use the Access CDBL cast,
                            ' while "SQL" uses CONVERT(FLOAT). Call numbers are compared as
                            ' numbers, so 999 sorts below 1000.
                            Select Case TowAdminGlobal.SQL_DatabaseType
                                Case "MDE"
                                    DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
                                Case "SQL"
                                    DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand.CommandText = "SELECT MAX(CONVERT(FLOAT, CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
                                Case Else
                                    DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
                            End Select

                            ' If CheckDBConnection fails, a "Database is in use" exception is
                            ' raised. It passes through the cast-error filter below and reaches
                            ' the lock handler, where DBException decides whether it is retried.
                            If TowAdminGlobal.CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_DISPATCH_max_CALL_NUMBER.Fill(DS_tbl_DISPATCH_max_CALL_NUMBER1)

                                Select Case TowAdminGlobal.SQL_DatabaseType
                                    Case "MDE"
                                        DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
                                    Case "SQL"
                                        DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand.CommandText = "SELECT CONVERT(FLOAT, COUNT(CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
                                    Case Else
                                        DA_tbl_DISPATCH_max_CALL_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(CALL_NUMBER)) AS max_CALL_NUMBER FROM tbl_DISPATCH"
                                End Select

                                ' The same adapter is reused with new command text. This is why
                                ' the count lands in the second dataset and does not overwrite the
                                ' MAX.
                                DA_tbl_DISPATCH_max_CALL_NUMBER.Fill(DS_tbl_DISPATCH_max_CALL_NUMBER2)
                            Else
                                Dim myex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                                Throw myex
                            End If

                        Catch ex As Exception
                            ' A cast failure on any CALL_NUMBER value switches sequential
                            ' numbering off for the whole program, and the pass still counts as a
                            ' success. The MAX dataset then stays empty, so later numbering in
                            ' this form falls back to timestamps.
                            If ex.Message Like "*Data type mismatch*" Then
                                TowAdminGlobal.DEFAutoSeqDSP = False 'Null fields have been detected in the CALL_NUMBER
                            ElseIf ex.Message Like "*converting data type*" Then
                                TowAdminGlobal.DEFAutoSeqDSP = False 'Null fields have been detected in the CALL_NUMBER
                            Else
                                ' Any other error goes on to the lock and retry handling of the
                                ' enclosing loop.
                                Throw ex
                            End If
                        End Try
                    End If

                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    If TowAdminGlobal.DBException(ex.Message.ToString) Then

                        TowAdminGlobal.DBLockedPause = True
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Load Dispatch" & "")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally

                    OleDbConnection1.Close()
                End Try

            End While

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Load Dispatch")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try


        If TowAdminGlobal.DBLockedProceed Then
            'loading success
        Else
            TowAdminGlobal.AppendSB("Load Dataset Failed")
        End If

    End Sub

    ''' <summary>
    ''' Fills DS_tbl_TEMPLATE_DISPATCH1 from tbl_TEMPLATE_DISPATCH with the same retry loop as
    ''' Load_tbl_DISPATCH. The WHERE clause, empty or starting with a space, goes before a fixed
    ''' ORDER BY TEMPLATE_NAME. Results are therefore always sorted by name, and ApplyTemplate's row
    ''' 0 is the first match in that order.
    ''' </summary>
    Private Sub Load_tbl_TEMPLATE_DISPATCH(ByVal WhereClause As String)

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try

                    OleDbSelectCommand2.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_TEMPLATE_DISPATCH() & " FROM tbl_TEMPLATE_DISPATCH" & WhereClause & " ORDER BY TEMPLATE_NAME ASC"

                    DS_tbl_TEMPLATE_DISPATCH1.Clear()

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TEMPLATE_DISPATCH.Fill(DS_tbl_TEMPLATE_DISPATCH1)

                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    If TowAdminGlobal.DBException(ex.Message.ToString) Then

                        TowAdminGlobal.DBLockedPause = True
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' The numbered tags (1) and (2) tell a log reader whether the error came
                        ' from the retry loop or the outer handler.
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Load Dispatch Template (1)" & "")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally

                    OleDbConnection1.Close()
                End Try

            End While

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Load Dispatch Template (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed Then
            'loading success
        Else
            TowAdminGlobal.AppendSB("Load Dataset Failed - DSPNewDispatch1")
        End If

    End Sub

#End Region
#Region "Save DataSets"

    ''' <summary>
    ''' Writes pending changes of DS_tbl_DISPATCH1 to tbl_DISPATCH under the shared retry loop. A
    ''' duplicate call number is handled on its own without a retry. The caller reads the result
    ''' from DBLockedProceed.
    ''' </summary>
    Private Sub Save_tbl_DISPATCH()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try

                    ' Commits any edit still open on the bound row, so GetChanges sees it.
                    BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()

                    Dim DS_tbl_DISPATCH1temp As New DS_tbl_DISPATCH
                    ' GetChanges returns only added or modified rows, or Nothing when there are
                    ' none. In that case the pass succeeds without opening the connection.
                    DS_tbl_DISPATCH1temp = DS_tbl_DISPATCH1.GetChanges

                    If Not DS_tbl_DISPATCH1temp Is Nothing Then
                        Try
                            OleDbConnection1.Open()

                            ' Update writes the changed rows. Merge brings any values set during
                            ' the write back into DS_tbl_DISPATCH1. AcceptChanges marks the rows
                            ' unchanged, so a later save does not insert them again.
                            DA_tbl_DISPATCH.Update(DS_tbl_DISPATCH1temp)
                            DS_tbl_DISPATCH1.Merge(DS_tbl_DISPATCH1temp)
                            DS_tbl_DISPATCH1.AcceptChanges()

                        Catch ex As Exception

                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Save Dispatch (0)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()

                            Throw ex
                        Finally

                            OleDbConnection1.Close()
                        End Try
                    End If

                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception
                    ' Duplicate keys are detected by message text, covering phrasing used by both
                    ' Access and SQL Server. This case is not retried. The user is told, ShowNext
                    ' and DBLockedProceed become False, and DBLockedFail stays False, so Load or
                    ' NewPayment will not close on its account.
                    If (ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*") Then
                        TowAdminGlobal.ProcessingPause = True
                        MsgBox("This Call Number already exists in the Database", vbOKOnly, "Duplicate Call Number")
                        TowAdminGlobal.ProcessingPause = False

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.ShowNext = False
                        ' Cancels any edit still pending on the bound row. The added row stays in
                        ' the dataset, and Cancel on the form discards it.
                        BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").CancelCurrentEdit()

                    ElseIf TowAdminGlobal.DBException(ex.Message.ToString) Then

                        TowAdminGlobal.DBLockedPause = True
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Save Dispatch (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally

                    ' Closing here repeats the inner Finally. Closing an OleDbConnection that is
                    ' already closed has no effect.
                    OleDbConnection1.Close()
                End Try

            End While

            ' Restores the loop flags for the next routine, as in the Load routines, on normal
            ' exit only.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Save Dispatch (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Writes pending changes of DS_tbl_TEMPLATE_DISPATCH1 with the same retry loop as
    ''' Save_tbl_DISPATCH. There is no duplicate-key branch, so any key violation follows the
    ''' general path. The connection is closed only by the inner Finally around Update.
    ''' </summary>
    Private Sub Save_tbl_TEMPLATE_DISPATCH()

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False

            While TowAdminGlobal.DBLocked
                Try

                    BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").EndCurrentEdit()

                    Dim DS_tbl_TEMPLATE_DISPATCH1temp As New DS_tbl_TEMPLATE_DISPATCH
                    ' Nothing, meaning no changed template rows, counts as a successful pass.
                    DS_tbl_TEMPLATE_DISPATCH1temp = DS_tbl_TEMPLATE_DISPATCH1.GetChanges

                    If Not DS_tbl_TEMPLATE_DISPATCH1temp Is Nothing Then
                        Try
                            OleDbConnection1.Open()

                            DA_tbl_TEMPLATE_DISPATCH.Update(DS_tbl_TEMPLATE_DISPATCH1temp)
                            DS_tbl_TEMPLATE_DISPATCH1.Merge(DS_tbl_TEMPLATE_DISPATCH1temp)
                            DS_tbl_TEMPLATE_DISPATCH1.AcceptChanges()

                        Catch ex As Exception

                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Save Dispatch Template (0)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()

                            Throw ex
                        Finally

                            OleDbConnection1.Close()
                        End Try
                    End If

                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If

                    TowAdminGlobal.DBLocked = False

                Catch ex As Exception

                    If TowAdminGlobal.DBException(ex.Message.ToString) Then

                        TowAdminGlobal.DBLockedPause = True
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            While TowAdminGlobal.DBLockedPause
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Save Dispatch Template (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()

                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                End Try

            End While

            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0

        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": " & "Save Dispatch Template (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If TowAdminGlobal.DBLockedProceed Then
            'saving success
        Else
            TowAdminGlobal.AppendSB("Save Dataset Failed - DSPNewDispatch1")
        End If

    End Sub

#End Region


    ''' <summary>
    ''' SubFormLoading is set back to True when the form closes, the same state Load starts in.
    ''' </summary>
    Private Sub DSPNewDispatch1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        TowAdminGlobal.SubFormLoading = True

    End Sub

    ''' <summary>
    ''' Mirrors the check box into QuickCreate as soon as it changes. btnAddNew sets the flag again
    ''' from the box at click time, so the two always agree when a call is created.
    ''' </summary>
    Private Sub chkQuickCreate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQuickCreate.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub

        If chkQuickCreate.Checked Then
            TowAdminGlobal.QuickCreate = True
        Else
            TowAdminGlobal.QuickCreate = False
        End If

    End Sub

    ''' <summary>
    ''' Checking Use Template enables the template list and disables the copy-from box. Unchecking
    ''' only disables the template list, and the Copy Invoice handler enables its own box.
    ''' </summary>
    Private Sub radUseTemplate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radUseTemplate.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub

        If radUseTemplate.Checked Then
            cboTemplates.Enabled = True
            txtCopyInvoice.Enabled = False
        Else
            cboTemplates.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This is the mirror of the template handler. Only the input of the checked source is enabled.
    ''' When the plain new-call option is chosen, both handlers fire with Checked False and leave
    ''' both inputs disabled.
    ''' </summary>
    Private Sub radCopyInvoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCopyInvoice.CheckedChanged
        If TowAdminGlobal.SubFormLoading Then Exit Sub

        If radCopyInvoice.Checked Then
            txtCopyInvoice.Enabled = True
            cboTemplates.Enabled = False
        Else
            txtCopyInvoice.Enabled = False
        End If

    End Sub

End Class
