' Code-behind for an impound search screen with up to seven criteria rows, and double-click
' loading of a found invoice. Each row's Use checkbox enables or disables that row's field,
' operand and text controls. Editing any search control makes Enter run the criteria search, and
' editing the quick-find box makes Enter run quick find instead. Double-clicking an inventory row
' sets the impound and state-specific select commands, fills the data sets and switches to the
' impound details tab. A lien-status checkbox resizes two lien-status views and keeps a second
' checkbox in step, using NoEvents to stop handlers re-entering.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.Threading.Thread
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row 1 has no OR checkbox, so only rows 2 to 7 also toggle one. Disabled controls keep their
    ''' values; only their Enabled state changes here.
    ''' </summary>
    Private Sub FNDIMPchkUse1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse1.CheckedChanged
        If FNDIMPchkUse1.Checked = True Then
            FNDIMPcboDBSelect1.Enabled = True
            FNDIMPcboOperand1.Enabled = True
            FNDIMPtxtCriteria1.Enabled = True
        Else
            FNDIMPcboDBSelect1.Enabled = False
            FNDIMPcboOperand1.Enabled = False
            FNDIMPtxtCriteria1.Enabled = False
        End If
        ' Every handler that touches a criteria control resets AcceptButton to the execute-search
        ' button, so Enter runs the criteria search even after the quick-find box has taken over
        ' Enter.
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    ''' <summary>
    ''' Rows 2 to 7 also enable or disable their OR checkbox along with the field, operand and text
    ''' controls.
    ''' </summary>
    Private Sub FNDIMPchkUse2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse2.CheckedChanged
        If FNDIMPchkUse2.Checked = True Then
            FNDIMPcboDBSelect2.Enabled = True
            FNDIMPcboOperand2.Enabled = True
            FNDIMPtxtCriteria2.Enabled = True
            FNDIMPchkOR2.Enabled = True
        Else
            FNDIMPcboDBSelect2.Enabled = False
            FNDIMPcboOperand2.Enabled = False
            FNDIMPtxtCriteria2.Enabled = False
            FNDIMPchkOR2.Enabled = False
        End If
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkUse3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse3.CheckedChanged
        If FNDIMPchkUse3.Checked = True Then
            FNDIMPcboDBSelect3.Enabled = True
            FNDIMPcboOperand3.Enabled = True
            FNDIMPtxtCriteria3.Enabled = True
            FNDIMPchkOR3.Enabled = True
        Else
            FNDIMPcboDBSelect3.Enabled = False
            FNDIMPcboOperand3.Enabled = False
            FNDIMPtxtCriteria3.Enabled = False
            FNDIMPchkOR3.Enabled = False
        End If
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkUse4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse4.CheckedChanged
        If FNDIMPchkUse4.Checked = True Then
            FNDIMPcboDBSelect4.Enabled = True
            FNDIMPcboOperand4.Enabled = True
            FNDIMPtxtCriteria4.Enabled = True
            FNDIMPchkOR4.Enabled = True
        Else
            FNDIMPcboDBSelect4.Enabled = False
            FNDIMPcboOperand4.Enabled = False
            FNDIMPtxtCriteria4.Enabled = False
            FNDIMPchkOR4.Enabled = False
        End If
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkUse5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse5.CheckedChanged
        If FNDIMPchkUse5.Checked = True Then
            FNDIMPcboDBSelect5.Enabled = True
            FNDIMPcboOperand5.Enabled = True
            FNDIMPtxtCriteria5.Enabled = True
            FNDIMPchkOR5.Enabled = True
        Else
            FNDIMPcboDBSelect5.Enabled = False
            FNDIMPcboOperand5.Enabled = False
            FNDIMPtxtCriteria5.Enabled = False
            FNDIMPchkOR5.Enabled = False
        End If
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkUse6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse6.CheckedChanged
        If FNDIMPchkUse6.Checked = True Then
            FNDIMPcboDBSelect6.Enabled = True
            FNDIMPcboOperand6.Enabled = True
            FNDIMPtxtCriteria6.Enabled = True
            FNDIMPchkOR6.Enabled = True
        Else
            FNDIMPcboDBSelect6.Enabled = False
            FNDIMPcboOperand6.Enabled = False
            FNDIMPtxtCriteria6.Enabled = False
            FNDIMPchkOR6.Enabled = False
        End If
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkUse7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUse7.CheckedChanged
        If FNDIMPchkUse7.Checked = True Then
            FNDIMPcboDBSelect7.Enabled = True
            FNDIMPcboOperand7.Enabled = True
            FNDIMPtxtCriteria7.Enabled = True
            FNDIMPchkOR7.Enabled = True
        Else
            FNDIMPcboDBSelect7.Enabled = False
            FNDIMPcboOperand7.Enabled = False
            FNDIMPtxtCriteria7.Enabled = False
            FNDIMPchkOR7.Enabled = False
        End If
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria1.TextChanged
        ' Typing into any criteria text box gives Enter back to the criteria search, undoing the
        ' quick-find switch.
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria2.TextChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria3.TextChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria4.TextChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria5.TextChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria6.TextChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPtxtCriteria7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtCriteria7.TextChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect1.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect2.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect3.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect4.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect5.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect6.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect7.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand1.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand2.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand3.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand4.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand5.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand6.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboOperand7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboOperand7.Click
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkOR2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkOR2.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkOR3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkOR3.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkOR4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkOR4.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkOR5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkOR5.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkOR6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkOR6.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkOR7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkOR7.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkCurrentInventory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkCurrentInventory.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPchkUseDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPchkUseDateRange.CheckedChanged
        Me.AcceptButton = FNDIMPbtnExecuteSearch
    End Sub
    Private Sub FNDIMPcboDBSelect1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect1.TextChanged
        ' Picking a different field resets the operand to the first entry in its list. Setting
        ' SelectedIndex to 0 throws ArgumentOutOfRangeException if that operand list is empty, so
        ' each operand list needs at least one item before its field combo can change.
        FNDIMPcboOperand1.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPcboDBSelect2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect2.TextChanged
        FNDIMPcboOperand2.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPcboDBSelect3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect3.TextChanged
        FNDIMPcboOperand3.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPcboDBSelect4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect4.TextChanged
        FNDIMPcboOperand4.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPcboDBSelect5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect5.TextChanged
        FNDIMPcboOperand5.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPcboDBSelect6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect6.TextChanged
        FNDIMPcboOperand6.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPcboDBSelect7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPcboDBSelect7.TextChanged
        FNDIMPcboOperand7.SelectedIndex = 0
    End Sub
    Private Sub FNDIMPtxtQuickFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPtxtQuickFind.TextChanged
        ' The quick-find box is the only control here that gives Enter to the quick-find button;
        ' any later edit to a criteria control gives it back to the execute-search button.
        Me.AcceptButton = FNDIMPbtnQuickFind
    End Sub
    ''' <summary>
    ''' Loads the invoice in the first selected inventory row into the impound screens. It sets the
    ''' impound select text and any state lien select text, fills the data sets, then moves to the
    ''' details tab if DBLockedProceed is set, or reports OopsMessage if not.
    ''' </summary>
    Private Sub FNDIMPlvwInventory_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDIMPlvwInventory.DoubleClick
        ' With nothing selected the handler leaves before touching XProcessCount or WorkingBit, so
        ' no cleanup is needed on that path. ProcessingPause is True only while the message box is
        ' open.
        If FNDIMPlvwInventory.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an Invoice to view", MsgBoxStyle.OkOnly, "No Invoice Selected")
            ProcessingPause = False
            Exit Sub
        End If

        WorkingBit = True
        ' XProcessCount counts handlers in progress. Only the outermost one (count 1 after the
        ' increment) resets the splash progress and starts CB. A nested call creates CB without
        ' starting it.
        XProcessCount += 1
        Dim CB As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            ' Progress runs out of a maximum of 100: it starts at 1, gains 50 before the load and
            ' 40 after it, so it ends at 91 on a run that began at 1.
            SplashProgressMax = 100
            SplashProgress = 1
            CB.Start()
        End If
        AppendSB("Impound Search - Double Click")

        Dim TC As String
        Try
            SplashProgress += 50
            ' RowID holds the text of the first selected item, even when several are selected. It
            ' is used to build the impound select text and the details label.
            RowID = FNDIMPlvwInventory.SelectedItems(0).Text
            TC = IMPInvoiceNumber(RowID)

            ' FL, TX, WA and any other state leave the lien select commands as they are. Only CA
            ' and IN get StateSQL written into their state-specific select command before the
            ' fill.
            Select Case StateName
                Case "FL", "TX", "WA"
                Case "CA"
                    OleDbSelectCommand16.CommandText = StateSQL
                Case "IN"
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                Case Else
            End Select

            ' TC, the text built from RowID, goes into both the saved command-text field and the
            ' adapter's select command, so both match before LoadDataSet runs.
            DA_Impound_Info_CommandText = TC
            DA_Impound_Info.SelectCommand.CommandText = TC
            ' KeepDBConnectionOpen is True only while LoadDataSet and StateFillDataSet run. It is
            ' then cleared and the connection is closed here. The Catch block repeats both steps
            ' so a failure in either fill does not leave the flag set or the connection open.
            KeepDBConnectionOpen = True
            LoadDataSet()
            StateFillDataSet()
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            SplashProgress += 40
            ' The saved command texts are updated, and the tabs switched, only when
            ' DBLockedProceed is True. On failure the user stays on the search screen and sees
            ' OopsMessage.
            If DBLockedProceed Then
                DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                DA_Lien_CommandText = StateSQL
                DS_Impound_Info1_PositionChanged()
                ' Tabs are chosen by the TabIndex values of the target pages, used as positions in
                ' each tab control.
                MasterTab.SelectedIndex = TPImpound.TabIndex
                ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                IMPlblQueryType.Text = "Inventory Details: Invoice Number " & RowID
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Impound Information (Inventory). Exception Code:" & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - Inventory")
            End If

        Catch ex As Exception
            ' Any exception from the lookup, the command setup or either fill ends up here. The
            ' connection state is reset first, then the form name, message and stack are logged
            ' through AppendSB and LogGSB before the modal error box.
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            AppendSB(Name.ToString & ": FNDIMP Inventory")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            ' SplashPause and ProcessingPause are both True only while the error box is shown.
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The success, failure and exception paths all reach this point, so the decrement below
        ' always matches the increment at the top.
        AppendSB("End Double Click")
        LogGSB()
        XProcessCount -= 1
        ' Only the outermost handler, once the count falls to 0 or below, clamps it to 0, clears
        ' WorkingBit and drops CB before forcing a garbage collection. Inner calls leave those for
        ' the outer one.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            CB = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the lien-status views on two screens together. Checked sets both widths to
    ''' 160 and unchecked sets both to 0, and INVchkShowLienStatus is set to the same state.
    ''' </summary>
    Private Sub FNDchkShowLienStatus_CheckedChanged(sender As Object, e As EventArgs) Handles FNDchkShowLienStatus.CheckedChanged
        ' When other code changes this checkbox while NoEvents is True, the handler does nothing,
        ' so the widths stay as they are.
        If NoEvents Then
            Exit Sub
        End If
        If FNDchkShowLienStatus.Checked Then
            INVlvwLienStatus.Width = 160
            IMPlvwLienStatus.Width = 160
            ' NoEvents is raised around setting the other checkbox so that this handler, and any
            ' handler checking the same flag, returns early instead of running the width changes
            ' again in a loop.
            NoEvents = True
            INVchkShowLienStatus.Checked = True
            NoEvents = False
        Else
            INVlvwLienStatus.Width = 0
            IMPlvwLienStatus.Width = 0
            NoEvents = True
            INVchkShowLienStatus.Checked = False
            NoEvents = False
        End If
    End Sub

End Class
