' Builds a new impound record from a dispatch call and suggests an invoice number for it. On load,
' the form applies security to the add button and loads the highest stored invoice number. It then
' loads the single dispatch row whose CALL_NUMBER matches DSPSQLCriteria. If that row is missing,
' it closes itself. btnAutoNumber_Click proposes an invoice number, either from the stored maximum
' or from the current time. NewImpound copies the dispatch row into a new impound row under that
' number and saves it. Both NewImpound and the load code read Rows(0) of DS_tbl_DISPATCH1, so they
' depend on the load having found the row.
Imports System.Data.OleDb
Imports System.Text

Partial Public Class DSPNewImpound1
    Inherits System.Windows.Forms.Form

    Private Sub IMPNewImpound_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole load and is cleared only after the loads and
        ' logging, so handlers that check it can ignore events raised while bound data is filled.
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount is a shared count of work in progress. Only the caller that moves it to 1
        ' starts the progress thread. For example, 0 becomes 1 and the thread starts. If another
        ' form already holds it at 1, it becomes 2 and no second thread is started.
        XProcessCount += 1
        Dim ThreadWorking As New ClassXProcessing(10)
        ' The clamp to 1 repairs a count that had drifted below zero, so the first caller still
        ' starts the thread.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ThreadWorking.Start()
        End If


        ' The connection string must be set before either Load_ routine below runs, because both
        ' fill datasets through OleDbConnection1.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' In advanced mode only the numeric level matters: level 2 disables adding and level 3 or
        ' higher leaves it alone. In simple mode the user needs both impound-add and dispatch-edit
        ' rights. Lacking either disables the button.
        If Security_Activate = True Then
            If Security_Advanced = True Then
                If Security_Level < 3 Then
                    btnAddNew.Enabled = False
                End If
            Else
                If Security_Impound_Add = False Then
                    btnAddNew.Enabled = False
                ElseIf Security_Dispatch_Edit = False Then
                    btnAddNew.Enabled = False
                End If
            End If
        End If

        ' Fills the maximum-invoice dataset that btnAutoNumber_Click reads when sequential
        ' numbering is on.
        Load_tbl_IMPOUNDS_max()
        ' Single quotes in the call number are doubled so the value stays inside the SQL string
        ' literal. For example, A'1 becomes A''1.
        Load_tbl_DISPATCH(" WHERE CALL_NUMBER = '" + Replace(DSPSQLCriteria, "'", "''") + "'")

        If DEFAutoSeqIMP = True Then
            lblAutoType.Text = "Auto-Number Type: Sequential"
        Else
            lblAutoType.Text = "Auto-Number Type: Date/Time"
        End If

        ' Mirrors the increment at the start of the load. Only when no other work remains is
        ' WorkingBit cleared and the thread reference dropped. If the count was 2, it drops to 1
        ' and WorkingBit stays True.
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ThreadWorking = Nothing
            GC.Collect()
        End If

        ' In the error handlers LogGSB follows the AppendSB calls, so here it writes out any
        ' entries queued during the loads above.
        LogGSB()

        SubFormLoading = False

        ' An empty dispatch result means there is no row 0 to copy. The flag is raised so the form
        ' closes instead of failing later on Rows(0).
        If Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count <= 0 Then
            DBLockedFail = True

        End If

        ' DBLockedFail may also have been set by the load routines. ShowNext is cleared before
        ' Close so the caller does not move on to a following screen.
        If DBLockedFail = True Then
            ShowNext = False
            Me.Close()

        Else

            ' For this one company, the invoice number is forced to the dispatch call number and
            ' both the text box and the auto-number button are locked. The aliases in the Select
            ' jump past that lock and keep normal editing.
            If CompanyName1 = "EXAMPLEVILLE IMPOUND DIVISION" Then

                Select Case Security_Alias

                    Case "jdoe"
                        GoTo ProceedWithRegularRoutine
                    Case "asmith"
                        GoTo ProceedWithRegularRoutine

                End Select

                txtInvoiceNumber.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_NUMBER
                txtInvoiceNumber.Enabled = False
                btnAutoNumber.Enabled = False

            End If

