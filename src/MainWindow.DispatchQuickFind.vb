Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private Sub DSPbtnQuickFind_Click(sender As Object, e As EventArgs) Handles DSPbtnQuickFind.Click
        ' An empty box exits before the busy counter is raised, so nothing needs undoing.
        If DSPtxtQuickFind.Text = "" Then
            Exit Sub
        End If

        WorkingBit = True
        ' XProcessCount counts nested busy operations. Only the outermost one (count 1, clamped up
        ' if it had gone negative) starts the processing display.
        XProcessCount += 1
        Dim processing As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            processing.Start()
        End If

        Dim strsql As String
        AppendSB("Dispatch Search - Click Quick Find")
        Try
            ' Replacing the select command's text before the refresh makes the dataset load only
            ' rows for this call number.
            strsql = DSPFindByCallNumber(DSPtxtQuickFind.Text)
            DA_DSP_Details.SelectCommand.CommandText = strsql
            RefreshDSPDetailsDS()
            ' A false DBLockedProceed after the refresh is treated as a failed load, not as an
            ' empty result.
            If DBLockedProceed = True Then
                ' A row count of zero in tbl_DISPATCH means no dispatch matched.
                If BindingContext(DS_DSP_Details1, "tbl_DISPATCH").Count > 0 Then
                    MasterTab.SelectedIndex = TPDispatch.TabIndex
                    DispatchTab.SelectedIndex = TPDispatchDetails.TabIndex
                Else
                    ' ProcessingPause stays set only while the modal box is open.
                    ProcessingPause = True
                    MsgBox("No record found with Call Number " & DSPtxtQuickFind.Text, MsgBoxStyle.OkOnly, "Record Not Found")
                    ProcessingPause = False
                End If
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Dispatch Information (MainWindow_QuickFind)", MsgBoxStyle.OkOnly, "Load Dispatch Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")
            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": DSP QuickFind")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox($"An error has been detected: {vbCrLf}{vbCrLf}{ex.Message}{vbCrLf}{ex.StackTrace}", MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Runs after both success and a caught error, so the box is always cleared for the next
        ' search.
        DSPtxtQuickFind.Text = ""
        AppendSB("End Quick Find")
        LogGSB()
        ' This decrement matches the increment above. WorkingBit is cleared only when no other
        ' operation is still counted.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            processing = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub DSPtxtQuickFind_TextChanged(sender As Object, e As EventArgs) Handles DSPtxtQuickFind.TextChanged
        ' Typing makes Enter trigger this form's quick find button.
        AcceptButton = DSPbtnQuickFind
    End Sub

End Class
