' Loads a billing statement-of-account form and refreshes which transport invoices count as paid
' before filling its billing list. On an MDE database run from the current directory with no
' TowAdmin.ldb present, Load first shows four maintenance dialogs in turn, each steered by a
' shared flag set before the dialog and cleared after it. UpdateIsPaid pulls unpaid invoices from
' the last three years, works out each one's balance, and hands those owing under a cent to
' SaveUpdatePaid in batches. Shared globals link this code to the splash/progress worker and to
' the connection's lifetime: XProcessCount, WorkingBit, SplashProgress, the pause flags and
' KeepDBConnectionOpen. When TAClosing is already set on entry, the form only runs the paid/unpaid
' updates and then closes.
Imports System.IO
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form load sequence: start the progress worker, set up the connection, optionally run DB
    ''' validation, then update paid flags and fill the list. Counter cleanup and the timer start
    ''' run on both branches, including after Close on the TAClosing path.
    ''' </summary>
    Private Sub BillingSoA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SubFormLoading = True
        WorkingBit = True
        ' XProcessCount counts nested long operations. Only the outermost caller, whose count is
        ' 1, resets the splash progress and starts the worker. The matching decrement near the end
        ' clears WorkingBit once the count returns to zero.
        XProcessCount += 1
        Dim XProcessingClass As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessingClass.Start()
        End If

        ' The connection string depends on the global database type, server and archive settings,
        ' so it is rebuilt on every load.
        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' TAClosing set by the caller means run the updates only and close. Here
        ' KeepDBConnectionOpen is not forced, so UpdateIsPaid opens and closes the connection
        ' itself.
        If TAClosing = True Then
            UpdateIsPaid()
            UpdateIsUnPaid()
            Me.Close()
        Else
            If SQL_DatabaseType = "MDE" Then
                If DBLocation = CurDir().ToString Then
                    ' Validation runs only for an MDE database located in the current directory
                    ' when TowAdmin.ldb does not exist there.
                    If Not File.Exists(DBLocation & "\" & "TowAdmin.ldb") Then
                        ' The fixed sleeps in this block block the UI thread for 1.5 s plus eight
                        ' 1 s pauses, about 9.5 s in total.
                        Thread.Sleep(1500)
                        Try
                            AppendSB("Validate DB - Step 1 of 4")
                            Thread.Sleep(1000)

                            ' ExecuteValidation is global state read by the dialog shown next.
                            ' Finally clears it even when the dialog throws, so a later normal
                            ' open of that form is unaffected.
                            ExecuteValidation = True
                            Dim frmValidateData As New CustomerAccountManager()
                            frmValidateData.ShowDialog(Me)

                        Catch ex As Exception
                            AppendSB("Error Validating DB - Step 1")
                        Finally
                            ExecuteValidation = False
                        End Try
                        Thread.Sleep(1000)

                        SplashProgressMax = 100
                        SplashProgress = 20
                        Try
                            AppendSB("Validate DB - Step 2 of 4")
                            Thread.Sleep(1000)

                            ExecuteValidation = True
                            Dim frmValidateData As New PropertyManager()
                            frmValidateData.ShowDialog(Me)
                        Catch ex As Exception
                            AppendSB("Error Validating DB - Step 2")
                        Finally
                            ExecuteValidation = False
                        End Try
                        Thread.Sleep(1000)

                        SplashProgressMax = 100
                        SplashProgress = 30
                        Try
                            AppendSB("Validate DB - Step 3 of 4")
                            AppendSB("Verifying Company Info")
                            Thread.Sleep(1000)

                            ' Step 3 signals its mode through TemplateType instead of
                            ' ExecuteValidation, and Finally resets the value to an empty string.
                            TemplateType = "CleanDBNoPurge"
                            Dim frmValidateData As New BulkUpdates()
                            frmValidateData.ShowDialog(Me)
                        Catch ex As Exception
                            AppendSB("Error Validating DB - Step 3")
                        Finally
                            TemplateType = ""
                        End Try
                        Thread.Sleep(1000)

                        SplashProgressMax = 100
                        SplashProgress = 40
                        Try
                            AppendSB("Validate DB - Step 4 of 4")
                            AppendSB("Verifying Null Data")
                            Thread.Sleep(1000)

                            ' Step 4 reuses TAClosing, the same flag tested above. It must be
                            ' reset in Finally so that the rest of this Load follows the normal
                            ' path.
                            TAClosing = True
                            Using frmValidateData As New Import40()
                                frmValidateData.ShowDialog(Me)
                            End Using
                        Catch ex As Exception
                            AppendSB("Error Validating DB - Step 4")
                        Finally
                            TAClosing = False
                        End Try
                        Thread.Sleep(1000)
                    End If
                End If
            End If

            Try
                ' KeepDBConnectionOpen is forced True so that the Finally blocks in UpdateIsPaid
                ' do not close the connection between the chained calls. The saved value is
                ' restored afterwards.
                Dim SavedKeepDBConnectionOpen As Boolean = KeepDBConnectionOpen
                KeepDBConnectionOpen = True
                If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()

                Try
                    UpdateIsPaid()
                    UpdateIsUnPaid()

                    LoadBillingDS()
                    FillListView("BILLING")
                Finally
                    KeepDBConnectionOpen = SavedKeepDBConnectionOpen
                    ' The connection is closed only if the restored setting does not keep it open
                    ' and it is not already closed.
                    If Not KeepDBConnectionOpen AndAlso Me.OleDbConnection1.State.Equals(ConnectionState.Closed) = False Then Me.OleDbConnection1.Close()
                End Try
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Load")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Both pause flags are held around the modal message box so the splash/progress
                ' worker waits while the user reads the error.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' The print menu is disabled only when security is active and print rights are off;
            ' otherwise it keeps its designer state.
            If Security_Activate = True Then
                If Security_Print = False Then Me.mnuPrint.Enabled = False
            End If

            ' SubTPIndex 0 or 1 selects that tab directly; 2 or more falls back to the first tab.
            If SubTPIndex < 2 Then
                TabControl1.SelectedIndex = SubTPIndex
            Else
                TabControl1.SelectedIndex = 0
            End If
        End If
        AppendSB("Scan Complete")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessingClass = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        Me.TopMost = True
        ' Timer1 starts with a 500 ms interval only after loading finishes.
        Timer1.Interval = 500
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Selects unpaid invoices whose TOW_START is after the date three years back and recomputes
    ''' each balance from its charge, tax and mileage fields. Invoice numbers with a balance under
    ''' 0.01 are collected and passed to SaveUpdatePaid in batches.
    ''' </summary>
    Private Sub UpdateIsPaid()
        Dim ErrCount As Integer = 0
        AppendSB("Searching for invoices with active balances...")

        Try
            ' The cutoff is today minus three years, split into day, month and year strings that
            ' are later joined as yyyymmdd.
            Dim OldInvDate As String = DatePart("d", DateAdd("yyyy", -3, Now))
            Dim OldInvMonth As String = DatePart("m", DateAdd("yyyy", -3, Now))
            Dim OldInvYear As String = DatePart("yyyy", DateAdd("yyyy", -3, Now))
            Dim CurrentInvDate As String = DatePart("d", Now)
            Dim CurrentInvMonth As String = DatePart("m", Now)
            Dim CurrentInvYear As String = DatePart("yyyy", Now)
            ' Single-digit parts are zero-padded so the joined string has a fixed width, e.g. day
            ' 5, month 3, year 2022 gives "20220305". Fixed width lets a text comparison order
            ' values the same way as dates.
            If Convert.ToDouble(OldInvDate) < 10 Then OldInvDate = "0" & OldInvDate
            If Convert.ToDouble(OldInvMonth) < 10 Then OldInvMonth = "0" & OldInvMonth
            If Convert.ToDouble(CurrentInvDate) < 10 Then CurrentInvDate = "0" & CurrentInvDate
            If Convert.ToDouble(CurrentInvMonth) < 10 Then CurrentInvMonth = "0" & CurrentInvMonth
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' Access syntax: FORMAT rebuilds TOW_START as yyyymmdd text to compare with
                    ' the cutoff string. The strict > excludes tows on the cutoff day itself.
                    Me.DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA" & " WHERE (IS_PAID = FALSE)" & " AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" & OldInvYear & OldInvMonth & OldInvDate & "'"
                    ' The RC data load uses the same filter as a subquery, so its rows cover the
                    ' same invoice set as the main fill.
                    Me.Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN (SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = FALSE) AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" & OldInvYear & OldInvMonth & OldInvDate & "')", True)
                Case "SQL"
                    ' SQL Server syntax: CONVERT style 112 yields yyyymmdd, which matches the
                    ' cutoff string format.
                    Me.DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA" & " WHERE (IS_PAID = 0)" & " AND (CONVERT(VARCHAR, TOW_START, 112)) > '" & OldInvYear & OldInvMonth & OldInvDate & "'"
                    Me.Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN (SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = 0) AND (CONVERT(VARCHAR, TOW_START, 112)) > '" & OldInvYear & OldInvMonth & OldInvDate & "')", True)
                Case Else
                    ' Any other database type falls back to the Access syntax.
                    Me.DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA" & " WHERE (IS_PAID = FALSE)" & " AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" & OldInvYear & OldInvMonth & OldInvDate & "'"
                    Me.Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN (SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = FALSE) AND (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" & OldInvYear & OldInvMonth & OldInvDate & "')", True)
            End Select
            AppendSB("Initializing the Database...")
            If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
            ' Clear before Fill keeps rows from an earlier call from piling up in
            ' DS_TRN_Print_Data3.
            Me.DS_TRN_Print_Data3.Clear() : Me.DA_TRN_Print_Data.Fill(DS_TRN_Print_Data3)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            AppendSB("Initialization Complete")
            ' When Load has forced KeepDBConnectionOpen True, the connection stays open for the
            ' loop and the calls after this one.
            If KeepDBConnectionOpen = False Then Me.OleDbConnection1.Close()
        End Try

        Dim TrnCount As Integer = 0
        Dim X As Integer = 0
        Try
            CType(Me.BindingContext.Item(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA"), CurrencyManager).Position = 0
            ' X stays 0 if the binding lookup throws, so the scan loop below is skipped.
            X = Me.BindingContext.Item(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA").Count
            ' The maximum is X+1 because progress starts at 1 and grows by one per row.
            If X > 0 Then SplashProgressMax = X + 1
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        Me.DS_TRN_Print_Data2.Clear()

        AppendSB("Scanning Invoices...")
        ' Builds a comma-separated list of quoted invoice numbers, e.g. "'A1', 'A2'".
        Dim InvoiceString As String = ""
        Dim InvCount As Integer = 0

        While TrnCount < X
            Try
                ' The second argument is TOTAL_TAX plus tax on the base rate plus tax on mileage.
                ' Mileage is extra miles×rate + pickup distance×rate + drop distance×rate.
                ' Example: base 100 at 7% adds 7; with 10 extra miles at 2 and 5 pickup at 3,
                ' mileage is 35, which adds 2.45. A balance of 0.01 or more leaves the row alone;
                ' anything lower, including negative, is collected.
                If BalanceDue(AmountOfLien(Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).TOTAL_CHARGE, Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).TOTAL_TAX + (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).TRANSPORT_BASE_RATE * (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).TRANSPORT_TAX_RATE / 100)) + ((Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).EXTRA_MILES * Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).EXTRA_MILES_RATE) + (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).PICKUP_DISTANCE * Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).PICKUP_RATE) + (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).DROP_DISTANCE * Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).DROP_RATE)) * (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).TRANSPORT_TAX_RATE / 100), Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).TRANSPORT_BASE_RATE, 0.0, ((Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).EXTRA_MILES * Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).EXTRA_MILES_RATE) + (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).PICKUP_DISTANCE * Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).PICKUP_RATE) + (Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).DROP_DISTANCE * Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).DROP_RATE)), Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).COMPANY_TAX_RATE), Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).PAYMENTS_TOTAL, Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).COLLECTIONS) >= 0.01 Then
                Else
                    If InvoiceString = "" Then
                        InvoiceString = "'" & Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).INVOICE_NUMBER & "'"
                    Else
                        InvoiceString = InvoiceString & ", '" & Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).INVOICE_NUMBER & "'"
                    End If
                    InvCount = InvCount + 1
                End If

                ' The batch flushes once it holds 501 invoices, keeping each list passed to
                ' SaveUpdatePaid bounded.
                If InvCount > 500 Then
                    SaveUpdatePaid(InvoiceString)
                    InvCount = 0
                    InvoiceString = ""
                End If
            Catch ex As Exception
                ErrCount = ErrCount + 1
                ' After five failing rows, the pending, unflushed invoices are discarded and
                ' TrnCount is set to X, so the increment ends the loop. Batches already flushed
                ' stay saved.
                If ErrCount >= 5 Then
                    InvoiceString = ""
                    TrnCount = X
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("Too many errors, invoices could not be processed. Please contact TALVETIA for assistance." & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                Else
                    Dim InvoiceText As String = ""
                    ' Reading the invoice number is guarded separately because the faulty row may
                    ' itself be what threw.
                    Try : InvoiceText = Me.DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(TrnCount).INVOICE_NUMBER.ToString : Catch ex2 As Exception : InvoiceText = "Unable to determine Invoice Number" : End Try
                    AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (3)")
                    AppendSB("Invoice: " & InvoiceText)
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected on Invoice " & InvoiceText & ":" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End If
            Finally
                ' This runs for every row, so without a kept-open connection it is closed after
                ' each iteration.
                If KeepDBConnectionOpen = False Then Me.OleDbConnection1.Close()
            End Try
            TrnCount = TrnCount + 1
            SplashProgress += 1
        End While
        ' Flushes the final partial batch; an empty list skips the call.
        If InvoiceString = "" Then       'Do nothing
        Else
            SaveUpdatePaid(InvoiceString)
        End If
        AppendSB("Records Updated")
        LogGSB()

    End Sub

End Class
