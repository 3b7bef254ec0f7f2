' Link handlers on the impound view open modal dialogs for the invoice number shown in
' IMPlblInvoiceNumberData. The owner and misc handlers set shared state (IMPSQLCriteria,
' SubTPIndex, SubFormLoading, NoEvents) before showing IMPInformation. After the dialog closes,
' they reload the datasets and reposition under a nesting counter that drives the splash timer.
' The notes handlers set the gvNotes globals before showing NotesAddEdit or Notes, then rebuild
' the notes label with ParseNotes. TimerBypass is raised before each dialog opens and lowered
' after it closes.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security

Partial Public Class MainWindow
    Inherits Form

    Private Sub IMPOwnerInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPOwnerInformation.LinkClicked
        AppendSB("Impound - Click Owner Info")
        Try
            ' These are assigned before IMPInformation is constructed, so they are already set
            ' when the dialog is created and shown; SubTPIndex 2 here versus 5 in the misc handler
            ' is the only functional difference between the two handlers.
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            SubTPIndex = 2

            SubFormLoading = True
            NoEvents = True
            TimerBypass = True
            Using xIMPInfo As New IMPInformation
                xIMPInfo.ShowDialog(Me)
            End Using
            TimerBypass = False


        Catch ex As Exception
            ' The TimerBypass reset after ShowDialog is skipped when an exception is thrown, so it
            ' is repeated here.
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": " + "IMPOwnerInformation (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are held True only while the modal message box is
            ' open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The refresh below runs whether or not the dialog threw.
        WorkingBit = True
        ' XProcessCount counts overlapping runs, and only the first one starts the timer. Example:
        ' from 0 it becomes 1, so the splash progress is reset and Start is called; from 1 it
        ' becomes 2, and the new ClassXProcessing is constructed but never started.
        XProcessCount += 1
        Dim xTimer As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xTimer.Start()
        End If

        Try
            ' KeepDBConnectionOpen is raised across both fills and lowered before oConnTowAdmin is
            ' closed explicitly.
            KeepDBConnectionOpen = True
            RefreshDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            DS_Impound_Info1_PositionChanged()

            ' A False DBLockedProceed after the fills is reported with OopsMessage rather than
            ' through an exception.
            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": " + "IMPOwnerInformation (3)")
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, , Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End If
        Catch ex As Exception
            ' When a fill throws, the flag reset and connection close above are skipped, so both
            ' are repeated here.
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": " + "IMPOwnerInformation (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Only the outermost run clears WorkingBit and drops the timer. Example: 2 becomes 1, and
        ' WorkingBit stays True. The clamp to 0 keeps the counter from going negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            xTimer = Nothing

            GC.Collect()
        End If
        AppendSB("End Owner Info")
        LogGSB()
    End Sub
    Private Sub IMPMiscInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPMiscInformation.LinkClicked
        AppendSB("Impound - Click Misc Info")

        Try
            'Load Sub Form
            IMPSQLCriteria = IMPlblInvoiceNumberData.Text
            ' Apart from tab index 5 and the log text, this handler follows the owner handler step
            ' for step.
            SubTPIndex = 5

            SubFormLoading = True
            NoEvents = True
            TimerBypass = True
            Using xIMPInfo As New IMPInformation
                xIMPInfo.ShowDialog(Me)
            End Using
            TimerBypass = False

        Catch ex As Exception
            TimerBypass = False
            AppendSB(Me.Name.ToString + ": " + "IMPMiscInformation (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        WorkingBit = True
        XProcessCount += 1
        Dim xTimer As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xTimer.Start()
        End If

        Try
            KeepDBConnectionOpen = True
            RefreshDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()

            DS_Impound_Info1_PositionChanged()

            If DBLockedProceed = False Then
                AppendSB(Me.Name.ToString + ": " + "IMPMiscInformation (3)")
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + OopsMessage, , Me.Text.ToString() + " Error")
                SplashPause = False
                ProcessingPause = False
            End If
        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Me.Name.ToString + ": " + "IMPMiscInformation (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            xTimer = Nothing

            GC.Collect()
        End If

        AppendSB("End Misc Info")
        LogGSB()
    End Sub
    Private Sub IMPlnkAddNote_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPlnkAddNote.LinkClicked
        gvNotesInvoice = IMPlblInvoiceNumberData.Text
        gvNotesType = "IMP"
        ' Manage Notes does not assign gvNotesAction, so it keeps whatever value was set here or
        ' elsewhere.
        gvNotesAction = "NEW"
        TimerBypass = True
        Using xNA As New NotesAddEdit
            xNA.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' The label is rebuilt from ParseNotes after the dialog closes so that a newly added note
        ' appears.
        IMPlblNotes.Text = ParseNotes(IMPlblInvoiceNumberData.Text, "IMP")
    End Sub
    Private Sub IMPlnkManageNotes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles IMPlnkManageNotes.LinkClicked
        gvNotesInvoice = IMPlblInvoiceNumberData.Text
        gvNotesType = "IMP"
        TimerBypass = True
        Using xNS As New Notes
            xNS.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' The label is reparsed after the dialog closes so that edits or deletions made in Notes
        ' are shown.
        IMPlblNotes.Text = ParseNotes(IMPlblInvoiceNumberData.Text, "IMP")
    End Sub
End Class
