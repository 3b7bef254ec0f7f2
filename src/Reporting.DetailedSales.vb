' Builds a date-filtered query over the impound and transport payment tables and fills both
' datasets through OleDbConnection1. It then turns every payment row into a row of DS_cds_INCOME1,
' with negated amounts, a transaction type and a charge description from DetailedSalesCharges. The
' date pickers and radSpecificDate choose the filter, and SQL_DatabaseType chooses the SQL
' dialect. If either fill throws, the error is logged and shown, nothing is added to the income
' dataset, and False is returned. Progress goes out through SplashProgress and SplashProgressMax
' while the rows are scanned.
Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

#Region "Sales/Income Reports"

    ''' <summary>
    ''' Runs the Detailed Sales/Income report query and fills the table
    ''' </summary>
    Private Function DetailedSales() As Boolean
        Dim S_StartDay As String
        Dim S_StartMonth As String
        Dim S_StartYear As String
        Dim S_EndDay As String
        Dim S_EndMonth As String
        Dim S_EndYear As String
        Dim S_SQL_IMPOUND As String
        Dim S_SQL_TRANSPORT As String

        Dim S_SQL_ADDON As String
        Dim bProceed As Boolean = True

        ' DatePart returns numbers that are stored here as strings, so day 7 becomes "7" until it
        ' is padded below.
        S_StartDay = DatePart(DateInterval.Day, dtpStartDate.Value)
        S_StartMonth = DatePart(DateInterval.Month, dtpStartDate.Value)
        S_StartYear = DatePart(DateInterval.Year, dtpStartDate.Value)
        S_EndDay = DatePart(DateInterval.Day, dtpEndDate.Value)
        S_EndMonth = DatePart(DateInterval.Month, dtpEndDate.Value)
        S_EndYear = DatePart(DateInterval.Year, dtpEndDate.Value)

        ' The comparison turns the string back into a number. Month 3 and day 7 become "03" and
        ' "07", so each date forms a fixed-width yyyymmdd key. The year is left as it is, and the
        ' database-side expressions also assume four digits.
        If S_StartDay < 10 Then S_StartDay = "0" & S_StartDay
        If S_StartMonth < 10 Then S_StartMonth = "0" & S_StartMonth
        If S_EndDay < 10 Then S_EndDay = "0" & S_EndDay
        If S_EndMonth < 10 Then S_EndMonth = "0" & S_EndMonth

        ' Both queries select the same columns in the same order, so the two scan loops below read
        ' the same fields from each table.
        S_SQL_IMPOUND = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, " & _
            "PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, " & _
            "PAYMENT_CREDIT_CARD_TYPE, PAYMENT_DATE, PAYMENT_ID, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_IMPOUND"

        S_SQL_TRANSPORT = "SELECT INVOICE_NUMBER, PAYMENT_BASE_AMOUNT, PAYMENT_CASH, PAYMENT_CHECK, " & _
            "PAYMENT_CHECK_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, " & _
            "PAYMENT_CREDIT_CARD_TYPE, PAYMENT_DATE, PAYMENT_ID, PAYMENT_TAX_PAID FROM tbl_PAYMENTS_TRANSPORT"

        ' A specific date matches the start date exactly, and the end picker is ignored on this
        ' branch.
        If radSpecificDate.Checked Then
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' FORMAT pads year, month and day, building the same yyyymmdd text on the
                    ' database side.
                    S_SQL_ADDON = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) = '" & S_StartYear & S_StartMonth & S_StartDay & "'"
                Case "SQL"
                    ' CONVERT style 112 produces yyyymmdd text, which matches the key built above.
                    S_SQL_ADDON = " WHERE (CONVERT(VARCHAR, PAYMENT_DATE, 112)) = '" & S_StartYear & S_StartMonth & S_StartDay & "'"
                ' Any database type other than MDE or SQL falls back to the FORMAT expression.
                Case Else
                    S_SQL_ADDON = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) = '" & S_StartYear & S_StartMonth & S_StartDay & "'"
            End Select
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' BETWEEN on zero-padded yyyymmdd strings is inclusive at both ends, and text
                    ' order equals date order because every part has a fixed width.
                    S_SQL_ADDON = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & S_StartYear & S_StartMonth & S_StartDay & "' AND '" & S_EndYear & S_EndMonth & S_EndDay & "'"
                Case "SQL"
                    S_SQL_ADDON = " WHERE (CONVERT(VARCHAR, PAYMENT_DATE, 112)) BETWEEN '" & S_StartYear & S_StartMonth & S_StartDay & "' AND '" & S_EndYear & S_EndMonth & S_EndDay & "'"
                Case Else
                    S_SQL_ADDON = " WHERE (FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & S_StartYear & S_StartMonth & S_StartDay & "' AND '" & S_EndYear & S_EndMonth & S_EndDay & "'"
            End Select
        End If

        ' Both queries get the same WHERE clause. Ordering by invoice keeps each invoice's
        ' payments next to each other, which the impound loop's previous-invoice check relies on.
        S_SQL_IMPOUND = S_SQL_IMPOUND & S_SQL_ADDON & " ORDER BY INVOICE_NUMBER, PAYMENT_DATE ASC"
        DA_tbl_PAYMENTS_IMPOUND.SelectCommand.CommandText = S_SQL_IMPOUND

        S_SQL_TRANSPORT = S_SQL_TRANSPORT & S_SQL_ADDON & " ORDER BY INVOICE_NUMBER, PAYMENT_DATE ASC"
        DA_tbl_PAYMENTS_TRANSPORT.SelectCommand.CommandText = S_SQL_TRANSPORT

        ' Fill adds to whatever rows are already present, so both datasets are emptied first to
        ' hold only this range.
        DS_tbl_PAYMENTS_IMPOUND1.Clear()
        DS_tbl_PAYMENTS_TRANSPORT1.Clear()
        Try
            ' The connection is opened only when closed, so one that is kept open is reused.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DA_tbl_PAYMENTS_IMPOUND.Fill(DS_tbl_PAYMENTS_IMPOUND1)
            DA_tbl_PAYMENTS_TRANSPORT.Fill(DS_tbl_PAYMENTS_TRANSPORT1)
            bProceed = True
        Catch exError As Exception
            ' A failure in either fill skips the whole row-building block and makes the function
            ' return False.
            bProceed = False

            AppendSB(Me.Name.ToString() & ": DailyIncome")
            AppendSB("Message: " & exError.Message)
            AppendSB("Stack: " & exError.StackTrace)
            LogGSB()

            ' Both pause flags are held True only while the modal message box is showing, then
            ' reset.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exError.Message & vbCrLf & exError.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs on both success and failure, and leaves the connection open when
            ' KeepDBConnectionOpen is set.
            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
        End Try

        If bProceed = True Then
            Dim S_Description As String = ""
            Dim S_PrevInvoice As String = ""
            Dim S_TransactionType As String
            Dim fPaymentAmount As Single
            Dim I_Current As Integer = 0
            Dim I_RecordCount As Integer

            AppendSB("Scanning Impound Invoices")

            I_RecordCount = Me.BindingContext.Item(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count
            ' The income dataset is cleared once, here. The transport loop appends after the
            ' impound rows, so the result holds both.
            DS_cds_INCOME1.Clear()
            Me.BindingContext.Item(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Position = I_Current

            ' The maximum is the count plus 2 and progress starts at 1. With 5 rows the maximum is
            ' 7 and progress runs from 1 to 6.
            SplashProgressMax = I_RecordCount + 2
            SplashProgress = I_Current + 1

            While (I_Current < I_RecordCount)
                ' The total is base plus tax. Base 100 and tax 8 give 108, which is stored as -108
                ' below.
                fPaymentAmount = DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_TAX_PAID

                ' Cash is tested first, then credit card, then check. The first flag that is set
                ' wins, so a row flagged as both cash and check counts as cash.
                If DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CASH Then
                    S_TransactionType = "PAYMENT - CASH"
                Else
                    If DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CREDIT_CARD Then
                        S_TransactionType = "PAYMENT - CREDIT CARD"
                    Else
                        If DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CHECK Then
                            S_TransactionType = "PAYMENT - CHECK"
                        Else
                            S_TransactionType = "PAYMENT - OTHER"
                        End If
                    End If
                End If

                ' Charges are looked up only when the invoice number changes. Later payments on
                ' the same invoice reuse the description found with the first payment's date.
                If S_PrevInvoice <> DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).INVOICE_NUMBER Then
                    S_PrevInvoice = DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).INVOICE_NUMBER
                    S_Description = DetailedSalesCharges(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).INVOICE_NUMBER, "IMP", DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_DATE)
                End If

                ' The invoice number and description are wrapped in single quotes. Base, tax and
                ' total are negated, and the constant 1 is passed in the eleventh position.
                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).INVOICE_NUMBER & "'", DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_BASE_AMOUNT * -1, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CASH, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CHECK, "'" & S_Description & "'", DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CHECK_NAME, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CREDIT_CARD, S_TransactionType, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_CREDIT_CARD_NAME, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_DATE, 1, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND.Item(I_Current).PAYMENT_TAX_PAID * -1, fPaymentAmount * -1)

                I_Current = I_Current + 1
                SplashProgress = I_Current + 1
                ' The binding position is advanced in step with the row index used for reading.
                Me.BindingContext.Item(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Position = I_Current
            End While

            AppendSB("Scanning Standard Tow Invoices")
            ' The index and progress restart for the transport table, but DS_cds_INCOME1 is not
            ' cleared, so transport rows follow the impound rows.
            I_Current = 0
            I_RecordCount = Me.BindingContext.Item(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count
            Me.BindingContext.Item(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Position = I_Current

            SplashProgressMax = I_RecordCount + 2
            SplashProgress = I_Current + 1

            While (I_Current < I_RecordCount)

                fPaymentAmount = DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_TAX_PAID

                If DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CASH Then
                    S_TransactionType = "PAYMENT - CASH"
                Else
                    If DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CREDIT_CARD Then
                        S_TransactionType = "PAYMENT - CREDIT CARD"
                    Else
                        If DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CHECK Then
                            S_TransactionType = "PAYMENT - CHECK"
                        Else
                            S_TransactionType = "PAYMENT - OTHER"
                        End If
                    End If
                End If
                ' Unlike the impound loop, the transport loop calls DetailedSalesCharges for every
                ' payment, passing "STD" and that payment's own date.
                S_Description = DetailedSalesCharges(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).INVOICE_NUMBER, "STD", DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_DATE)
                ' Same column layout and negation as the impound rows, so both sources appear side
                ' by side in one income table.
                DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow("'" & DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).INVOICE_NUMBER & "'", DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_BASE_AMOUNT * -1, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CASH, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CHECK, "'" & S_Description & "'", DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CHECK_NAME, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CREDIT_CARD, S_TransactionType, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_CREDIT_CARD_NAME, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_DATE, 1, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT.Item(I_Current).PAYMENT_TAX_PAID * -1, fPaymentAmount * -1)

                I_Current = I_Current + 1
                SplashProgress = I_Current + 1
                Me.BindingContext.Item(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Position = I_Current
            End While
        End If

        ' True only when both fills succeeded. Row-building errors inside the loops are not caught
        ' here.
        Return bProceed


    End Function

#End Region


End Class
