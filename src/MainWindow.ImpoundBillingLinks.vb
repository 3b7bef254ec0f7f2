' Each handler responds to a link on the impound view, and all but one work on the invoice number
' currently shown. Four links (storage rate, mileage rate, collections and billing) follow one
' sequence. They copy the invoice into IMPSQLCriteria, open the IMPInformation dialog modally,
' then reload the data sets and re-sync the current record behind a progress splash. The lien link
' picks what to show from StateName and then refreshes the same way, while print history opens a
' dialog only for "WA" and never refreshes. XProcessCount, WorkingBit, TimerBypass and
' KeepDBConnectionOpen are module-wide flags that these handlers raise and lower in a fixed order
' around each step.
Imports TowAdmin.TowAdminGlobal
Imports System.Drawing.Printing
Imports TowAdmin.ClassXProcessing
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Export
Imports Telerik.Windows.Documents.Spreadsheet.Model
Imports Telerik.Windows.Documents.Flow.Model
Imports Telerik.Windows.Documents.Flow.FormatProviders.Pdf
Imports System.Xaml
Imports System.Globalization.CultureInfo
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Windows.Documents.Spreadsheet.Expressions.Functions
Imports Telerik.Windows.Documents.Spreadsheet.FormatProviders.OpenXml.Xlsx
Imports Telerik.Windows.Documents.Core.Compression.Zip
Imports Telerik.Windows.Documents.Spreadsheet.PropertySystem.PropertyDefinitions
Imports Telerik.WinControls.PdfViewer
Imports Telerik.Windows.Documents.Model
Imports Telerik.Windows.Documents.Spreadsheet.FormatProviders
Imports Microsoft.VisualBasic.Logging
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the shared IMPInformation dialog for the shown invoice, then reloads data so the main
    ''' view reflects anything changed while the dialog was open.
    ''' </summary>
    Private Sub IMPStorageRate1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPStorageRate1.LinkClicked

        AppendSB("Impound - Click Storage Rate")

        Try
            ' IMPSQLCriteria and SubTPIndex are assigned before the dialog is constructed, so they
            ' already hold this invoice and index 4 for the dialog's whole lifetime.
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 4

            ' This handler sets SubFormLoading and NoEvents to True and never sets them back to
            ' False.
            SubFormLoading = True
            NoEvents = True
            ' TimerBypass stays True only while the modal dialog is up. It is cleared both after
            ' ShowDialog returns and in the Catch, so an exception from the dialog cannot leave it
            ' set.
            TimerBypass = True

            ' Using disposes the dialog once ShowDialog returns, because a WinForms form shown
            ' modally is not disposed when it closes.
            Using MyNewGasPrice As New IMPInformation()
                MyNewGasPrice.ShowDialog(Me)
            End Using

            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            ' The "(1)" tag marks a failure while opening or running the dialog. "(2)" marks the
            ' refresh stage and "(3)" the case where DBLockedProceed is False.
            AppendSB(Me.Name.ToString + ": IMPStorageRate (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are raised only for as long as the blocking MsgBox
            ' is on screen, then lowered in reverse order.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' XProcessCount works as a nesting counter for busy work. For example, an outer call takes
        ' it from 0 to 1 and starts the splash; a nested call takes it from 1 to 2 and starts
        ' nothing; each exit subtracts 1.
        WorkingBit = True
        XProcessCount += 1

        ' A ClassXProcessing instance is created on every call, but Start is called on it only
        ' when this call is the outermost one.
        Dim frmX As New ClassXProcessing(10)

        ' The "<= 1" test also clamps the counter. A stray value of -1 becomes 0 after the
        ' increment, and is then forced to 1 so that the matching decrement brings it back to
        ' exactly 0.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            ' Progress runs on a 0 to 100 scale and starts at 1.
            SplashProgressMax = 100
            SplashProgress = 1
            frmX.Start()

        End If

        ' This refresh runs even when the dialog step failed, because the first Catch handles the
        ' exception and lets execution continue.
        Try

            ' KeepDBConnectionOpen is held True across both fill calls and then dropped before
            ' oConnTowAdmin is closed explicitly. The Catch repeats both steps so a failed fill
            ' does not leave the connection open or the flag set.
            KeepDBConnectionOpen = True

            RefreshDataSet()
            StateFillDataSet()

            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            ' The position sync runs after the connection is closed. DBLockedProceed is read only
            ' after it, and False shows OopsMessage rather than an exception's text.
            DS_Impound_Info1_PositionChanged()
            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": IMPStorageRate (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, MsgBoxStyle.OkOnly, Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": IMPStorageRate (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Each call undoes its own increment. Only when the count reaches 0 or below is it clamped
        ' to 0, WorkingBit cleared, the splash reference dropped and a collection forced. Inside a
        ' nested call WorkingBit stays True.
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            frmX = Nothing
            Call GC.Collect()
        End If

        AppendSB("End Storage Rate")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Follows the same sequence as the storage-rate handler: the same dialog, the same SubTPIndex
    ''' of 4 and the same refresh. Only the log text differs.
    ''' </summary>
    Private Sub IMPMileageRate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPMileageRate.LinkClicked

        AppendSB("Impound - Click Mileage Rate")

        Try
            ' The invoice number is read from the label at click time, so the dialog gets
            ' whichever record the main view shows at that moment.
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 4

            SubFormLoading = True
            NoEvents = True
            TimerBypass = True

            Using MyNewGasPrice As New IMPInformation()
                MyNewGasPrice.ShowDialog(Me)
            End Using

            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": IMPMileageRate (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1

        Dim frmX As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            frmX.Start()

        End If

        Try

            KeepDBConnectionOpen = True

            ' Both fills run while KeepDBConnectionOpen is True, so they share one open connection
            ' until the explicit Close that follows.
            RefreshDataSet()
            StateFillDataSet()

            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            DS_Impound_Info1_PositionChanged()
            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": IMPMileageRate (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, MsgBoxStyle.OkOnly, Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": IMPMileageRate (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            frmX = Nothing
            Call GC.Collect()
        End If

        AppendSB("End Mileage Rate")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Same sequence as the storage-rate handler. The difference is that it first snapshots the
    ''' impound adapter's current SELECT text and StateSQL into module-level values before the
    ''' dialog opens.
    ''' </summary>
    Private Sub IMPCollections_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPCollections.LinkClicked

        AppendSB("Impound - Click Collections")

        Try
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 4

            SubFormLoading = True
            NoEvents = True
            ' The snapshot is taken before TimerBypass is raised. If reading SelectCommand throws,
            ' the Catch still clears TimerBypass, and the refresh below still runs.
            DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
            ' DA_Lien_CommandText receives the current StateSQL text as it stands when the link is
            ' clicked.
            DA_Lien_CommandText = StateSQL

            TimerBypass = True

            Using MyNewGasPrice As New IMPInformation()
                MyNewGasPrice.ShowDialog(Me)
            End Using

            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": IMPCollections (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1

        Dim frmX As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            frmX.Start()

        End If

        ' As in the other handlers, this refresh always runs after the dialog closes or fails.
        ' That keeps the main view in step with any change made in the dialog.
        Try

            KeepDBConnectionOpen = True

            RefreshDataSet()
            StateFillDataSet()

            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            DS_Impound_Info1_PositionChanged()
            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": IMPCollections (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, MsgBoxStyle.OkOnly, Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": IMPCollections (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            frmX = Nothing
            Call GC.Collect()
        End If

        AppendSB("End Collections")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Billing uses the same IMPInformation dialog, SubTPIndex 4 and refresh sequence as the
    ''' storage-rate and mileage-rate links.
    ''' </summary>
    Private Sub IMPBilling_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPBilling.LinkClicked

        AppendSB("Impound - Click Billing")

        Try
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 4

            SubFormLoading = True
            NoEvents = True

            TimerBypass = True

            Using MyNewGasPrice As New IMPInformation()
                MyNewGasPrice.ShowDialog(Me)
            End Using

            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": IMPBilling (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1

        Dim frmX As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            frmX.Start()

        End If

        Try

            ' The connection-keeping flag must be set before RefreshDataSet and cleared only after
            ' StateFillDataSet, so the two fills share one connection.
            KeepDBConnectionOpen = True

            RefreshDataSet()
            StateFillDataSet()

            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            DS_Impound_Info1_PositionChanged()
            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": IMPBilling (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, MsgBoxStyle.OkOnly, Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": IMPBilling (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            frmX = Nothing
            Call GC.Collect()
        End If

        AppendSB("End Billing")
        LogGSB()

    End Sub

    ''' <summary>
    ''' Shows print history for the shown invoice. It neither starts the progress splash nor reloads
    ''' data afterwards, so the main view is unchanged after the dialog closes.
    ''' </summary>
    Private Sub IMPPrintHistory_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPPrintHistory.LinkClicked

        AppendSB("Impound - Click Print History")

        ' StateName is written to the log before the Select Case so the log records which branch
        ' was taken.
        AppendSB(StateName)

        Try

            ' VB Case blocks do not fall through. "CA", "IN", "FL", "TX" and any unmatched state
            ' therefore run empty branches, and only "WA" opens a dialog.
            Select Case StateName

                Case "CA"

                Case "IN"

                Case "FL"

                Case "TX"

                Case "WA"

                    ' IMPSQLCriteria is assigned only inside the "WA" branch, so for every other
                    ' state it keeps whatever value it held before the click.
                    IMPSQLCriteria = IMPlblInvoiceNumberData.Text
                    TimerBypass = True

                    Using MyNewGasPrice As New IMPPrintHistory()
                        MyNewGasPrice.ShowDialog(Me)
                    End Using
                    ' TimerBypass is set only in this branch, and the Catch clears it too, so a
                    ' failure inside the dialog cannot leave it True.
                    TimerBypass = False

                Case Else

            End Select

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": IMPPrintHistory (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        AppendSB("End Print History")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Chooses, by StateName, between a status message box, the LienProcessing dialog or the
    ''' IMPAVRReturn dialog, then refreshes data in every case.
    ''' </summary>
    Private Sub IMPlblAVRReturned_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPlblAVRReturned.LinkClicked

        AppendSB("Impound - Click Lien Processing")
        ' The invoice is copied before the Try and before the state switch, so every branch sees
        ' the current invoice.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text

        Try
            TimerBypass = True

            Select Case StateName

                Case "FL"

                    ' FL, TX and any unmatched state show the same box. Its body is the
                    ' Default_LienStatusText entry at second index 3 and its title the entry at
                    ' index 2, both for the row given by Default_LienStatus().
                    MsgBox(Default_LienStatusText(Default_LienStatus(), 3).ToString, , Default_LienStatusText(Default_LienStatus(), 2))

                Case "TX"

                    MsgBox(Default_LienStatusText(Default_LienStatus(), 3).ToString, , Default_LienStatusText(Default_LienStatus(), 2))

                Case "CA"

                    ' CA and IN both open LienProcessing; each Using block disposes the dialog
                    ' once it is closed.
                    Using MourningPractice As New LienProcessing()
                        MourningPractice.ShowDialog(Me)
                    End Using

                Case "IN"

                    Using MourningPractice As New LienProcessing()
                        MourningPractice.ShowDialog(Me)
                    End Using

                Case "WA"

                    ' Only WA opens IMPAVRReturn, which is disposed by Using when its modal
                    ' session ends.
                    Using MourningPractice As New IMPAVRReturn()
                        MourningPractice.ShowDialog(Me)
                    End Using

                Case Else

                    MsgBox(Default_LienStatusText(Default_LienStatus(), 3).ToString, , Default_LienStatusText(Default_LienStatus(), 2))

            End Select

            ' TimerBypass is cleared once after whichever branch ran, and again in the Catch if
            ' that branch threw.
            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": IMP AVRReturned (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Unlike print history, this refresh runs after every state branch, including the ones
        ' that only showed a message box.
        WorkingBit = True
        XProcessCount += 1

        Dim frmX As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            frmX.Start()

        End If

        ' KeepDBConnectionOpen is set before the two fills and cleared before the explicit Close.
        ' The Catch does the same, so a failure does not leave the connection open.
        Try

            KeepDBConnectionOpen = True

            RefreshDataSet()
            StateFillDataSet()

            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            DS_Impound_Info1_PositionChanged()
            ' A False DBLockedProceed after the position sync shows OopsMessage with the "(3)" log
            ' tag.
            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": IMPAVRReturned (3)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, MsgBoxStyle.OkOnly, Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": IMPAVRReturned (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The counter is decremented whether or not either Try failed, so the splash state cannot
        ' stay stuck after an error here.
        XProcessCount -= 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            frmX = Nothing
            ' GC.Collect is forced only when the outermost busy call finishes, never from a nested
            ' one.
            Call GC.Collect()
        End If

        AppendSB("End AVR")
        LogGSB()

    End Sub

End Class
