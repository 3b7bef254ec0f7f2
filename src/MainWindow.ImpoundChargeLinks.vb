' Five link handlers on the impound view, for Release, Auction, Misc Charges, Payments and Base
' Charge, share one pattern. Each copies the shown invoice number and a tab index into shared
' fields, opens the modal IMPInformation dialog, and then reloads the data sets and refreshes the
' form once the dialog closes. The reload runs even if the dialog step throws, because that first
' Try only logs and reports the error. XProcessCount, WorkingBit and the splash progress fields
' are shared with other work, so only the outermost caller starts SClx, and only the last caller
' to finish clears WorkingBit.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Web.Services
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports System.ComponentModel

Partial Public Class MainWindow


    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Opens the dialog on tab 3 in "ReleaseVehicle" mode for the current invoice, then reloads
    ''' through LoadDataSet, so the form shows whatever the dialog changed.
    ''' </summary>
    Private Sub IMPRelease_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPRelease.LinkClicked

        AppendSB("Impound - Click Release")

        Try

            ' These shared fields are set before the dialog is created, because the handler passes
            ' the dialog nothing else. SubTPIndex is 3 for Release and Auction, and 4 for the
            ' three charge links.
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 3
            SubFormLoading = True
            NoEvents = True
            GlobalStringParam = "ReleaseVehicle"
            TimerBypass = True

            Try
                Using IMPInformation = New IMPInformation
                    IMPInformation.ShowDialog(Me)
                End Using
            Finally
                ' These resets run whether the dialog returns normally or throws.
                TimerBypass = False
                ' GlobalStringParam is cleared because the charge handlers never set it. Left as
                ' is, a later Misc Charges or Base Charge dialog would still carry the release
                ' mode.
                GlobalStringParam = ""
            End Try

        Catch ex As Exception
            ' Tag "(1)" marks a failure in the dialog step. After the message box closes,
            ' execution falls through to the reload below rather than leaving the handler.
            AppendSB(Name.ToString & ": IMPRelease (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are True only while the modal MsgBox is open and are
            ' set back to False as soon as the user dismisses it.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' XProcessCount counts overlapping work. For example, going from 0 to 1 resets
        ' SplashProgress to 1 of 100 and starts SClx. Going from 1 to 2 builds SClx but never
        ' starts it, and at the end the count falls back to 1, so WorkingBit stays True for the
        ' outer caller.
        WorkingBit = True
        XProcessCount += 1
        Dim SClx As New ClassXProcessing(10)
        ' Clamping to 1 also repairs a count that had drifted below zero, so a stray extra
        ' decrement elsewhere cannot stop the splash from starting.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SClx.Start()
        End If

        Try

            ' KeepDBConnectionOpen is held True across both fills, and the connection is then
            ' closed here explicitly. If a fill throws, the Catch resets the flag and closes the
            ' connection.
            KeepDBConnectionOpen = True
            ' Release and Auction reload through LoadDataSet, while the three charge links use
            ' RefreshDataSet. StateFillDataSet follows in all five.
            LoadDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            ' Runs after the fills and the close, so it sees the reloaded rows rather than the
            ' ones loaded before the dialog opened.
            DS_Impound_Info1_PositionChanged()

            ' A reload can finish without throwing and still report DBLockedProceed as False. In
            ' that case the user sees OopsMessage, and the log carries tag "(3)".
            If DBLockedProceed = False Then
                AppendSB(Name.ToString & ": IMPRelease (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            ' Tag "(2)" separates a reload failure from "(1)", a dialog failure, and "(3)", the
            ' lock check, when reading the log.
            AppendSB(Name.ToString & ": IMPRelease (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' This decrement pairs with the increment above. WorkingBit is cleared and SClx released
        ' only when the count reaches zero, and a negative count is clamped back to zero.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SClx = Nothing
            GC.Collect()
        End If

        ' The end marker is appended and LogGSB flushes the buffer, so the log shows each click as
        ' a complete begin/end pair.
        AppendSB("End Release")
        LogGSB()

    End Sub


    ''' <summary>
    ''' Matches the Release handler except that it opens the dialog in "AuctionVehicle" mode and
    ''' logs under IMPAuction tags.
    ''' </summary>
    Private Sub IMPAuction_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPAuction.LinkClicked

        AppendSB("Impound - Click Auction")

        Try

            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 3
            SubFormLoading = True
            NoEvents = True
            GlobalStringParam = "AuctionVehicle"
            TimerBypass = True
            Try
                Using IMPInformation = New IMPInformation
                    IMPInformation.ShowDialog(Me)
                End Using
            Finally
                ' Resetting in Finally keeps TimerBypass from staying True if ShowDialog throws.
                ' Clearing GlobalStringParam stops the auction mode leaking into a later dialog.
                TimerBypass = False
                GlobalStringParam = ""
            End Try

        Catch ex As Exception
            AppendSB(Name.ToString & ": IMPAuction (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1
        Dim SClx As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SClx.Start()
        End If

        Try

            KeepDBConnectionOpen = True
            LoadDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            ' As in Release, this runs only after the connection is closed, so the form is
            ' refreshed from the data just reloaded.
            DS_Impound_Info1_PositionChanged()

            If DBLockedProceed = False Then
                AppendSB(Name.ToString & ": IMPAuction (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Name.ToString & ": IMPAuction (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SClx = Nothing
            GC.Collect()
        End If

        AppendSB("End Auction")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Opens the dialog on tab 4 with the company name copied into CurrentCo. It sets no
    ''' GlobalStringParam and afterwards reloads through RefreshDataSet rather than LoadDataSet.
    ''' </summary>
    Private Sub IMPCharges_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPCharges.LinkClicked

        AppendSB("Impound - Click Misc Charges")

        Try

            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            CurrentCo = IMPlblCompanyName.Text
            SubTPIndex = 4
            SubFormLoading = True
            NoEvents = True
            TimerBypass = True
            Using IMPInformation = New IMPInformation
                IMPInformation.ShowDialog(Me)
            End Using
            ' TimerBypass is reset on both paths by hand rather than in a Finally. If ShowDialog
            ' throws, Using disposes the dialog first, and then the Catch below clears the flag.
            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Name.ToString & ": IMPCharges (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1
        Dim SClx As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SClx.Start()
        End If

        Try

            KeepDBConnectionOpen = True
            ' RefreshDataSet replaces LoadDataSet here. The connection handling around it is the
            ' same as in Release.
            RefreshDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            DS_Impound_Info1_PositionChanged()

            If DBLockedProceed = False Then
                AppendSB(Name.ToString & ": IMPCharges (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Name.ToString & ": IMPCharges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SClx = Nothing
            GC.Collect()
        End If

        AppendSB("End Misc Charges")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Copies the figures shown on the form into the shared Calculator fields, then opens the same
    ''' tab-4 dialog as Misc Charges and reloads the same way.
    ''' </summary>
    Private Sub IMPPayments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPPayments.LinkClicked

        AppendSB("Impound - Click Payments")

        Try
            'Impound Payments Calculator Fields;
            If IMPlblBaseChargeData.Text = "" Then
                CalculatorBaseRate = 0
            Else
                CalculatorBaseRate = CDbl(IMPlblBaseChargeData.Text)
            End If
            If IMPlblStorageRateData.Text = "" Then
                CalculatorStorageRate = 0
            Else
                CalculatorStorageRate = CDbl(IMPlblStorageRateData.Text)
            End If
            If IMPlblTaxRateData.Text = "" Then
                CalculatorTaxRate = 0
            Else
                CalculatorTaxRate = CDbl(IMPlblTaxRateData.Text)
            End If
            If IMPlblNetChargeData.Text = "" Then
                CalculatorMiscRate = 0
            Else
                ' CalculatorMiscRate is read from the net charge label, not from a label of its
                ' own.
                CalculatorMiscRate = CDbl(IMPlblNetChargeData.Text)
            End If
            If IMPlblTotalPaymentsData.Text = "" Then
                CalculatorPayments = 0
            Else
                CalculatorPayments = CDbl(IMPlblTotalPaymentsData.Text)
            End If
            If IMPlblStorageTimeData.Text = "" Then
                CalculatorRemoveStorage = 0
            Else
                ' CalculatorRemoveStorage is read from the storage time label with the same
                ' empty-means-zero rule.
                CalculatorRemoveStorage = CDbl(IMPlblStorageTimeData.Text)
            End If

            ' Hours are computed only when both the start and end labels hold text, and are 0
            ' otherwise. Or evaluates both sides, but each side is only a string comparison.
            If IMPlblImpoundStartData.Text = "" Or IMPlblImpoundEndData.Text = "" Then
                CalculatorHoursWorked = 0
            Else
                Dim AgencyFlatData As Boolean
                ' An empty flat flag means False. Other text goes through CBool, so "True" gives
                ' True and "0" gives False, while text that is neither boolean nor numeric throws
                ' into catch "(1)".
                If IMPlblAgencyFlat.Text = "" Then
                    AgencyFlatData = False
                Else
                    AgencyFlatData = CBool(IMPlblAgencyFlat.Text)
                End If
                ' CDate parses both labels using the current culture. AgencyFlatData is already
                ' Boolean, so the CBool around it changes nothing.
                CalculatorHoursWorked = HoursWorked(CDate(IMPlblImpoundStartData.Text), CDate(IMPlblImpoundEndData.Text), CBool(AgencyFlatData))
            End If
            If IMPlblImpoundStartData.Text = "" Then
                ' An empty start label yields the fixed date literal rather than keeping the
                ' previous call's value, so a later calculation never sees the start time of
                ' another invoice.
                CalculatorStartTow = #1/1/1901#
            Else
                CalculatorStartTow = CDate(IMPlblImpoundStartData.Text)
            End If
            If IMPlblImpoundEndData.Text = "" Then
                ' The end time follows the same rule: an empty label gives the same fixed literal
                ' as the start time.
                CalculatorEndTow = #1/1/1901#
            Else
                CalculatorEndTow = CDate(IMPlblImpoundEndData.Text)
            End If

            ' This is the same dialog setup as Misc Charges, including CurrentCo. It runs only
            ' after every Calculator field above has been filled.
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            CurrentCo = IMPlblCompanyName.Text
            SubTPIndex = 4
            SubFormLoading = True
            NoEvents = True
            TimerBypass = True
            Using IMPInformation = New IMPInformation
                IMPInformation.ShowDialog(Me)
            End Using
            ' Reached only when the dialog closes normally. The Catch below also clears
            ' TimerBypass, including when a conversion above threw before TimerBypass was ever
            ' set.
            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Name.ToString & ": IMPPayments (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1
        Dim SClx As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SClx.Start()
        End If

        Try

            KeepDBConnectionOpen = True
            ' The reload is the same as in Misc Charges, so payments recorded in the dialog are
            ' shown once the data sets are refilled.
            RefreshDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            DS_Impound_Info1_PositionChanged()

            If DBLockedProceed = False Then
                AppendSB(Name.ToString & ": IMPPayments (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Name.ToString & ": IMPPayments (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SClx = Nothing
            GC.Collect()
        End If

        AppendSB("End Payments")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Matches Misc Charges except that it does not set CurrentCo, so the dialog gets whatever
    ''' value CurrentCo already holds from earlier handlers.
    ''' </summary>
    Private Sub IMPBaseCharge1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPBaseCharge1.LinkClicked

        AppendSB("Impound - Click Base Charge")

        Try

            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 4
            SubFormLoading = True
            NoEvents = True
            TimerBypass = True
            Using IMPInformation = New IMPInformation
                IMPInformation.ShowDialog(Me)
            End Using
            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Name.ToString & ": IMPBaseCharge (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1
        Dim SClx As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            SClx.Start()
        End If

        Try

            KeepDBConnectionOpen = True
            ' The reload is identical to the other charge links: RefreshDataSet and then
            ' StateFillDataSet, with the connection held open across both.
            RefreshDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            DS_Impound_Info1_PositionChanged()

            If DBLockedProceed = False Then
                AppendSB(Name.ToString & ": IMPBaseCharge (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Name.ToString & ": IMPBaseCharge (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Cleanup matches the other handlers. Only the caller whose decrement reaches zero clears
        ' WorkingBit and forces a collection.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            SClx = Nothing
            GC.Collect()
        End If

        AppendSB("End Base Charge")
        LogGSB()

    End Sub


End Class
