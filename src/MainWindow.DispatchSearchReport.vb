' Lets the user work with the dispatch search results: open one call in the details tab, print a
' summary, start a bulk update, or export every found record to CSV, and switch each
' search-criteria row on or off. Double-clicking a row turns its call number into a query, puts
' that query on the details data adapter, refreshes, and switches tabs only if the refresh reports
' success. The report drop-down picks a branch by its exact text, and each branch sets shared
' form-level values before opening a modal dialog. ProcessingPause, SplashPause and TimerBypass
' are set to True only while a message box or dialog is open, and reset right after it closes.
Imports System.IO
Imports System.Text

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Dynamic User Query - Dispatch - Print Report"

#Region "Dispatch ListView Handling"

    ''' <summary>
    ''' Opens the first selected call number in the dispatch details tab; if several rows are
    ''' selected, only SelectedItems(0) is used.
    ''' </summary>
    Private Sub FNDDSPlvwFindSum_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPlvwFindSum.DoubleClick
        ' With nothing selected the handler only shows a message and returns, so the closing
        ' AppendSB/LogGSB calls are skipped on this path.
        If FNDDSPlvwFindSum.SelectedItems.Count = 0 Then
            ' ProcessingPause is True only while the modal message box is showing, and is cleared
            ' as soon as it closes.
            ProcessingPause = True
            MsgBox("Please select a Call Number to view", MsgBoxStyle.OkOnly, "No Call Number Selected")
            ProcessingPause = False
            Exit Sub
        End If

        Dim LocalQuery As String
        AppendSB("Dispatch Search - Click Double Click")
        Try
            ' RowID is not a local, so the chosen call number is still available to other code
            ' after this handler ends.
            RowID = FNDDSPlvwFindSum.SelectedItems(0).Text
            ' The query must be placed on the adapter before RefreshDSPDetailsDS runs; otherwise
            ' the refresh would fill the details from the adapter's previous SelectCommand.
            LocalQuery = DSPCallNumber(RowID)
            DA_DSP_Details.SelectCommand.CommandText = LocalQuery
            Call RefreshDSPDetailsDS()
            ' DBLockedProceed is read only after the refresh, so it describes this load attempt;
            ' the tabs change only when it is True.
            If DBLockedProceed = True Then
                ' The page's TabIndex is used as a position in the tab control, so each page's
                ' TabIndex must equal its position for the right page to be shown.
                MasterTab.SelectedIndex = TPDispatch.TabIndex
                DispatchTab.SelectedIndex = TPDispatchDetails.TabIndex
            Else
                '---- seems to happen when trying to access entry that is in the process of being updated
                ProcessingPause = True
                MsgBox("Unable to Load Dispatch Information (MainWindow_DSPFind)", MsgBoxStyle.OkOnly, "Load Dispatch Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_DSPFind")
            End If
        Catch ex As Exception
            ' On any exception the form name, message and stack are added to the buffer and
            ' written out by LogGSB before the message box opens, so the log is kept even if the
            ' user closes the app from the dialog.
            AppendSB(Me.Name.ToString + ": FNDDSP FindSum")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Runs after both success and handled errors, though not after the early exit for an empty
        ' selection.
        AppendSB("End Double Click")
        LogGSB()
    End Sub

#End Region

