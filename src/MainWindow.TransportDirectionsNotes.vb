' Link handlers on the main window's transport panel open modal sub-forms or helper output for the
' invoice shown in TRNlblInvoiceNumberData, then refresh what the panel shows. The billing, misc
' information and dispatch handlers follow one sequence. They put the invoice text in
' TRNSQLCriteria and a tab index in SubTPIndex, and show TRNInformation with TimerBypass raised.
' They then enter the XProcessCount nesting scheme, reload through Load_DS_Transport_Info and
' DS_Transport_Info1_PositionChanged, report a False DBLockedProceed, and unwind the counter. The
' driving-directions handler checks both addresses and the portal lookup before writing and
' opening a text file. The notes handlers pass their inputs through gvNotes fields and rebuild
' TRNlblNotes from ParseNotes afterwards.
Imports System.Text
Imports System.IO
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Runtime.CompilerServices
Imports System.Web.Services.Protocols

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private Sub TRNBilling_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNBilling.LinkClicked

        AppendSB("Transport - Click Billing")

        ' TRNInformation is created with no arguments, so the invoice number and tab index travel
        ' only through shared fields, and these are set before the form is constructed.
        TRNSQLCriteria = Me.TRNlblInvoiceNumberData.Text

        ' Billing uses 2, misc information 3 and dispatch 0; apart from log text this is the only
        ' difference between the three handlers.
        SubTPIndex = 2
        SubFormLoading = True

        NoEvents = True

        ' TimerBypass is True only while the modal dialog is open and is cleared as soon as
        ' ShowDialog returns.
        TimerBypass = True

        Using SubForm = New TRNInformation()
            SubForm.ShowDialog(Me)
        End Using

        TimerBypass = False

        WorkingBit = True

        ' XProcessCount counts nested jobs. Only the outermost one resets the splash to 1 of 100
        ' and calls XP.Start. For example, 0 becomes 1 and starts XP, while 1 becomes 2 and leaves
        ' the running one alone. A ClassXProcessing is constructed either way.
        XProcessCount += 1
        Dim XP As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If

        ' The dataset is reloaded first and the position handler then runs, so the panel shows
        ' data read after the dialog closed.
        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        ' A False DBLockedProceed after the reload is logged and shown with OopsMessage.
        ' ProcessingPause and SplashPause are held True only while the message box is up.
        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": TRNBilling (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        ' Leaving the job: only when the count reaches 0 is WorkingBit cleared and XP released,
        ' and a negative count is clamped back to 0. For example, 2 becomes 1 and WorkingBit stays
        ' True.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0

            WorkingBit = False

            ' Setting XP to Nothing drops only this local reference; GC.Collect then forces a full
            ' collection.
            XP = Nothing
            GC.Collect()
        End If


        AppendSB("End Billing")
        LogGSB()
    End Sub

    Private Sub TRNMiscInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNMiscInformation.LinkClicked

        AppendSB("Transport - Click Misc Information")

        TRNSQLCriteria = Me.TRNlblInvoiceNumberData.Text

        SubTPIndex = 3
        SubFormLoading = True

        NoEvents = True

        TimerBypass = True

        Using SubForm = New TRNInformation()
            SubForm.ShowDialog(Me)
        End Using

        TimerBypass = False

        WorkingBit = True

        XProcessCount += 1
        Dim XP As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If


        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": TRNMiscInformation (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0

            WorkingBit = False

            XP = Nothing
            GC.Collect()
        End If


        AppendSB("End Misc Information")
        LogGSB()
    End Sub
    Private Sub TRNDispatchInformation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNDispatchInformation.LinkClicked

        AppendSB("Transport - Click Dispatch Information")

        TRNSQLCriteria = Me.TRNlblInvoiceNumberData.Text

        SubTPIndex = 0
        SubFormLoading = True

        NoEvents = True

        TimerBypass = True

        Using SubForm = New TRNInformation()
            SubForm.ShowDialog(Me)
        End Using

        TimerBypass = False

        WorkingBit = True

        XProcessCount += 1
        Dim XP As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If


        Load_DS_Transport_Info()
        DS_Transport_Info1_PositionChanged()

        If DBLockedProceed = False Then
            AppendSB(Me.Name.ToString & ": TRNDispatchInformation (1)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If

        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0

            WorkingBit = False

            XP = Nothing
            GC.Collect()
        End If


        AppendSB("End Dispatch Information")
        LogGSB()
    End Sub
    Private Sub TRNDrivingDirections_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNDrivingDirections.LinkClicked

        ' No dialog is shown here, so the nesting counter is entered at once and left at the end
        ' of the method, whichever branch runs.
        WorkingBit = True

        XProcessCount += 1
        Dim XP As ClassXProcessing = New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1
            XP.Start()
        End If


        AppendSB("Verifying Addresses...")
        SplashProgress += 20

        Dim FormatBit As Boolean = True
        SplashProgress += 20

        Dim INFOBit As Integer

        ' INFOBit starts at 4 and loses one for each pickup field that is empty or holds only ".".
        ' For example, a blank address and a "." zip leave 2, which is below 3 and fails.
        INFOBit = 4
        If Me.TRNlblPickupAddressData.Text = "" Or Me.TRNlblPickupAddressData.Text = "." Then
            INFOBit -= 1
        End If
        If Me.TRNlblPickupCityData.Text = "" Or Me.TRNlblPickupCityData.Text = "." Then
            INFOBit -= 1
        End If
        If Me.TRNlblPickupStateData.Text = "" Or Me.TRNlblPickupStateData.Text = "." Then
            INFOBit -= 1
        End If
        If Me.TRNlblPickupZipData.Text = "" Or Me.TRNlblPickupZipData.Text = "." Then
            INFOBit -= 1
        End If
        If INFOBit < 3 Then
            FormatBit = False
        End If

        SplashProgress += 20

        ' The count is reset for the drop location. Either location failing leaves FormatBit
        ' False, because a pass never sets it back to True.
        INFOBit = 4
        If Me.TRNlblDropAddressData.Text = "" Or Me.TRNlblDropAddressData.Text = "." Then
            INFOBit -= 1
        End If
        If Me.TRNlblDropCityData.Text = "" Or Me.TRNlblDropCityData.Text = "." Then
            INFOBit -= 1
        End If
        If Me.TRNlblDropStateData.Text = "" Or Me.TRNlblDropStateData.Text = "." Then
            INFOBit -= 1
        End If
        If Me.TRNlblDropZipData.Text = "" Or Me.TRNlblDropZipData.Text = "." Then
            INFOBit -= 1
        End If
        If INFOBit < 3 Then
            FormatBit = False
        End If

        ' An empty string from GetPortal counts as no connection, just like an exception. In both
        ' cases FormatBit is False and the directions step is skipped.
        Dim chkAzure As New TowAdminGlobal_NoObfuscate.AzureServices

        If FormatBit = False Then
            ProcessingPause = True
            MsgBox("At least 3 pieces of information per location is needed to calculate distance.", MsgBoxStyle.OkOnly, "Not enough information provided")
            ProcessingPause = False
        Else
            SplashProgress += 40
            Try
                AppendSB("Verifying Internet Connection...")

                SplashProgress += 20

                Dim Portal As String = chkAzure.GetPortal()

                If Portal = "" Then
                    FormatBit = False
                Else
                    FormatBit = True
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": TRNDrivingDirections")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                ' The user is sent to the Internet tab, and FormatBit is cleared so the file is
                ' not written.
                MsgBox("The Tow Administrator was unable to connect to the Internet. Please go to the Internet tab for more information.")
                FormatBit = False
                ProcessingPause = False
            End Try
        End If

        SplashProgress += 10
        If FormatBit = True Then

            AppendSB("Calculating Directions...")

            SplashProgress += 20

            Dim MapSB As New StringBuilder

            Try
                ' The text written to the file is the fixed message built here; any "***" markers
                ' in it would become line breaks.
                MapSB.Insert(0, "Service Unavailable")

                MapSB.Replace("***", vbCrLf)

                ' The file sits in the current working directory, so its location follows whatever
                ' CurDir is when the link is clicked.
                If IO.File.Exists(CurDir().ToString & "\directions.txt") = True Then
                    File.Delete(CurDir().ToString & "\directions.txt")
                End If

                ' The writer is closed before Process.Start, so the file is flushed before the
                ' shell opens it with the program associated with .txt files.
                Dim SW As StreamWriter = New StreamWriter(CurDir().ToString & "\directions.txt")

                SW.Write(MapSB.ToString)
                SW.Close()

                Process.Start(CurDir().ToString & "\directions.txt")
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": TRNDrivingDirections")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' The builder is emptied in Finally, so it is cleared whether the write succeeded
                ' or not.
                MapSB.Remove(0, MapSB.Length)
                MapSB = Nothing

            End Try
        End If


        ' Logging happens before the counter unwinds, so the log is written on every path,
        ' including when checks fail.
        AppendSB("End Driving Directions")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0

            WorkingBit = False

            XP = Nothing
            GC.Collect()
        End If

    End Sub
    ''' <summary>
    ''' NotesAddEdit reads no arguments, so the invoice, the "STD" type and the "NEW" action are
    ''' placed in the gvNotes fields before it is constructed.
    ''' </summary>
    Private Sub TRNlnkAddNote_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNlnkAddNote.LinkClicked

        gvNotesInvoice = Me.TRNlblInvoiceNumberData.Text
        gvNotesType = "STD"
        gvNotesAction = "NEW"
        TimerBypass = True
        Using OSubFormAddEdit As New NotesAddEdit
            OSubFormAddEdit.ShowDialog(Me)
        End Using
        TimerBypass = False

        ' After the dialog closes, only the notes label is rebuilt from ParseNotes for the same
        ' invoice and type; the transport data is not reloaded.
        Me.TRNlblNotes.Text = ParseNotes(Me.TRNlblInvoiceNumberData.Text, "STD")

    End Sub

    Private Sub TRNlnkManageNotes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles TRNlnkManageNotes.LinkClicked

        ' gvNotesAction is not assigned here, so it keeps whatever value it last held when Notes
        ' opens.
        gvNotesInvoice = Me.TRNlblInvoiceNumberData.Text
        gvNotesType = "STD"
        TimerBypass = True
        Using OSubFormManage As New Notes
            OSubFormManage.ShowDialog(Me)
        End Using
        TimerBypass = False

        Me.TRNlblNotes.Text = ParseNotes(Me.TRNlblInvoiceNumberData.Text, "STD")

    End Sub

End Class
