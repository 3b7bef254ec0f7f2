' Saves pending auction-history edits to the database, and handles the menu and list double-click
' actions that open add and edit dialogs for employees, vehicles, agencies, courts and companies.
' The save routine retries when the database reports a lock, asks the user whether to keep waiting
' after five retries, and coordinates with other code through shared flags. Every add or edit
' handler first sets the shared ConfigSQL filter, then shows the matching dialog modally. After
' the dialog closes, the handler reloads the table and its list view. That reload sits inside an
' XProcessCount counter, which decides when the ClassXProcessing thread is started and when the
' busy state is cleared.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Telerik.WinControls.UI

Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes pending changes in DS_tbl_WS_AUCTION_HISTORY1 through DA_tbl_WS_AUCTION_HISTORY,
    ''' looping while DBLocked stays True. Errors that DBException accepts from the message text
    ''' count as lock retries. Any other error is logged and rethrown to the outer Catch, which
    ''' shows it in a message box and does not rethrow, so callers never receive an exception from
    ''' this method.
    ''' </summary>
    Private Sub Save_tbl_WS_AUCTION_HISTORY()
        Try
            '-CHECK DBLock-'
            DBLockedRetry = 0
            ' These three flags are reset on every call, and DBLocked starts True so the loop body
            ' runs at least once.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    ' Commits any edit still open in the bound controls into the dataset row, so
                    ' that GetChanges below can include it.
                    Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").EndCurrentEdit()

                    Dim tmpDS As New DS_tbl_WS_AUCTION_HISTORY
                    ' GetChanges holds only the added, modified or deleted rows, or is Nothing
                    ' when there are none; in that case no database work is done and the loop ends
                    ' on its first pass.
                    tmpDS = CType(DS_tbl_WS_AUCTION_HISTORY1.GetChanges(), DS_tbl_WS_AUCTION_HISTORY)

                    If Not tmpDS Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                OleDbConnection1.Open()
                                ' The adapter writes only the changed rows, Merge copies any
                                ' values changed on tmpDS during Update back into the bound
                                ' dataset, and AcceptChanges marks every row unchanged so the same
                                ' rows are not sent again on the next save.
                                DA_tbl_WS_AUCTION_HISTORY.Update(tmpDS)
                                DS_tbl_WS_AUCTION_HISTORY1.Merge(tmpDS)
                                DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()
                            Else
                                Dim msg As New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                                Throw msg
                            End If
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save AuctionHistory (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrowing passes the error to the outer handler of the retry loop,
                            ' which decides between another retry and giving up.
                            Throw ex
                        Finally
                            ' Runs after both success and failure, so the connection opened above
                            ' stays open only when KeepDBConnectionOpen is set.
                            If KeepDBConnectionOpen = False Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If
                    ' Logs only when the save succeeded after at least one failed attempt.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Worked trace: failures one to five log "Retry 1 of 5" through "Retry 5
                        ' of 5" and leave the counter at 5. The sixth failure reaches this prompt.
                        ' Yes resets the counter to 0 and logs "Retry 1 of 5" again. No ends the
                        ' loop with DBLockedFail set and no exception thrown.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the prompt is on screen and
                            ' is cleared right after the answer.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' The empty loop waits until DBLockedPause is cleared somewhere else.
                            ' Setting it back to True afterwards arms the wait for the next retry.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save AuctionHistory (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Errors that are not lock errors stop the loop at once, mark the save as
                        ' failed, and go to the outer handler.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' These flags are restored after every exit from the loop, whether the save succeeded
            ' or the user declined to wait, so the next call starts from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save AuctionHistory (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause stay True only while the error dialog is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Sets SubFormLoading when this form closes; each handler below clears it after its dialog
    ''' returns.
    ''' </summary>
    Private Sub ConfigManager_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        'Close Subform, reset var
        SubFormLoading = True
    End Sub
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Adds an employee. ConfigSQL is set to a WHERE clause on a fixed EMPLOYEE_CODE value, not on
    ''' a selected item, before EmployeeInfo is created and shown. No other value is passed to the
    ''' dialog, so this assignment must come first.
    ''' </summary>
    Private Sub mnuAddEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddEmployee.Click
        'Insert New Employee
        ConfigSQL = " WHERE EMPLOYEE_CODE = 'TALVETIA_ADDNEW'"
        Dim frmX As New EmployeeInfo
        frmX.ShowDialog(Me)
        ' Runs only after the modal dialog has closed, so the reload below sees whatever the
        ' dialog saved.
        SubFormLoading = False

        ' XProcessCount counts busy operations that overlap. Example: from 0 it becomes 1, so the
        ' splash progress is reset to 1 of 100 and the new ClassXProcessing is started. From 1 it
        ' becomes 2, so the object is created but never started.
        WorkingBit = True
        XProcessCount += 1
        Dim myXPThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXPThread.Start()
        End If

        ' With the box checked, all rows load. Otherwise inactive rows are filtered out, using a
        ' literal False for "MDE" and any unrecognised type and 0 for "SQL".
        If chkShowInactive.Checked = True Then
            Load_tbl_EMPLOYEE("")
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    Load_tbl_EMPLOYEE(" WHERE INACTIVE = False")
                Case "SQL"
                    Load_tbl_EMPLOYEE(" WHERE INACTIVE = 0")
                Case Else
                    Load_tbl_EMPLOYEE(" WHERE INACTIVE = False")
            End Select
        End If

        LoadEmployeeListView()
        ' Only the operation that brings the counter back to 0 clears WorkingBit and releases the
        ' thread reference. A negative count is clamped to 0 here.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXPThread = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Adds a vehicle. It follows the same sequence as adding an employee: a fixed TRUCK_NUMBER
    ''' filter goes in ConfigSQL, TruckInfo is shown modally, and then the truck table and list view
    ''' are reloaded under the same busy counter.
    ''' </summary>
    Private Sub mnuAddVehicle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddVehicle.Click
        'Insert New Vehicle
        ConfigSQL = " WHERE TRUCK_NUMBER = 'TALVETIA_ADDNEW'"
        Dim frmX As New TruckInfo
        frmX.ShowDialog(Me)
        SubFormLoading = False

        WorkingBit = True
        XProcessCount += 1
        Dim myXPThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXPThread.Start()
        End If

        ' Same inactive filter choice as the employee reload, applied to the truck table.
        If chkShowInactive.Checked = True Then
            Load_tbl_TRUCK("")
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    Load_tbl_TRUCK(" WHERE INACTIVE = False")
                Case "SQL"
                    Load_tbl_TRUCK(" WHERE INACTIVE = 0")
                Case Else
                    Load_tbl_TRUCK(" WHERE INACTIVE = False")
            End Select
        End If

        LoadTruckListView()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXPThread = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Adds an agency. A fixed AGENCY_CODE filter goes in ConfigSQL, AgencyInfo is shown modally,
    ''' and then the agency rows are reloaded with the inactive-filter rule and the busy counter
    ''' used above.
    ''' </summary>
    Private Sub mnuAddAgency_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddAgency.Click
        'Insert New Agency
        ConfigSQL = " WHERE AGENCY_CODE = 'TALVETIA_ADDNEW'"
        Dim frmX As New AgencyInfo
        frmX.ShowDialog(Me)
        SubFormLoading = False

        WorkingBit = True
        XProcessCount += 1
        Dim myXPThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXPThread.Start()
        End If

        If chkShowInactive.Checked = True Then
            Load_tbl_AGENCY("")
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    Load_tbl_AGENCY(" WHERE INACTIVE = False")
                Case "SQL"
                    Load_tbl_AGENCY(" WHERE INACTIVE = 0")
                Case Else
                    Load_tbl_AGENCY(" WHERE INACTIVE = False")
            End Select
        End If

        LoadAgencyListView()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXPThread = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Adds a court. A fixed COURT_CODE filter goes in ConfigSQL, CourtInfo is shown modally, and
    ''' then the court rows are reloaded the same way.
    ''' </summary>
    Private Sub mnuAddCourt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddCourt.Click
        'Insert New Court
        ConfigSQL = " WHERE COURT_CODE = 'TALVETIA_ADDNEW'"
        Dim frmX As New CourtInfo
        frmX.ShowDialog(Me)
        SubFormLoading = False

        WorkingBit = True
        XProcessCount += 1
        Dim myXPThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXPThread.Start()
        End If

        If chkShowInactive.Checked = True Then
            Load_tbl_COURT("")
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    Load_tbl_COURT(" WHERE INACTIVE = False")
                Case "SQL"
                    Load_tbl_COURT(" WHERE INACTIVE = 0")
                Case Else
                    Load_tbl_COURT(" WHERE INACTIVE = False")
            End Select
        End If

        LoadCourtListView()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXPThread = Nothing
            GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected company. With no selection it only shows a message and reloads nothing.
    ''' </summary>
    Private Sub mnuEditCompany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditCompany.Click
        'Edit Company
        If COMlvwCompanyInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select a company to edit.", MsgBoxStyle.OkOnly, "No Company Selected")
        Else
            ' Only the first selected item is used. Its text goes through SQLStringPrepSQL before
            ' being placed between quotes in the COMPANY_NAME filter.
            ConfigSQL = " WHERE COMPANY_NAME = '" & SQLStringPrepSQL(COMlvwCompanyInfo.SelectedItems(0).Text) & "'"
            ' Unlike the other dialogs, CompanyInfo also receives the list index of the selected
            ' item.
            Dim frmX As New CompanyInfo(COMlvwCompanyInfo.SelectedIndices(0))
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            ' Companies are always reloaded with an empty filter, because this path has no
            ' inactive-row check.
            Load_tbl_COMPANY_INFO("")
            LoadCompanyListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected employee. A filter on the first selected item's EMPLOYEE_CODE, passed
    ''' through SQLStringPrepSQL, goes in ConfigSQL before EmployeeInfo opens. The reload afterwards
    ''' matches the add-employee path.
    ''' </summary>
    Private Sub mnuEditEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditEmployee.Click
        'Edit Employee
        If EMPlvwEmployeeInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select an employee to edit.", MsgBoxStyle.OkOnly, "No Employee Selected")
        Else
            ConfigSQL = " WHERE EMPLOYEE_CODE = '" & SQLStringPrepSQL(EMPlvwEmployeeInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New EmployeeInfo
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            If chkShowInactive.Checked = True Then
                Load_tbl_EMPLOYEE("")
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_EMPLOYEE(" WHERE INACTIVE = False")
                    Case "SQL"
                        Load_tbl_EMPLOYEE(" WHERE INACTIVE = 0")
                    Case Else
                        Load_tbl_EMPLOYEE(" WHERE INACTIVE = False")
                End Select
            End If

            LoadEmployeeListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected vehicle, matching on TRUCK_NUMBER from the first selected item. Without a
    ''' selection it shows a message and returns without reloading.
    ''' </summary>
    Private Sub mnuEditVehicle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditVehicle.Click
        'Edit Vehicle
        If VEHlvwVehicleInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select a vehicle to edit.", MsgBoxStyle.OkOnly, "No Vehicle Selected")
        Else
            ConfigSQL = " WHERE TRUCK_NUMBER = '" & SQLStringPrepSQL(VEHlvwVehicleInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New TruckInfo
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            If chkShowInactive.Checked = True Then
                Load_tbl_TRUCK("")
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_TRUCK(" WHERE INACTIVE = False")
                    Case "SQL"
                        Load_tbl_TRUCK(" WHERE INACTIVE = 0")
                    Case Else
                        Load_tbl_TRUCK(" WHERE INACTIVE = False")
                End Select
            End If

            LoadTruckListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected agency through AgencyInfo, using the AGENCY_CODE text of the first
    ''' selected item. The double-click handler below repeats these same steps.
    ''' </summary>
    Private Sub mnuEditAgency_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditAgency.Click
        'Edit Agency
        If AGNlvwAgencyInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select an agency to edit.", MsgBoxStyle.OkOnly, "No Agency Selected")
        Else
            ConfigSQL = " WHERE AGENCY_CODE = '" & SQLStringPrepSQL(AGNlvwAgencyInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New AgencyInfo
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            If chkShowInactive.Checked = True Then
                Load_tbl_AGENCY("")
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_AGENCY(" WHERE INACTIVE = False")
                    Case "SQL"
                        Load_tbl_AGENCY(" WHERE INACTIVE = 0")
                    Case Else
                        Load_tbl_AGENCY(" WHERE INACTIVE = False")
                End Select
            End If

            LoadAgencyListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected court through CourtInfo, filtering on COURT_CODE. The reload honours
    ''' chkShowInactive in the same way as the other court paths.
    ''' </summary>
    Private Sub mnuEditCourt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditCourt.Click
        'Edit Court
        If CRTlvwCourtInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select a court to edit.", MsgBoxStyle.OkOnly, "No Court Selected")
        Else
            ConfigSQL = " WHERE COURT_CODE = '" & SQLStringPrepSQL(CRTlvwCourtInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New CourtInfo
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            If chkShowInactive.Checked = True Then
                Load_tbl_COURT("")
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_COURT(" WHERE INACTIVE = False")
                    Case "SQL"
                        Load_tbl_COURT(" WHERE INACTIVE = 0")
                    Case Else
                        Load_tbl_COURT(" WHERE INACTIVE = False")
                End Select
            End If

            LoadCourtListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the agency list performs the same steps as the edit-agency menu item,
    ''' including the message shown when nothing is selected.
    ''' </summary>
    Private Sub AGNlvwAgencyInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AGNlvwAgencyInfo.DoubleClick
        'Edit Agency
        If AGNlvwAgencyInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select an agency to edit.", MsgBoxStyle.OkOnly, "No Agency Selected")
        Else
            ConfigSQL = " WHERE AGENCY_CODE = '" & SQLStringPrepSQL(AGNlvwAgencyInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New AgencyInfo
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            If chkShowInactive.Checked = True Then
                Load_tbl_AGENCY("")
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_AGENCY(" WHERE INACTIVE = False")
                    Case "SQL"
                        Load_tbl_AGENCY(" WHERE INACTIVE = 0")
                    Case Else
                        Load_tbl_AGENCY(" WHERE INACTIVE = False")
                End Select
            End If

            LoadAgencyListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the company list performs the same steps as the edit-company menu item,
    ''' passing the selected index to CompanyInfo and reloading every company row.
    ''' </summary>
    Private Sub COMlvwCompanyInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMlvwCompanyInfo.DoubleClick
        'Edit Company
        If COMlvwCompanyInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select a company to edit.", MsgBoxStyle.OkOnly, "No Company Selected")
        Else
            ConfigSQL = " WHERE COMPANY_NAME = '" & SQLStringPrepSQL(COMlvwCompanyInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New CompanyInfo(COMlvwCompanyInfo.SelectedIndices(0))
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            Load_tbl_COMPANY_INFO("")
            LoadCompanyListView()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the court list performs the same steps as the edit-court menu item.
    ''' </summary>
    Private Sub CRTlvwCourtInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CRTlvwCourtInfo.DoubleClick
        'Edit Court
        If CRTlvwCourtInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select a court to edit.", MsgBoxStyle.OkOnly, "No Court Selected")
        Else
            ConfigSQL = " WHERE COURT_CODE = '" & SQLStringPrepSQL(CRTlvwCourtInfo.SelectedItems(0).Text) & "'"
            Dim frmX As New CourtInfo
            frmX.ShowDialog(Me)
            SubFormLoading = False

            WorkingBit = True
            XProcessCount += 1
            Dim myXPThread As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                myXPThread.Start()
            End If

            If chkShowInactive.Checked = True Then
                Load_tbl_COURT("")
            Else
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_COURT(" WHERE INACTIVE = False")
                    Case "SQL"
                        Load_tbl_COURT(" WHERE INACTIVE = 0")
                    Case Else
                        Load_tbl_COURT(" WHERE INACTIVE = False")
                End Select
            End If

            LoadCourtListView()
            XProcessCount -= 1
            ' As in every handler, only a counter that returns to 0 clears WorkingBit and calls
            ' GC.Collect.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                myXPThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub

End Class