' The jump target is deliberately empty. Jumping here skips only the invoice-number lock above.
ProceedWithRegularRoutine:

        End If

    End Sub

    ''' <summary>
    ''' Appends one impound row built from dispatch row 0, using parInvoiceNumber as its invoice
    ''' number, and then saves it. Any exception is logged, shown to the user and turned into a
    ''' False result.
    ''' </summary>
    Private Function NewImpound(parInvoiceNumber As String) As Boolean

        Dim varTimeStart As DateTime
        ' A fixed date literal formatted to a short date and parsed back, giving a midnight
        ' DateTime. It fills the impound date columns that have no counterpart in the dispatch
        ' row.
        varTimeStart = CDate(FormatDateTime(#1/1/1901#, DateFormat.ShortDate))

        Try

            Dim varTimeIn As DateTime
            ' The impound time-in comes from the actual pickup time for the one named company and
            ' from the estimated pickup time for everyone else.
            If CompanyName1 = "EXAMPLEVILLE IMPOUND DIVISION" Then
                varTimeIn = Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ACTUAL
            Else
                varTimeIn = Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ESTIMATED
            End If

            ' All three branches pass the same argument list in the same order. A column change
            ' must be made in every branch or the row will differ by database type.
            Select Case SQL_DatabaseType

                Case "MDE"

                    ' Arguments map by position to the typed dataset's columns. Text columns with
                    ' no dispatch source get ".", and numeric and flag columns get 0 or False. The
                    ' odometer values are converted to Single to match their column type. A DBNull
                    ' in a copied dispatch field, or an empty dispatch table, throws here and
                    ' lands in the Catch.
                    Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(
                                False,
                                0,
                                Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!BASE_RATE,
                                ".",
                                ".",
                                varTimeStart,
                                varTimeStart,
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                varTimeStart,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!BILLING_NAME,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_NUMBER,
                   ".",
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!COMMENTS,
                   DEFCommissionON,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!COMPANY_NAME,
                   ".",
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_DISTANCE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_RATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!EMPLOYEE_CODE,
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_LOCATION,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_CITY,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_ADDRESS,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_STATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_ZIP,
                   varTimeIn,
                   ".",
                   ".",
                   parInvoiceNumber,
                   False,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   False,
                   ".",
                   ".",
                   False,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_DISTANCE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_RATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PO_NUMBER,
                   False,
                   False,
                   False,
                   False,
                   ".",
                   varTimeStart,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   False,
                   0,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   0,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!TRUCK_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_BODY,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_COLOR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_DRIVER_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_DRIVER_STATE,
                   ".",
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_STATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_TYPE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_YEAR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_MAKE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_MODEL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_VIN,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_YEAR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_TIME,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ESTIMATED,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ESTIMATED,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_REQUESTED,
                   CSng(Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!ODOMETER_END),
                   CSng(Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!ODOMETER_START)
                   )


                Case "SQL"

                    Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(
                                False,
                                0,
                                Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!BASE_RATE,
                                ".",
                                ".",
                                varTimeStart,
                                varTimeStart,
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                varTimeStart,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!BILLING_NAME,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_NUMBER,
                   ".",
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!COMMENTS,
                   DEFCommissionON,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!COMPANY_NAME,
                   ".",
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_DISTANCE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_RATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!EMPLOYEE_CODE,
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_LOCATION,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_CITY,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_ADDRESS,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_STATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_ZIP,
                   varTimeIn,
                   ".",
                   ".",
                   parInvoiceNumber,
                   False,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   False,
                   ".",
                   ".",
                   False,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_DISTANCE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_RATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PO_NUMBER,
                   False,
                   False,
                   False,
                   False,
                   ".",
                   varTimeStart,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   False,
                   0,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   0,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!TRUCK_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_BODY,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_COLOR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_DRIVER_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_DRIVER_STATE,
                   ".",
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_STATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_TYPE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_YEAR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_MAKE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_MODEL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_VIN,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_YEAR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_TIME,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ESTIMATED,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ESTIMATED,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_REQUESTED,
                   CSng(Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!ODOMETER_END),
                   CSng(Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!ODOMETER_START)
                   )


                Case Else

                    Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(
                                False,
                                0,
                                Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!BASE_RATE,
                                ".",
                                ".",
                                varTimeStart,
                                varTimeStart,
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                ".",
                                varTimeStart,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!BILLING_NAME,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_NUMBER,
                   ".",
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!COMMENTS,
                   DEFCommissionON,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!COMPANY_NAME,
                   ".",
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_DISTANCE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_RATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!EMPLOYEE_CODE,
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_LOCATION,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_CITY,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_ADDRESS,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_STATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_ZIP,
                   varTimeIn,
                   ".",
                   ".",
                   parInvoiceNumber,
                   False,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   False,
                   ".",
                   ".",
                   False,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_DISTANCE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_RATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PO_NUMBER,
                   False,
                   False,
                   False,
                   False,
                   ".",
                   varTimeStart,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   False,
                   0,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   0,
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   ".",
                   0,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!TRUCK_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_BODY,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_COLOR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_DRIVER_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_DRIVER_STATE,
                   ".",
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_NUMBER,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_STATE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_TYPE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_LICENSE_YEAR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_MAKE,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_MODEL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_VIN,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!VEHICLE_YEAR,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!CALL_TIME,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!DROP_TIME_ESTIMATED,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ACTUAL,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_ESTIMATED,
                   Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!PICKUP_TIME_REQUESTED,
                   CSng(Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!ODOMETER_END),
                   CSng(Me.DS_tbl_DISPATCH1.tbl_DISPATCH.Rows(0)!ODOMETER_START)
                   )

            End Select

            ' The save is reached only if the row was added without error, so a failed add never
            ' writes anything.
            Save_tbl_IMPOUNDS()


        Catch ex As Exception
            ' The Catch clears DBLockedProceed, and the function's result is read from that shared
            ' flag. On success the flag is returned as it stands after Save_tbl_IMPOUNDS.
            DBLockedProceed = False

            ' The form name and the method are queued with the message and stack trace, and then
            ' written by LogGSB.
            AppendSB(Me.Name.ToString & ": NewImpound")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags are raised before the modal box and lowered right after it, in the
            ' same order used by every message box in this form.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine &
                   vbNewLine & ex.Message & vbNewLine &
                   ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' The result depends only on the flag, so a caller must not read False as meaning that no
        ' row was added to the in-memory table.
        If DBLockedProceed = True Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Fills txtInvoiceNumber with a suggested number, either the sequential choice or a 12-digit
    ''' date/time stamp. The number is not reserved or saved here.
    ''' </summary>
    Private Sub btnAutoNumber_Click(sender As System.Object, e As System.EventArgs) Handles btnAutoNumber.Click


        Try

            If DEFAutoSeqIMP = True Then

                ' Sequential mode needs the maximum-invoice dataset loaded at form load. With no
                ' rows there, the configured starting number is used if it is not negative.
                If Me.BindingContext(DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1, "tbl_IMPOUNDS").Count > 0 Then
                    If Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER2.tbl_IMPOUNDS.Rows(0)!max_INVOICE_NUMBER > 0 Then
                        ' A non-numeric stored maximum cannot be incremented, so the user is told
                        ' and the text box is left unchanged.
                        If IsNumeric(Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS.Rows(0)!max_INVOICE_NUMBER) Then
                            ' The larger of the configured start and the next number after the
                            ' maximum wins. With a maximum of 1500, a start of 1000 gives 1501,
                            ' while a start of 2000 gives 2000.
                            If DEFAutoNumberIMP > Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS.Rows(0)!max_INVOICE_NUMBER Then
                                txtInvoiceNumber.Text = DEFAutoNumberIMP
                            Else
                                txtInvoiceNumber.Text = Me.DS_tbl_IMPOUNDS_max_INVOICE_NUMBER1.tbl_IMPOUNDS.Rows(0)!max_INVOICE_NUMBER + 1
                            End If
                        Else
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (1 - IsNumeric)",
                                   MsgBoxStyle.OkOnly,
                                   Me.Text.ToString & " Create Auto-Number")
                            SplashPause = False
                            ProcessingPause = False
                        End If
                    Else
                        ' When the stored maximum is not positive, the configured number is used
                        ' as is. A negative setting produces the message numbered 2 instead.
                        If DEFAutoNumberIMP >= 0 Then
                            txtInvoiceNumber.Text = DEFAutoNumberIMP.ToString
                        Else
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (2 - EmptyDS)",
                                   MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                            SplashPause = False
                            ProcessingPause = False
                        End If
                    End If
                Else
                    ' This is the no-rows case. It uses the same non-negative rule as the case
                    ' above but reports message number 3, so the numbered message shows which path
                    ' failed.
                    If DEFAutoNumberIMP >= 0 Then
                        txtInvoiceNumber.Text = DEFAutoNumberIMP.ToString
                    Else
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("Unable Create an Auto-Number based on your current default settings. (3 - NoCount)",
                               MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                        SplashPause = False
                        ProcessingPause = False
                    End If
                End If
            Else

                ' Builds year, month, day, hour, minute and second as two digits each, giving 12
                ' digits. For example, 3:04:05 PM ends in 150405. Insert at 0 on the empty builder
                ' acts like Append.
                Dim sb As StringBuilder = New StringBuilder()
                Dim dtNow As DateTime = Now()
                sb.Insert(0, Format(dtNow, "yy"))
                sb.Append(Format(dtNow, "MM"))
                sb.Append(Format(dtNow, "dd"))
                sb.Append(Format(dtNow, "HH"))
                sb.Append(Format(dtNow, "mm"))
                ' HH is the 24-hour clock, so morning and afternoon times differ. Two clicks
                ' within the same second produce the same number.
                sb.Append(Format(dtNow, "ss"))
                txtInvoiceNumber.Text = sb.ToString()

            End If

        Catch ex As Exception
            ' Any failure, including a late-bound comparison on an unexpected stored value, is
            ' logged and shown. The text box keeps whatever it held before.
            AppendSB(Me.Name.ToString & ": AutoNumber")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected, unable to create an auto-number: " & vbNewLine &
                   vbNewLine & ex.Message & vbNewLine &
                   ex.StackTrace,
                   MsgBoxStyle.OkOnly,
                   Me.Text.ToString & " Create Auto-Number")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub
End Class
