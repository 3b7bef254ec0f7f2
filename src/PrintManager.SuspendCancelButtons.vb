' Removes, suspends or cancels print-manager jobs, and loads a date-filtered envelope print log
' into a checkable list. Every handler raises WorkingBit and XProcessCount, starts a
' ClassXProcessing display only for the outermost operation, and lowers the count again at the
' end, clearing the busy state when it reaches zero. The job handlers turn the selected ListView
' item texts into a PRINT_MGR_ID list and reload just those tbl_PRINT_MGR rows into a typed
' dataset. They then delete the rows or set their status to 0, save the dataset and call
' RefreshAll. Errors are written to the shared text buffer, flushed with LogGSB, and shown while
' ProcessingPause and SplashPause are raised.
Imports System
Imports System.Text
Imports System.Diagnostics
Imports System.Collections
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Convert
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Imports System.Runtime.InteropServices.Expando

Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Runtime.InteropServices

Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on the pending queue through DS_tbl_PRINT_MGR1 and Save_tbl_PRINT_MGR1, while the
    ''' active-queue handlers below use the second dataset.
    ''' </summary>
    Private Sub btnRemovePending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePending.Click

        Dim IDList As System.Text.StringBuilder
        Dim i As Int32
        Dim nCount As Int32

        ' Returning here, before WorkingBit or XProcessCount change, keeps the busy counter
        ' balanced and never builds an empty "IN ()" clause.
        If lvwPendingPrintQueue.SelectedItems.Count <= 0 Then
            MsgBox("Please select a print job to delete.", MsgBoxStyle.OkOnly, "Delete Print Job")
            Exit Sub
        End If

        WorkingBit = True

        ' XProcessCount counts nested busy operations, and only the first one starts the progress
        ' display. A count that had fallen below zero is pulled back to 1.
        XProcessCount += 1
        Dim XProc As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Call XProc.Start()
        End If

        Try

            IDList = New System.Text.StringBuilder

            i = 0
            IDList.Remove(0, IDList.Length)
            ' For selected items with text 12, 15 and 40 this yields "12, 15, 40". The first goes
            ' in by Insert on the empty builder, and later ones are appended with a ", " prefix.
            ' The texts go into the SQL unquoted, so they must be bare numeric IDs.
            Do While i < lvwPendingPrintQueue.SelectedItems.Count
                If i = 0 Then
                    IDList.Insert(0, lvwPendingPrintQueue.SelectedItems.Item(i).Text.ToString)
                Else
                    IDList.Append(", " & lvwPendingPrintQueue.SelectedItems.Item(i).Text.ToString)
                End If
                i += 1
            Loop

            ' Reloading only the chosen rows means the loop below touches exactly those records
            ' and nothing else in the table.
            Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR1, " WHERE PRINT_MGR_ID IN (" & IDList.ToString & ")")

            i = 0
            ' The count is read once from the binding's currency manager. Delete only marks a
            ' loaded row as deleted, and the row stays in the collection until changes are
            ' accepted, so the index i stays valid throughout the loop.
            nCount = Me.BindingContext(Me.DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").Count
            Do While i < nCount
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR(i).Delete()
                i += 1
            Loop

            ' Deletions reach the database only here, and RefreshAll then redraws the queues from
            ' the saved state.
            Call Save_tbl_PRINT_MGR1()
            Call RefreshAll()

            IDList.Remove(0, IDList.Length)
            IDList = Nothing

        Catch ex As Exception
            ' The context tag names the handler so the log shows which button failed. The pause
            ' flags are raised only while the modal box is open.
            Call AppendSB(Me.Name.ToString & ": RemovePending")
            Call AppendSB("Message: " & ex.Message)
            Call AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Reached after the work or its handled error. Only the last outstanding operation clears
        ' WorkingBit and forces a collection, while an inner call just lowers the count.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProc = Nothing
            System.GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Needs no selection, because it acts on every job whose PRINT_MGR_STATUS is 1 when loaded.
    ''' </summary>
    Private Sub btnSuspendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuspendAll.Click

        WorkingBit = True

        XProcessCount += 1
        Dim XProc As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Call XProc.Start()
        End If

        Try

            Dim i As Int32
            Dim nCount As Int32

            ' The dataset holds only status-1 rows, so every row the loop visits is one to
            ' suspend.
            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR2, " WHERE PRINT_MGR_STATUS = 1")

            i = 0
            nCount = Me.BindingContext(Me.DS_tbl_PRINT_MGR2, "tbl_PRINT_MGR").Count
            Do While i < nCount
                ' Status 0 is written in memory only and persists when Save_tbl_PRINT_MGR2 runs.
                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(i).PRINT_MGR_STATUS = 0
                i += 1
            Loop

            Call Save_tbl_PRINT_MGR2()
            Call RefreshAll()

        Catch ex As Exception
            Call AppendSB(Me.Name.ToString & ": SuspendAll")
            Call AppendSB("Message: " & ex.Message)
            Call AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProc = Nothing
            System.GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Suspends the selected active-queue jobs by setting their status to 0, leaving the rows in
    ''' place.
    ''' </summary>
    Private Sub btnSuspendPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuspendPrint.Click

        Dim IDList As System.Text.StringBuilder
        Dim i As Int32
        Dim nCount As Int32

        If lvwActivePrintQueue.SelectedItems.Count <= 0 Then
            MsgBox("Please select a print job to start.", MsgBoxStyle.OkOnly, "Start Print Job")
            Exit Sub
        End If

        WorkingBit = True

        XProcessCount += 1
        Dim XProc As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Call XProc.Start()
        End If

        Try

            IDList = New System.Text.StringBuilder

            i = 0
            IDList.Remove(0, IDList.Length)
            Do While i < lvwActivePrintQueue.SelectedItems.Count
                If i = 0 Then
                    IDList.Insert(0, lvwActivePrintQueue.SelectedItems.Item(i).Text.ToString)
                Else
                    IDList.Append(", " & lvwActivePrintQueue.SelectedItems.Item(i).Text.ToString)
                End If
                i += 1
            Loop

            ' Uses the same ID-list filter as the removal handler, but fills the second dataset
            ' used for active jobs.
            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR2, " WHERE PRINT_MGR_ID IN (" & IDList.ToString & ")")

            i = 0
            nCount = Me.BindingContext(Me.DS_tbl_PRINT_MGR2, "tbl_PRINT_MGR").Count
            Do While i < nCount
                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(i).PRINT_MGR_STATUS = 0
                i += 1
            Loop

            Call Save_tbl_PRINT_MGR2()
            Call RefreshAll()

            IDList.Remove(0, IDList.Length)
            IDList = Nothing

        Catch ex As Exception
            Call AppendSB(Me.Name.ToString & ": SuspendPrint")
            Call AppendSB("Message: " & ex.Message)
            Call AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProc = Nothing
            System.GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected active-queue jobs outright, instead of changing their status.
    ''' </summary>
    Private Sub btnCancelPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelPrint.Click

        Dim IDList As System.Text.StringBuilder
        Dim i As Int32
        Dim nCount As Int32

        If lvwActivePrintQueue.SelectedItems.Count <= 0 Then
            MsgBox("Please select a print job to delete.", MsgBoxStyle.OkOnly, "Delete Print Job")
            Exit Sub
        End If

        WorkingBit = True

        XProcessCount += 1
        Dim XProc As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Call XProc.Start()
        End If

        Try

            IDList = New System.Text.StringBuilder

            i = 0
            IDList.Remove(0, IDList.Length)
            Do While i < lvwActivePrintQueue.SelectedItems.Count
                If i = 0 Then
                    IDList.Insert(0, lvwActivePrintQueue.SelectedItems.Item(i).Text.ToString)
                Else
                    IDList.Append(", " & lvwActivePrintQueue.SelectedItems.Item(i).Text.ToString)
                End If
                i += 1
            Loop

            Call Load_tbl_PRINT_MGR(DS_tbl_PRINT_MGR2, " WHERE PRINT_MGR_ID IN (" & IDList.ToString & ")")

            i = 0
            nCount = Me.BindingContext(Me.DS_tbl_PRINT_MGR2, "tbl_PRINT_MGR").Count
            Do While i < nCount
                ' Marks the row deleted so the save issues the delete. The index stays valid for
                ' the reason given in the removal handler.
                DS_tbl_PRINT_MGR2.tbl_PRINT_MGR(i).Delete()
                i += 1
            Loop

            Call Save_tbl_PRINT_MGR2()
            Call RefreshAll()

            IDList.Remove(0, IDList.Length)
            IDList = Nothing

        Catch ex As Exception
            Call AppendSB(Me.Name.ToString & ": CancelPrint")
            Call AppendSB("Message: " & ex.Message)
            Call AppendSB("Stack: " & ex.StackTrace)
            Call LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProc = Nothing
            System.GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' There is no Try block here, so a database error propagates out of the handler.
    ''' </summary>
    Private Sub COMbtnLoad_Click(sender As System.Object, e As System.EventArgs) Handles _
        COMbtnLoad.Click

        Dim nStartDay As String
        Dim nStartMonth As String
        Dim nStartYear As String

        Dim nEndDay As String
        Dim nEndMonth As String
        Dim nEndYear As String

        ' Clears chkActivatePM before loading, as the check-toggle handler also does.
        chkActivatePM.Checked = False

        WorkingBit = True

        XProcessCount += 1
        Dim XProc As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Call XProc.Start()
        End If

        Call AppendSB("Load Print Log")

        ' DatePart returns integers, which are stored as strings, and the "< 10" tests convert
        ' them back to numbers. For example, day 5 and month 3 become "05" and "03", so every key
        ' has the yyyymmdd shape.
        nStartDay = DatePart(DateInterval.Day, COMdtpStart.Value)
        nStartMonth = DatePart(DateInterval.Month, COMdtpStart.Value)
        nStartYear = DatePart(DateInterval.Year, COMdtpStart.Value)

        nEndDay = DatePart(DateInterval.Day, COMdtpEnd.Value)
        nEndMonth = DatePart(DateInterval.Month, COMdtpEnd.Value)
        nEndYear = DatePart(DateInterval.Year, COMdtpEnd.Value)

        If nStartDay < 10 Then nStartDay = "0" & nStartDay
        If nStartMonth < 10 Then nStartMonth = "0" & nStartMonth

        If nEndDay < 10 Then nEndDay = "0" & nEndDay
        If nEndMonth < 10 Then nEndMonth = "0" & nEndMonth

        Dim nReturn As Int32
        Dim sWhereSearch As String

        ' Both sides of BETWEEN are yyyymmdd strings, so string order matches date order and both
        ' end days are included whatever the time of day. On SQL Server, CONVERT style 112
        ' produces that form, and the Access branch assembles it with FORMAT. Any unrecognised
        ' database type falls back to the Access syntax.
        Select Case SQL_DatabaseType
            Case "MDE"
                sWhereSearch = " WHERE (PRINT_LOG_REPORT_ID LIKE '%CR_XI_ENVELOPE%') AND ((FORMAT(YEAR(PRINT_LOG_DATE), '000#') & FORMAT(MONTH(PRINT_LOG_DATE), '0#') & FORMAT(DAY(PRINT_LOG_DATE), '0#')) BETWEEN '" & nStartYear & nStartMonth & nStartDay & "' AND '" & nEndYear & nEndMonth & nEndDay & "')"
            Case "SQL"
                sWhereSearch = " WHERE (PRINT_LOG_REPORT_ID LIKE '%CR_XI_ENVELOPE%') AND ((CONVERT(VARCHAR, PRINT_LOG_DATE, 112)) BETWEEN '" & nStartYear & nStartMonth & nStartDay & "' AND '" & nEndYear & nEndMonth & nEndDay & "')"
            Case Else
                sWhereSearch = " WHERE (PRINT_LOG_REPORT_ID LIKE '%CR_XI_ENVELOPE%') AND ((FORMAT(YEAR(PRINT_LOG_DATE), '000#') & FORMAT(MONTH(PRINT_LOG_DATE), '0#') & FORMAT(DAY(PRINT_LOG_DATE), '0#')) BETWEEN '" & nStartYear & nStartMonth & nStartDay & "' AND '" & nEndYear & nEndMonth & nEndDay & "')"
        End Select

        ' A positive return is passed on as the size for filling the list, and zero or less is
        ' treated as no matching jobs.
        nReturn = Load_tbl_PRINT_LOG(sWhereSearch)

        ' Cleared before the result is checked, so an empty search never leaves the previous
        ' results on screen.
        COMlvwPrintList.Items.Clear()

        If nReturn > 0 Then
            Call FillCOMlvwPrintListEnv(nReturn)
        Else
            ProcessingPause = True
            SplashPause = True
            MsgBox("No print jobs were found for the date range specified", MsgBoxStyle.OkOnly, "Load Print Jobs")
            SplashPause = False
            ProcessingPause = False
        End If

        ' Pairs with the opening "Load Print Log" entry so the flushed log brackets this load.
        Call AppendSB("End Load Print Log")
        Call LogGSB()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProc = Nothing
            System.GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' The first item's state decides the direction. If it is checked, every item is unchecked and
    ''' the button reads "Check All". Otherwise every item is checked, so a list with only its first
    ''' item unchecked ends fully checked. An empty list changes nothing, including the button text.
    ''' </summary>
    Private Sub COMbtnCheckToggle_Click(sender As System.Object, e As System.EventArgs) Handles _
        COMbtnCheckToggle.Click

        Dim i As Int32
        Dim nCount As Int32
        Dim isChecked As Boolean

        chkActivatePM.Checked = False

        i = 0
        nCount = COMlvwPrintList.Items.Count

        If nCount > 0 Then
            ' Reading only item 0 makes the button flip one uniform state rather than invert each
            ' item separately.
            If COMlvwPrintList.Items(0).Checked Then
                isChecked = False
                COMbtnCheckToggle.Text = "Check All"
            Else
                isChecked = True
                COMbtnCheckToggle.Text = "Uncheck All"
            End If

            Do While i < nCount
                If isChecked Then
                    COMlvwPrintList.Items(i).Checked = True
                Else
                    COMlvwPrintList.Items(i).Checked = False
                End If

                i += 1
            Loop
        End If

    End Sub

End Class
