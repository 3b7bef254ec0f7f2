Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ' Standard Tow Details tab: delete and navigation (the impound details tab's pattern).

    Private Sub TRNbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRNbtnDelete.Click
        ' WorkingBit stays True while XProcessCount is above zero. Only the call that raises the
        ' count to 1 resets the splash progress and starts xProcess. A nested call creates its own
        ' instance but never starts it.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If
        AppendSB("Transport - Click Delete")
        Try
            ' The criteria come from the invoice currently shown and are set before the delete
            ' dialog opens.
            TRNSQLCriteria = TRNlblInvoiceNumberData.Text
            TimerBypass = True
            Using oBox As New TRNDelete
                oBox.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' The data set is reloaded after the dialog closes, whether or not anything was
            ' deleted.
            Load_DS_Transport_Info()
            ' The deleted invoice was the last of the query: show all active invoices instead.
            If DBLockedProceed = True AndAlso BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count <= 0 AndAlso DA_Transport_Info_CommandText <> "" Then
                ' The saved command text replaces the current query's select command, so the
                ' reload returns the wider set of active invoices.
                DA_Transport_Info.SelectCommand.CommandText = DA_Transport_Info_CommandText
                Load_DS_Transport_Info()
                If DBLockedProceed = True Then TRNlblQueryType.Text = "All Active Invoices"
            End If
            ' If DBLockedProceed is False after the loads, the user sees OopsMessage instead of a
            ' refreshed record.
            If DBLockedProceed = True Then
                DS_Transport_Info1_PositionChanged()
            Else
                AppendSB(Name.ToString & ": TRNDelete (1)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If
        Catch ex As Exception
            ' TimerBypass is reset here because an exception from the dialog or the reload skips
            ' the reset after ShowDialog.
            TimerBypass = False
            AppendSB(Name.ToString & ": TRNDelete (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        AppendSB("End Delete")
        LogGSB()
        ' Only the call that brings the count back to zero clears WorkingBit. The clamp keeps an
        ' extra decrement from leaving the count negative.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub TRNbtnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRNbtnNavFirst.Click
        AppendSB("Transport - Click Nav First")
        BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position = 0
        ' Setting Position is followed by an explicit call that refreshes the displayed record.
        DS_Transport_Info1_PositionChanged()
        AppendSB("End Nav First")
        LogGSB()
    End Sub

    Private Sub TRNbtnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRNbtnLast.Click
        AppendSB("Transport - Click Nav Last")
        ' With no rows, this asks for position -1.
        BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position = BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count - 1
        DS_Transport_Info1_PositionChanged()
        AppendSB("End Nav Last")
        LogGSB()
    End Sub

    Private Sub TRNbtnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRNbtnNavPrev.Click
        AppendSB("Transport - Click Nav Previous")
        ' At the first row, this asks for -1, which the binding manager clamps to 0, so the record
        ' stays on the first row.
        BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position = BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position - 1
        DS_Transport_Info1_PositionChanged()
        AppendSB("End Nav Previous")
        LogGSB()
    End Sub

End Class