#Region "Button Handling"

    ''' <summary>
    ''' Acts on the current text of FNDDSPcboPrintReport; text that matches none of the three cases
    ''' does nothing except the final LogGSB.
    ''' </summary>
    Private Sub FNDDSPbtnPrintReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPbtnPrintReport.Click
        Dim SelectStatement As String
        Dim XPosition As Integer
        Dim XSearchSize As Integer
        Dim BuildTime1 As DateTime
        Dim BuildTime2 As DateTime
        Dim BuildTime3 As DateTime
        Dim BuildTime4 As DateTime
        Dim BuildTime5 As DateTime
        Dim DropTime As DateTime

        Select Case FNDDSPcboPrintReport.Text
            Case "Print Summary"
                AppendSB("Dispatch Search - Click Print Report")
                ' The summary report is built from TempSQLWhereDSP, the stored search filter, not
                ' from the rows now shown in the list view.
                SelectStatement = DSPCustomSearch(TempSQLWhereDSP, False)
                ' These shared values are all assigned before PRINT_VIEW is created, so they are
                ' already set when the dialog opens.
                PrintPrev = True
                PrintDS = "DSPDS"
                ReportType = "CR_XI_CUSTOM_LIST_DSP"
                ReportSource = "CR_XI_CUSTOM_LIST_DSP.rpt"
                SQLSelectClause = SelectStatement
                ' TimerBypass stays True for as long as the modal dialog is open; Using disposes
                ' the dialog once ShowDialog returns.
                TimerBypass = True
                Using DPrintView As New PRINT_VIEW
                    DPrintView.ShowDialog(Me)
                End Using
                TimerBypass = False
                AppendSB("End Print Report")
            Case "Bulk Update"
                AppendSB("Dispatch Search - Click Bulk Update")
                ' Builds BUInvoiceList by joining the text of every list-view row with "|"; for
                ' rows "A", "B", "C" the result is "A|B|C", with no leading or trailing separator.
                XPosition = 0
                XSearchSize = FNDDSPlvwFindSum.Items.Count
                ' The list is cleared first, so an empty result list leaves it as "" and the If
                ' below then skips the dialog.
                BUInvoiceList = ""
                If XSearchSize > 0 Then
                    Do While XPosition < XSearchSize
                        If BUInvoiceList = "" Then
                            BUInvoiceList = FNDDSPlvwFindSum.Items(XPosition).Text.ToString
                        Else
                            BUInvoiceList = BUInvoiceList + "|" + FNDDSPlvwFindSum.Items(XPosition).Text.ToString
                        End If
                        XPosition = XPosition + 1
                    Loop
                    ' TemplateType and BUInvoiceList are both set before BulkUpdates is opened.
                    TemplateType = "DSP"
                    TimerBypass = True
                    Using DBulkUpdates As New BulkUpdates
                        DBulkUpdates.ShowDialog(Me)
                    End Using
                    TimerBypass = False
                    AppendSB("End Bulk Update")
                End If
            Case "Export to CSV"
                ' XProcessCount counts exports in progress. Only when it reaches 1 (no other
                ' export running) is the progress range reset and the new worker started.
                WorkingBit = True
                XProcessCount = XProcessCount + 1
                Dim DataWorker As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    ' Clamps a count that had dropped to zero or below back to 1, so the later
                    ' decrement brings it back to 0.
                    XProcessCount = 1 '---- Just To Make Sure!
                    SplashProgressMax = 100
                    SplashProgress = 1
                    DataWorker.Start()
                End If
                Try
                    AppendSB("Dispatch Search - Click Export to CSV")
                    Dim sbCSV As New StringBuilder
                    XPosition = 0
                    ' The export reads the rows of DS_DSP_Find1.tbl_DISPATCH, not the list-view
                    ' items, so the CSV covers the whole found dataset.
                    XSearchSize = DS_DSP_Find1.tbl_DISPATCH.Count
                    ' Inserting at position 0 of an empty builder has the same effect as
                    ' appending; the header row has 29 columns.
                    sbCSV.Insert(0, "CALL NUMBER")
                    sbCSV.Append(",")
                    sbCSV.Append("CURRENT STATUS")
                    sbCSV.Append(",")
                    sbCSV.Append("CALL RECEIVED")
                    sbCSV.Append(",")
                    sbCSV.Append("CALL DISPATCHED")
                    sbCSV.Append(",")
                    sbCSV.Append("REQUESTED PICKUP TIME")
                    sbCSV.Append(",")
                    sbCSV.Append("SCENE ARRIVAL TIME")
                    sbCSV.Append(",")
                    sbCSV.Append("SCENE DEPARTURE TIME")
                    sbCSV.Append(",")
                    sbCSV.Append("DROP TIME")
                    sbCSV.Append(",")
                    sbCSV.Append("TRUCK")
                    sbCSV.Append(",")
                    sbCSV.Append("DRIVER")
                    sbCSV.Append(",")
                    sbCSV.Append("ACCOUNT CODE")
                    sbCSV.Append(",")
                    sbCSV.Append("PD CODE")
                    sbCSV.Append(",")
                    sbCSV.Append("REASON CODE")
                    sbCSV.Append(",")
                    sbCSV.Append("DEPARTMENT")
                    sbCSV.Append(",")
                    sbCSV.Append("ZONE")
                    sbCSV.Append(",")
                    sbCSV.Append("PICKUP LOCATION")
                    sbCSV.Append(",")
                    sbCSV.Append("PICKUP ADDRESS")
                    sbCSV.Append(",")
                    sbCSV.Append("DROP LOCATION")
                    sbCSV.Append(",")
                    sbCSV.Append("DROP ADDRESS")
                    sbCSV.Append(",")
                    sbCSV.Append("LICENSE NUMBER")
                    sbCSV.Append(",")
                    sbCSV.Append("VIN")
                    sbCSV.Append(",")
                    sbCSV.Append("MAKE")
                    sbCSV.Append(",")
                    sbCSV.Append("MODEL")
                    sbCSV.Append(",")
                    sbCSV.Append("YEAR")
                    sbCSV.Append(",")
                    sbCSV.Append("COLOR")
                    sbCSV.Append(",")
                    sbCSV.Append("INVOICE NUMBER")
                    sbCSV.Append(",")
                    sbCSV.Append("BILLING NAME")
                    sbCSV.Append(",")
                    sbCSV.Append("CONTACT NAME")
                    sbCSV.Append(",")
                    sbCSV.Append("CONTACT PHONE")
                    ' Each data row below also writes 29 values in this order: two plain text
                    ' fields, six timestamps and 21 comma-stripped fields. Adding or moving a
                    ' header means changing the row code in step.
                    sbCSV.Append(vbCrLf)
                    If XSearchSize > 0 Then
                        ' The progress maximum is set to one more than the record count, so 50
                        ' records give a maximum of 51 and the bar ends at 50. With no records the
                        ' earlier 100/1 values stay.
                        SplashProgressMax = XSearchSize + 1
                        SplashProgress = 0
                    End If
                    AppendSB("Begin Populating List")
                    AppendSB("Record Count = " & XSearchSize)
                    ' Moves the binding position back to the first row before the loop.
                    Me.BindingContext(DS_DSP_Find1, "tbl_DISPATCH").Position = 0
                    ' These variables are declared once and reused for every record, so what each
                    ' one holds after GetDSPFindData returns is what gets written for the current
                    ' row.
                    Dim GDSPListingField2 As String = ""
                    Dim GDSPListingField8 As String = ""
                    Dim GDSPListingField9 As String = ""
                    Dim GDSPListingField10 As String = ""
                    Dim GDSPListingField15 As String = ""
                    Dim GDSPListingField18 As String = ""
                    Dim GDSPListingField19 As String = ""
                    Dim GDSPListingField20 As String = ""

                    Dim GDSPListingField50 As String = ""
                    Dim GDSPListingField51 As String = ""
                    Dim GDSPListingField52 As String = ""
                    Dim GDSPListingField53 As String = ""
                    Dim GDSPListingField54 As String = ""
                    Dim GDSPListingField55 As String = ""
                    Dim GDSPListingField56 As String = ""
                    Dim GDSPListingField57 As String = ""
                    Dim GDSPListingField58 As String = ""
                    Dim GDSPListingField60 As String = ""
                    Dim GDSPListingField61 As String = ""
                    Dim GDSPListingField65 As String = ""
                    Dim GDSPListingField66 As String = ""
                    Dim GDSPListingField67 As String = ""
                    Dim GDSPListingField68 As String = ""

                    ' Loads tbl_RC_DATA once with this filter before the loop, not once per
                    ' record.
                    Load_tbl_RC_DATA(" WHERE RC_DATA_DSP_CALL <> '.'")
                    Do While XPosition < XSearchSize
                        ' The order of the arguments differs from the CSV column order, so it must
                        ' follow GetDSPFindData's parameter list and must not be rearranged to
                        ' match the header.
                        Call GetDSPFindData(XPosition, GDSPListingField2, _
                                                GDSPListingField54, _
                                                GDSPListingField66, GDSPListingField55, _
                                                GDSPListingField56, GDSPListingField57, GDSPListingField68, GDSPListingField67, _
                                                BuildTime3, BuildTime4, DropTime, BuildTime5, BuildTime1, BuildTime2, _
                                                GDSPListingField9, GDSPListingField10, GDSPListingField8, GDSPListingField15, GDSPListingField18, _
                                                GDSPListingField52, GDSPListingField53, GDSPListingField20, GDSPListingField51, GDSPListingField19, GDSPListingField65, GDSPListingField50, _
                                                GDSPListingField58, GDSPListingField60, GDSPListingField61)
                        sbCSV.Append(GDSPListingField2)
                        sbCSV.Append(",")
                        sbCSV.Append(GDSPListingField50)
                        sbCSV.Append(",")
                        ' Any timestamp earlier than 1/1/2001 is written as NONE. A DateTime never
                        ' given a value holds year 1 and so prints NONE, while a date in 2005 is
                        ' written as its string form.
                        If BuildTime1 < #1/1/2001# Then
                            sbCSV.Append("NONE")
                        Else
                            ' StringBuilder.Append of a DateTime uses its ToString, so the text
                            ' format follows the machine's current culture.
                            sbCSV.Append(BuildTime1)
                        End If
                        sbCSV.Append(",")
                        If BuildTime2 < #1/1/2001# Then
                            sbCSV.Append("NONE")
                        Else
                            sbCSV.Append(BuildTime2)
                        End If
                        sbCSV.Append(",")
                        If BuildTime3 < #1/1/2001# Then
                            sbCSV.Append("NONE")
                        Else
                            sbCSV.Append(BuildTime3)
                        End If
                        sbCSV.Append(",")
                        If BuildTime4 < #1/1/2001# Then
                            sbCSV.Append("NONE")
                        Else
                            sbCSV.Append(BuildTime4)
                        End If
                        sbCSV.Append(",")
                        If BuildTime5 < #1/1/2001# Then
                            sbCSV.Append("NONE")
                        Else
                            sbCSV.Append(BuildTime5)
                        End If
                        sbCSV.Append(",")
                        If DropTime < #1/1/2001# Then
                            sbCSV.Append("NONE")
                        Else
                            sbCSV.Append(DropTime)
                        End If
                        sbCSV.Append(",")
                        ' RemoveComma is applied to each free-text field so a comma inside a value
                        ' does not push later values into the wrong columns; the call number,
                        ' status and timestamps are written without it.
                        sbCSV.Append(RemoveComma(GDSPListingField52))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField53))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField9))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField10))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField8))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField15))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField18))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField20))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField19))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField51))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField65))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField54))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField66))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField55))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField56))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField57))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField68))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField58))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField67))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField60))
                        sbCSV.Append(",")
                        sbCSV.Append(RemoveComma(GDSPListingField61))
                        sbCSV.Append(vbCrLf)

                        XPosition = XPosition + 1
                        ' Raises progress by one per record, to match the maximum set above.
                        SplashProgress = SplashProgress + 1
                    Loop
                    ' The file is written only when there is at least one record. It always goes
                    ' to ExportDSP.csv in the current directory, and StreamWriter replaces the
                    ' file from any earlier export.
                    If XSearchSize > 0 Then
                        ' If the earlier export is still open in another program, creating the
                        ' writer throws an IOException, which the matching check in the Catch
                        ' handles.
                        Dim sw As New StreamWriter(CurDir().ToString + "\" + "ExportDSP.csv")
                        sw.Write(sbCSV.ToString)
                        sw.Close()
                        ' Opens the file only after the writer has been closed, so the viewer sees
                        ' the full content.
                        OpenFileForViewing(CurDir().ToString + "\" + "ExportDSP.csv")
                    Else
                        ProcessingPause = True
                        MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                        ProcessingPause = False
                    End If
                    ' Clears the builder on the success path; if an exception occurs this step is
                    ' skipped.
                    sbCSV.Remove(0, sbCSV.Length)
                    sbCSV = Nothing
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": FNDDSP PrintReport")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    ' The VB Like pattern checks the exception text for "process cannot access",
                    ' which is in the file-in-use message; any other failure gets the generic
                    ' message with the stack trace.
                    If ex.Message Like "*process cannot access*" Then
                        MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", MsgBoxStyle.OkOnly, "Export to CSV")
                    Else
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    End If
                    SplashPause = False
                    ProcessingPause = False
                End Try
                ' Runs after both success and failure. WorkingBit is cleared and the worker
                ' dropped only when the last running export finishes; with two exports running,
                ' the first to end brings the count from 2 to 1 and leaves WorkingBit True.
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    DataWorker = Nothing
                    GC.Collect()
                End If
        End Select
        ' Writes the buffered log for all three report choices and for unmatched text too.
        LogGSB()
    End Sub


#End Region

#Region "Check Box Handling"

    ''' <summary>
    ''' Row 1 turns on only its field, operand and criteria controls; unlike rows 2 to 7, it has no
    ''' OR check box.
    ''' </summary>
    Private Sub FNDDSPchkUse1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse1.CheckedChanged
        If FNDDSPchkUse1.Checked = True Then
            FNDDSPcboDBSelect1.Enabled = True
            FNDDSPcboOperand1.Enabled = True
            FNDDSPtxtCriteria1.Enabled = True
        Else
            FNDDSPcboDBSelect1.Enabled = False
            FNDDSPcboOperand1.Enabled = False
            FNDDSPtxtCriteria1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rows 2 to 7 follow one pattern: the Use check box turns the row's field, operand, criteria
    ''' and OR controls on or off together.
    ''' </summary>
    Private Sub FNDDSPchkUse2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse2.CheckedChanged
        If FNDDSPchkUse2.Checked = True Then
            FNDDSPcboDBSelect2.Enabled = True
            FNDDSPcboOperand2.Enabled = True
            FNDDSPtxtCriteria2.Enabled = True
            FNDDSPchkOR2.Enabled = True
        Else
            FNDDSPcboDBSelect2.Enabled = False
            FNDDSPcboOperand2.Enabled = False
            FNDDSPtxtCriteria2.Enabled = False
            FNDDSPchkOR2.Enabled = False
        End If
    End Sub

    Private Sub FNDDSPchkUse3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse3.CheckedChanged
        If FNDDSPchkUse3.Checked = True Then
            FNDDSPcboDBSelect3.Enabled = True
            FNDDSPcboOperand3.Enabled = True
            FNDDSPtxtCriteria3.Enabled = True
            FNDDSPchkOR3.Enabled = True
        Else
            FNDDSPcboDBSelect3.Enabled = False
            FNDDSPcboOperand3.Enabled = False
            FNDDSPtxtCriteria3.Enabled = False
            FNDDSPchkOR3.Enabled = False
        End If
    End Sub

    Private Sub FNDDSPchkUse4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse4.CheckedChanged
        If FNDDSPchkUse4.Checked = True Then
            FNDDSPcboDBSelect4.Enabled = True
            FNDDSPcboOperand4.Enabled = True
            FNDDSPtxtCriteria4.Enabled = True
            FNDDSPchkOR4.Enabled = True
        Else
            FNDDSPcboDBSelect4.Enabled = False
            FNDDSPcboOperand4.Enabled = False
            FNDDSPtxtCriteria4.Enabled = False
            FNDDSPchkOR4.Enabled = False
        End If
    End Sub

    Private Sub FNDDSPchkUse5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse5.CheckedChanged
        If FNDDSPchkUse5.Checked = True Then
            FNDDSPcboDBSelect5.Enabled = True
            FNDDSPcboOperand5.Enabled = True
            FNDDSPtxtCriteria5.Enabled = True
            FNDDSPchkOR5.Enabled = True
        Else
            FNDDSPcboDBSelect5.Enabled = False
            FNDDSPcboOperand5.Enabled = False
            FNDDSPtxtCriteria5.Enabled = False
            FNDDSPchkOR5.Enabled = False
        End If
    End Sub

    Private Sub FNDDSPchkUse6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse6.CheckedChanged
        If FNDDSPchkUse6.Checked = True Then
            FNDDSPcboDBSelect6.Enabled = True
            FNDDSPcboOperand6.Enabled = True
            FNDDSPtxtCriteria6.Enabled = True
            FNDDSPchkOR6.Enabled = True
        Else
            FNDDSPcboDBSelect6.Enabled = False
            FNDDSPcboOperand6.Enabled = False
            FNDDSPtxtCriteria6.Enabled = False
            FNDDSPchkOR6.Enabled = False
        End If
    End Sub

    Private Sub FNDDSPchkUse7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPchkUse7.CheckedChanged
        If FNDDSPchkUse7.Checked = True Then
            FNDDSPcboDBSelect7.Enabled = True
            FNDDSPcboOperand7.Enabled = True
            FNDDSPtxtCriteria7.Enabled = True
            FNDDSPchkOR7.Enabled = True
        Else
            FNDDSPcboDBSelect7.Enabled = False
            FNDDSPcboOperand7.Enabled = False
            FNDDSPtxtCriteria7.Enabled = False
            FNDDSPchkOR7.Enabled = False
        End If
    End Sub

#End Region

#Region "Text Field Handling"

    ''' <summary>
    ''' Typing in any criteria box makes Execute Search the form's AcceptButton, so pressing Enter
    ''' runs the search.
    ''' </summary>
    Private Sub FNDDSPtxtCriteria1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria1.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    Private Sub FNDDSPtxtCriteria2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria2.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    Private Sub FNDDSPtxtCriteria3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria3.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    Private Sub FNDDSPtxtCriteria4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria4.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    Private Sub FNDDSPtxtCriteria5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria5.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    Private Sub FNDDSPtxtCriteria6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria6.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    Private Sub FNDDSPtxtCriteria7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtCriteria7.TextChanged
        AcceptButton = FNDDSPbtnExecuteSearch
    End Sub

    ''' <summary>
    ''' Picking a different field resets the row's operand to its first entry, so an operator chosen
    ''' for the old field does not carry over; the operand list needs at least one item for index 0.
    ''' </summary>
    Private Sub FNDDSPcboDBSelect1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect1.TextChanged
        FNDDSPcboOperand1.SelectedIndex = 0
    End Sub

    Private Sub FNDDSPcboDBSelect2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect2.TextChanged
        FNDDSPcboOperand2.SelectedIndex = 0
    End Sub

    Private Sub FNDDSPcboDBSelect3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect3.TextChanged
        FNDDSPcboOperand3.SelectedIndex = 0
    End Sub

    Private Sub FNDDSPcboDBSelect4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect4.TextChanged
        FNDDSPcboOperand4.SelectedIndex = 0
    End Sub

    Private Sub FNDDSPcboDBSelect5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect5.TextChanged
        FNDDSPcboOperand5.SelectedIndex = 0
    End Sub

    Private Sub FNDDSPcboDBSelect6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect6.TextChanged
        FNDDSPcboOperand6.SelectedIndex = 0
    End Sub

    Private Sub FNDDSPcboDBSelect7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPcboDBSelect7.TextChanged
        FNDDSPcboOperand7.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Typing in the quick-find box moves the Enter-key default to Quick Find instead of Execute
    ''' Search.
    ''' </summary>
    Private Sub FNDDSPtxtQuickFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDDSPtxtQuickFind.TextChanged
        AcceptButton = FNDDSPbtnQuickFind
    End Sub

#End Region

#End Region


End Class
