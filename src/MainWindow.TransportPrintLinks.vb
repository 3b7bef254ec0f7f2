' Handles the transport print button and the links that open transport sub-forms. The print
' handler matches the combo text to a report name and .rpt file. It builds a WHERE clause from the
' invoice number with single quotes doubled and sets form-level report fields. It then shows
' PRINT_VIEW modally. Each link handler stores the invoice number and a tab index, shows
' TRNInformation modally, and then reloads the transport data inside a nesting counter,
' XProcessCount, that starts a ClassXProcessing only for the outermost call. TimerBypass is raised
' before every modal dialog and lowered after it closes, and log lines added with AppendSB are
' flushed by LogGSB at the end of each handler.
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient
Imports System.EventArgs
Imports System.Text
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.PropertyEditing

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


#Region "TRAINING STUFF"

    ''' <summary>
    ''' Branches on the exact combo text, so any text that matches none of the eight cases prints
    ''' nothing and only reaches LogGSB. The eight branches share one sequence. They differ only in
    ''' their log wording, ReportType and ReportSource, and ReportSource is always ReportType plus
    ''' ".rpt".
    ''' </summary>
    Private Sub TRNbtnPrint_Click(sender As Object, e As EventArgs) Handles TRNbtnPrint.Click
        ' Matching is by literal caption, so renaming a combo item without changing its Case
        ' string silently disables that print option.
        Select Case TRNcboPrint.Text
            Case "Print Invoice (Customer)"
                AppendSB("Print Invoice to Billing Name...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                ' These four assignments run before the invoice is checked, so with an empty
                ' invoice number they still overwrite the previous values even though no dialog
                ' opens.
                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_BILLING2"
                ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING2.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                ' An empty invoice label falls into the empty Case "" branch. No dialog is shown,
                ' and SQLWhereClause, SQLSelectClause and RCReportNumber keep whatever they held
                ' before.
                Select Case INV
                    Case ""
                    Case Else
                        ' On an empty builder, Insert at 0 acts like Append. The leading space
                        ' lets the clause follow a select statement directly. For invoice 12'4 the
                        ' result is " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '12''4'", because
                        ' doubling the quote keeps it inside the SQL string literal.
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        ' RCReportNumber holds the invoice only while the dialog is open and is
                        ' cleared right after. TRNPrintInvoiceNumber receives the raw invoice
                        ' text, without the doubled quotes used in the WHERE clause.
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        ' TimerBypass stays True for as long as the modal preview is open and is
                        ' set back to False only after ShowDialog returns.
                        TimerBypass = True
                        ' The Using block disposes the preview form as soon as the dialog closes,
                        ' so each print creates a new PRINT_VIEW.
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                ' Clears and drops the local builder. The clause string has already been copied
                ' into SQLWhereClause by ToString, so this does not affect it.
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' Same sequence as the customer invoice, but with owner-directed log text and the RO2
            ' report.
            Case "Print Invoice (Owner)"
                AppendSB("Print Invoice to Vehicle Owner...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_RO2"
                ReportSource = "CR_XI_BILLING_TRANSPORT_RO2.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' Same sequence, using the BILLING_SB report for the customer.
            Case "Print Invoice w/ SB (Customer)"
                AppendSB("Print Invoice to Billing Name...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_BILLING_SB"
                ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING_SB.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' Same sequence, using the RO_SB report for the vehicle owner.
            Case "Print Invoice w/ SB (Owner)"
                AppendSB("Print Invoice to Vehicle Owner...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_RO_SB"
                ReportSource = "CR_XI_BILLING_TRANSPORT_RO_SB.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' The mail variant uses the base BILLING report, which has no suffix.
            Case "Print Invoice - Mail (Customer)"
                AppendSB("Print Invoice to Billing Name...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_BILLING"
                ReportSource = "CR_XI_BILLING_TRANSPORT_BILLING.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' The mail variant for the owner uses the base RO report.
            Case "Print Invoice - Mail (Owner)"
                AppendSB("Print Invoice to Vehicle Owner...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_BILLING_TRANSPORT_RO"
                ReportSource = "CR_XI_BILLING_TRANSPORT_RO.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' The receipt for the billing name uses the RECEIPT_TRANSPORT_BILLING_SB report, keyed
            ' on the same invoice WHERE clause.
            Case "Print Receipt (Customer)"
                AppendSB("Print Receipt to Billing Name...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_RECEIPT_TRANSPORT_BILLING_SB"
                ReportSource = "CR_XI_RECEIPT_TRANSPORT_BILLING_SB.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

            ' The receipt for the vehicle owner uses the RECEIPT_TRANSPORT_RO_SB report, with the
            ' same invoice-keyed WHERE clause as every other branch.
            Case "Print Receipt (Owner)"
                AppendSB("Print Receipt to Vehicle Owner...")
                AppendSB("Invoice Number: " & TRNlblInvoiceNumberData.Text)

                SplashProgress = 66
                PrintPrev = True
                PrintDS = "TRNDS"
                ReportType = "CR_XI_RECEIPT_TRANSPORT_RO_SB"
                ReportSource = "CR_XI_RECEIPT_TRANSPORT_RO_SB.rpt"

                Dim SB As New StringBuilder
                Dim INV As String = TRNlblInvoiceNumberData.Text
                Select Case INV
                    Case ""
                    Case Else
                        SB.Insert(0, " WHERE tbl_TRANSPORTS.INVOICE_NUMBER = '")
                        SB.Append(INV.Replace("'", "''"))
                        SB.Append("'")
                        SQLWhereClause = SB.ToString
                        RCReportNumber = INV
                        SQLSelectClause = TRNPrintInvoiceNumber(INV)

                        TimerBypass = True
                        Using _TRNPRINTVIEW As New PRINT_VIEW
                            _TRNPRINTVIEW.ShowDialog(Me)
                        End Using
                        TimerBypass = False
                        RCReportNumber = ""
                End Select
                SB.Remove(0, SB.Length)
                SB = Nothing

        End Select
        ' Runs for every combo value, including unmatched ones, and flushes the AppendSB lines
        ' written above.
        LogGSB()
    End Sub

#Region "SUB FORMS CLICKS"
    ''' <summary>
    ''' All seven link handlers below follow the same sequence and differ only in SubTPIndex and log
    ''' text. Tow Information uses index 0, Vehicle Information uses 1, and the five rate, charge,
    ''' payment and collection links all use 2.
    ''' </summary>
    Private Sub TRNTowInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNTowInformation.LinkClicked
        AppendSB("Transport - Click Tow Information")
        ' The invoice number is stored in TRNSQLCriteria and SubTPIndex before the dialog is
        ' created. An empty invoice label is passed through as an empty string unchanged.
        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 0
        ' SubFormLoading and NoEvents are set True here, and no line in this handler sets them
        ' back.
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        ' XProcessCount counts nested processing calls. If it was 0, it becomes 1, the splash
        ' progress resets to 1 of 100, and X is started. If another call is already running (for
        ' example, the count goes from 1 to 2), X is created but never started, and the progress
        ' values are left alone.
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        ' The clamp to 1 also repairs a negative count, so a count of -1 raised to 0 still starts
        ' X with the count set to 1.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If

        ' The transport data is reloaded only after the sub-form has closed, so edits made in
        ' TRNInformation show up here. The position-changed routine then refreshes the bound
        ' display.
        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        ' DBLockedProceed is checked after the reload. When it is False, the handler logs which
        ' handler failed, raises both pause flags while the modal message shows OopsMessage, and
        ' then lowers them.
        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNTowInformation (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        ' The exit side of the nesting counter. Only when it reaches 0 (clamped up from a negative
        ' value) does the handler clear WorkingBit, release X and force a collection. With the
        ' count at 2, the decrement leaves it at 1 and WorkingBit stays True.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        ' The closing log line marks the end of the handler, and LogGSB writes out everything
        ' appended since the click.
        AppendSB("End Tow Information")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Same sequence as Tow Information, but opens TRNInformation with SubTPIndex 1.
    ''' </summary>
    Private Sub TRNVehicleInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNVehicleInformation.LinkClicked
        AppendSB("Transport - Click Vehicle Information")
        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 1
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If

        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNVehicleInformation (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        AppendSB("End Vehicle Information")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Base Rate opens the sub-form at index 2, the same index the mileage, charges, payments and
    ''' collections links use.
    ''' </summary>
    Private Sub TRNBaseRate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNBaseRate.LinkClicked
        AppendSB("Transport - Click Base Rate")

        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 2
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        ' X is constructed on every call. It is started only when this is the outermost call.
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If


        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()


        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNBaseRate (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        AppendSB("End Base Rate")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Mileage shares index 2 with Base Rate, so both links open the same tab and differ only in
    ''' their log text.
    ''' </summary>
    Private Sub TRNMileageRate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNMileageRate.LinkClicked
        AppendSB("Transport - Click Mileage")

        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 2
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If

        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNMileageRate (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        AppendSB("End Mileage")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Misc Charges also opens index 2 and then runs the same reload and error check.
    ''' </summary>
    Private Sub TRNCharges_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNCharges.LinkClicked
        AppendSB("Transport - Click Misc Charges")

        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 2
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If

        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNCharges (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        AppendSB("End Misc Charges")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Payments opens index 2. The reload afterward picks up any payments entered in the sub-form.
    ''' </summary>
    Private Sub TRNPayments_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNPayments.LinkClicked
        AppendSB("Transport - Click Payments")

        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 2
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If


        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()


        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNPayments (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        AppendSB("End Payments")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Collections opens index 2 and runs the same counter, reload and error handling as the other
    ''' links.
    ''' </summary>
    Private Sub TRNCollections_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNCollections.LinkClicked
        AppendSB("Transport - Click Collections")

        TRNSQLCriteria = TRNlblInvoiceNumberData.Text
        SubTPIndex = 2
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using _TRNInformation As New TRNInformation
            _TRNInformation.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        Dim X As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            X.Start()
        End If


        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()
        ' This error check runs directly after the position-changed refresh, in the same order as
        ' in the other handlers.
        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": " & "TRNCollections (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            X = Nothing
            GC.Collect()
        End If
        AppendSB("End Collections")
        LogGSB()
    End Sub
#End Region
#End Region

End Class
