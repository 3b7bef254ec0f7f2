' Reopens invoices that are flagged paid but still owe money, and marks a supplied list of
' invoices paid. UpdateIsUnPaid loads the paid transports whose tow started after a cutoff three
' years back into DS_TRN_Print_Data3. It recomputes each row's balance through TowAdminWA and
' gathers the invoices still owing at least one cent into a quoted SQL list. It then reloads those
' rows into DS_tbl_TRANSPORTS1, clears IS_PAID and saves. SaveUpdatePaid runs the same load, flag
' and save sequence but sets IS_PAID to True. Progress and errors go to TowAdminGlobal's status
' messages, and OleDbConnection1 is closed after use unless KeepDBConnectionOpen is set.
Imports System.Drawing.Printing
Imports Telerik.WinControls.Primitives
Imports Telerik.WinControls.UI

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in three stages: a filtered fill, a per-row balance scan, then a bulk IS_PAID reset. A
    ''' failure in an earlier stage leaves zero rows, so the later stages do nothing instead of
    ''' aborting.
    ''' </summary>
    Private Sub UpdateIsUnPaid()

        ' Counts rows whose balance calculation threw. The fifth failure abandons the whole scan.
        Dim ProcessErrorCount As Integer = 0

        ' These hold the cutoff date's day, month and year as text, so they can be spliced into
        ' the SQL filter as a yyyymmdd key.
        Dim FormatCurrentDate As String
        Dim FormatCurrentMonth As String
        Dim FormatCurrentYear As String

        Dim FormatCurrentDay_YT As String
        Dim FormatCurrentMonth_YT As String
        Dim FormatCurrentYear_YT As String

        TowAdminGlobal.AppendSB("Searching for invoices with active balances...")

        Try

            ' The cutoff is exactly three years before the current moment. Only rows with a later
            ' tow start date are examined.
            FormatCurrentDate = DatePart(DateInterval.Day, DateAdd(DateInterval.Year, -3, Now), FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
            FormatCurrentMonth = DatePart(DateInterval.Month, DateAdd(DateInterval.Year, -3, Now), FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
            FormatCurrentYear = DatePart(DateInterval.Year, DateAdd(DateInterval.Year, -3, Now), FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)

            FormatCurrentDay_YT = DatePart(DateInterval.Day, Now, FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
            FormatCurrentMonth_YT = DatePart(DateInterval.Month, Now, FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
            FormatCurrentYear_YT = DatePart(DateInterval.Year, Now, FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)

            ' The String variables are compared numerically here through implicit conversion. A
            ' day of 7 becomes "07", so the key always has eight digits and compares correctly as
            ' text, for example "0307" after "0215".
            If FormatCurrentDate < 10 Then FormatCurrentDate = "0" & FormatCurrentDate
            If FormatCurrentMonth < 10 Then FormatCurrentMonth = "0" & FormatCurrentMonth

            If FormatCurrentDay_YT < 10 Then FormatCurrentDay_YT = "0" & FormatCurrentDay_YT
            If FormatCurrentMonth_YT < 10 Then FormatCurrentMonth_YT = "0" & FormatCurrentMonth_YT

            ' The "MDE" and Case Else branches are identical and use Access syntax (TRUE and
            ' FORMAT with &). The "SQL" branch uses CONVERT style 112, which already yields
            ' yyyymmdd text. All branches compare that text against the same cutoff key.
            Select Case TowAdminGlobal.SQL_DatabaseType
                Case "MDE"

                    DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = TRUE) AND " &
                                                                 "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" & FormatCurrentYear & FormatCurrentMonth & FormatCurrentDate & "'"

                    ' Loads tbl_RC_DATA with the same paid-and-recent filter, expressed as a
                    ' subquery on invoice numbers, so both datasets cover the same set of
                    ' invoices.
                    Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN (SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = TRUE) AND " &
                                     "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" &
                                     FormatCurrentYear & FormatCurrentMonth & FormatCurrentDate & "')", True)

                Case "SQL"

                    DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = 1) AND " &
                                                                 "(CONVERT(VARCHAR, TOW_START, 112)) > '" & FormatCurrentYear & FormatCurrentMonth & FormatCurrentDate & "'"

                    Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN (SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = 1) AND " &
                                     "(CONVERT(VARCHAR, TOW_START, 112)) > '" & FormatCurrentYear & FormatCurrentMonth & FormatCurrentDate & "')", True)

                Case Else

                    DA_TRN_Print_Data.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = TRUE) AND " &
                                                                 "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" & FormatCurrentYear & FormatCurrentMonth & FormatCurrentDate & "'"

                    Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN (SELECT INVOICE_NUMBER FROM qry_TRANSPORT_PRINT_DATA WHERE (IS_PAID = TRUE) AND " &
                                     "(FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) > '" &
                                     FormatCurrentYear & FormatCurrentMonth & FormatCurrentDate & "')", True)

            End Select

            TowAdminGlobal.AppendSB("Initializing the Database...")

            If (OleDbConnection1.State = ConnectionState.Closed) Then OleDbConnection1.Open()

            ' The dataset is cleared before filling so rows from an earlier run are not mixed with
            ' this query's results.
            DS_TRN_Print_Data3.Clear()

            DA_TRN_Print_Data.Fill(DS_TRN_Print_Data3)

        Catch ex As Exception

            ' Clearing on failure makes the row count below zero, so the scan and reset stages are
            ' skipped.
            DS_TRN_Print_Data3.Clear()

            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (1)")

            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)

            TowAdminGlobal.LogGSB()

            ' Both pause flags stay True only while the modal message box is shown. They are reset
            ' right after it closes.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True

            MsgBox("An error has been detected:" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        Finally

            TowAdminGlobal.AppendSB("Initialization Complete")

            If TowAdminGlobal.KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            End If

        End Try

        Dim i As Integer = 0
        Dim rowCount As Integer = 0

        Try

            ' The BindingContext count is used as the loop bound for the typed table indexed
            ' below.
            Me.BindingContext(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA").Position = 0
            rowCount = Me.BindingContext(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA").Count

            If rowCount > 0 Then
                ' The maximum is one more than the row count. The loop adds one progress step per
                ' row.
                TowAdminGlobal.SplashProgressMax = rowCount + 1
            End If

        Catch ex As Exception

            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (2)")

            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)

            TowAdminGlobal.LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True

            MsgBox("An error has been detected:" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        ' Cleared here and not used further in this method.
        DS_TRN_Print_Data2.Clear()

        TowAdminGlobal.AppendSB("Scanning Invoices...")

        Dim INList As String = ""

        'qry_TRANSPORT_PRINT_DATA
        While i < rowCount

            Try

                ' Tax passed to AmountOfLien is TOTAL_TAX plus the base rate and the mileage
                ' charges, each taxed at TRANSPORT_TAX_RATE percent. Base 100 at rate 8 adds 8;
                ' extra miles 10×2 plus pickup 5×1 gives 25, which adds 2. The mileage sum is also
                ' passed on its own, with 0 and COMPANY_TAX_RATE. BalanceDue then nets out
                ' payments and collections. A result under 0.01, including zero or negative,
                ' counts as settled.
                If TowAdminWA.BalanceDue(
                    TowAdminWA.AmountOfLien(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).TOTAL_CHARGE, DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).TOTAL_TAX +
                                                                                                         (CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_BASE_RATE, Single) *
                                                                                                         (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_TAX_RATE / 100)) +
                                                                                                         ((DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES * CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES_RATE, Single)) +
                                                                                                         (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_DISTANCE * CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_RATE, Single)) +
                                                                                                         (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).DROP_DISTANCE * CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).DROP_RATE, Single))) *
                                                                                                         (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_TAX_RATE / 100),
                    DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_BASE_RATE, 0,
                    (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES * CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES_RATE, Single)) +
                                                                                       (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_DISTANCE * CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_RATE, Single)) +
                    (DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).DROP_DISTANCE * CType(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).DROP_RATE, Single)),
                    DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).COMPANY_TAX_RATE), DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).PAYMENTS_TOTAL, DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).COLLECTIONS) >= 0.01 Then

                    ' Builds a comma-separated list of quoted invoice numbers. Embedded single
                    ' quotes are doubled, so O'Neil becomes 'O''Neil' and the IN clause stays well
                    ' formed.
                    If INList = "" Then
                        INList = "'" & Replace(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).INVOICE_NUMBER, "'", "''") & "'"
                    Else
                        INList = INList & ", '" & Replace(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).INVOICE_NUMBER, "'", "''") & "'"
                    End If
                End If

            Catch ex As Exception

                ProcessErrorCount = ProcessErrorCount + 1

                ' Errors 1 to 4 each get a logged entry and a message box, and scanning continues
                ' with the next row.
                If ProcessErrorCount < 5 Then

                    Dim errorINuber As String = ""

                    Try
                        ' Reading the invoice number can itself throw, for example on a bad row,
                        ' so it has its own fallback text.
                        errorINuber = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(i).INVOICE_NUMBER.ToString
                    Catch ex_invoicenotfound As Exception
                        errorINuber = "Unable to determine Invoice Number"
                    End Try

                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": FilterBalanceDue_TRN (3)")

                    TowAdminGlobal.AppendSB("Invoice: " & errorINuber)
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)

                    TowAdminGlobal.LogGSB()

                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True

                    MsgBox("An error has been detected on Invoice " & errorINuber & ":" & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                Else

                    ' On the fifth error the collected list is discarded and i is set to rowCount.
                    ' After the increment below the loop ends, and no invoice is reset.
                    INList = ""
                    i = rowCount

                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True

                    MsgBox("Too many invoices could not be processed. Please contact TALVETIA for assistance." & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")

                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False

                End If

            Finally

                If TowAdminGlobal.KeepDBConnectionOpen = False Then OleDbConnection1.Close()

            End Try

            i = i + 1
            ' Progress advances once per row, including failed rows.
            TowAdminGlobal.SplashProgress = TowAdminGlobal.SplashProgress + 1

        End While

        ' IN () with no values is invalid SQL. The literal 'NOTHING' keeps the query valid and
        ' matches only an invoice literally numbered NOTHING.
        If INList = "" Then
            INList = "'NOTHING'"
        End If

        TowAdminGlobal.AppendSB("Scan Complete, Updating Records")

        ' Only the invoices that still owe a balance are loaded into DS_tbl_TRANSPORTS1 for
        ' editing.
        Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER IN (" & INList & ")")

        i = 0
        rowCount = Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count

        ' The save runs only when at least one row matched. With the 'NOTHING' list no save
        ' happens.
        If rowCount > 0 Then
            While i < rowCount
                DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).IS_PAID = False
                i += 1
            End While
            Save_tbl_TRANSPORTS()
        End If

        TowAdminGlobal.AppendSB("Records Updated")

        TowAdminGlobal.LogGSB()

    End Sub

    ''' <summary>
    ''' parPaidINList must already be a quoted, comma-separated list in the same form UpdateIsUnPaid
    ''' builds. An empty string would leave the IN clause empty.
    ''' </summary>
    Private Sub SaveUpdatePaid(parPaidINList As String)

        TowAdminGlobal.AppendSB("Updating Records")

        Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER IN (" & parPaidINList & ")")

        Dim i As Integer = 0
        Dim rowCount As Integer = Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count

        ' Every loaded row is set to paid. The save is skipped when no invoice in the list was
        ' found.
        If rowCount > 0 Then
            While i < rowCount
                DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).IS_PAID = True
                i += 1
            End While
            Save_tbl_TRANSPORTS()
        End If

    End Sub

End Class
