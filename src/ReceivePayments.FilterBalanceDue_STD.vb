' Loads transport invoice rows into a temporary dataset and recalculates each invoice's total and
' balance due. It selects either every invoice for one billing name or, when the name is "*", the
' single invoice typed in STDtxtInvoice. Rows whose balance is above half a cent are copied into
' DS_qry_TRANSPORT_PRINT_DATA2. The form-level XProcessCount and WorkingBit mark the form as busy,
' and SplashProgress and SplashProgressMax report progress. Errors are logged through AppendSB and
' LogGSB and shown in a message box.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls.UI

Partial Public Class ReceivePayments
    Inherits System.Windows.Forms.Form

    Private Sub FilterBalanceDue_STD(ByVal BillingName As String)

        WorkingBit = True
        ' XProcessCount counts nested calls. Only the call that brings the count to 1 resets the
        ' splash progress and starts XProcess; a nested call still builds a ClassXProcessing but
        ' never starts it.
        XProcessCount = XProcessCount + 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        AppendSB("Searching for invoices with active balances...")

        Dim i As Integer
        Dim r As Integer

        Dim t As Single

        Dim TotalInvoiceAmt As Double
        Dim TotalBalance As Double
        Dim TotalForRate As Double
        Dim TotalForLien As Double
        Dim TotalForTax As Double
        Dim TotalTax As Double
        Dim Balance As Single

        ' The comparison with "*" below is made on the already prepared value.
        BillingName = SQLStringPrepChr(BillingName)
        If BillingName = "*" Then
            DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE INVOICE_NUMBER = '" & SQLStringPrepChr(STDtxtInvoice.Text) & "' ORDER BY INVOICE_NUMBER"
        Else
            DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE BILLING_NAME = '" & BillingName & "' ORDER BY INVOICE_NUMBER"
        End If

        Try
            AppendSB("Initializing the Database...")
            OleDbConnection1.Open()
            ' The set is cleared before Fill so rows from an earlier search are not kept alongside
            ' the new ones.
            DS_qry_TRANSPORT_PRINT_DATA3.Clear() 'Temp Data Set - before rate calculation
            DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_qry_TRANSPORT_PRINT_DATA3)
        Catch err As Exception
            AppendSB(Name.ToString & ": FilterBalanceDue_TRN (1)")
            AppendSB("Message: " & err.Message)
            AppendSB("Stack: " & err.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal message box is open and are lowered
            ' as soon as it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & err.Message & vbCrLf & err.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            AppendSB("Initialization Complete")
            OleDbConnection1.Close()
        End Try

        BindingContext(DS_qry_TRANSPORT_PRINT_DATA3, "qry_TRANSPORT_PRINT_DATA").Position = 0
        ' With zero rows the loop body never runs, SplashProgressMax keeps the value set at the
        ' start, and the result set ends up empty.
        r = BindingContext(DS_qry_TRANSPORT_PRINT_DATA3, "qry_TRANSPORT_PRINT_DATA").Count
        If r > 0 Then
            SplashProgressMax = r + 1
        End If
        i = 0
        ' The result set is emptied here, and rows are added to it only by ImportRow inside the
        ' loop.
        DS_qry_TRANSPORT_PRINT_DATA2.Clear() 'Payment Data Set - after rate calculation
        AppendSB("Scanning Invoices...")
        Try
            Do While i < r

                'Calculate the total invoice amount

                t = DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).COMPANY_TAX_RATE

                ' TotalBalance holds the invoice's payments total and is passed to BalanceDue as
                ' the amount already paid.
                TotalBalance = CDbl(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).PAYMENTS_TOTAL)
                ' Tax is the stored TOTAL_TAX plus TRANSPORT_TAX_RATE percent of the base rate and
                ' of the mileage, pickup and drop charges. For example, a base of 100, charges of
                ' 50 and a rate of 8 add 8 + 4 = 12.
                TotalTax = DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).TOTAL_TAX + CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_BASE_RATE) * (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_TAX_RATE / 100) + ((DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES * CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES_RATE)) + (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_DISTANCE * CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_RATE)) + (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).DROP_DISTANCE * CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).DROP_RATE))) * (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_TAX_RATE / 100)
                TotalForTax = CDbl(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).TRANSPORT_BASE_RATE)
                TotalForLien = 0
                ' The same mileage, pickup and drop sum that was taxed above is passed on
                ' separately, and the lien part is always zero on this path.
                TotalForRate = (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES * CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).EXTRA_MILES_RATE)) + (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_DISTANCE * CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).PICKUP_RATE)) + (DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).DROP_DISTANCE * CSng(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).DROP_RATE))

                ' t, the company tax rate read at the top of the loop, is the last argument.
                TotalInvoiceAmt = TowAdminWA.AmountOfLien(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).TOTAL_CHARGE, TotalTax, TotalForTax, TotalForLien, TotalForRate, t)
                'Calculate the balance due
                Balance = TowAdminWA.BalanceDue(TotalInvoiceAmt, TotalBalance, DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i).COLLECTIONS)
                'Filter only invoices with balance due
                If Balance > 0.005 Then
                    ' ImportRow copies the row with its current values into the payment dataset.
                    DS_qry_TRANSPORT_PRINT_DATA2.qry_TRANSPORT_PRINT_DATA.ImportRow(DS_qry_TRANSPORT_PRINT_DATA3.qry_TRANSPORT_PRINT_DATA(i))
                End If

                i = i + 1
                ' SplashProgress advances by one per row, so it reaches about r + 1 against a
                ' maximum of r + 1.
                SplashProgress = SplashProgress + 1
            Loop
        Catch err As Exception
            AppendSB(Name.ToString & ": FilterBalanceDue_TRN (2)")
            AppendSB("Message: " & err.Message)
            AppendSB("Stack: " & err.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & err.Message & vbCrLf & err.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            AppendSB("Initialization Complete")
            OleDbConnection1.Close()
        End Try

        AppendSB("Scan Complete")
        LogGSB()

        ' Only the outermost call, the one that returns the count to zero, clears WorkingBit and
        ' releases XProcess.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

End Class
