' Menu handlers on the main window that open configuration, tool, reporting and financial dialogs
' modally. Most handlers set TimerBypass to True before ShowDialog and back to False after it
' returns. Two handlers also load data. The configuration manager handler fills inventory and
' state lien queries before passing three datasets to ConfigManager. The database parameters
' handler reloads settings after its dialog closes, then either re-enables the menus or calls
' KillAccess. Both share the XProcessCount/WorkingBit counter around a ClassXProcessing worker,
' and both use the same lock-retry loop built on the shared DBLocked, DBLockedRetry,
' DBLockedProceed and DBLockedPause flags.
Imports System.Data.OleDb
Imports System.Math

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every impound still in inventory into DS_Inventory1, retrying while the database
    ''' reports a lock. It then opens ConfigManager with that dataset and the two lien datasets, and
    ''' refreshes tbl_WS_TOWWEB after the dialog closes.
    ''' </summary>
    Private Sub mnuConfigurationManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConfigurationManager.Click
        WorkingBit = True
        ' XProcessCount counts busy operations that overlap. Only the first one resets the splash
        ' progress and starts the worker. For example, a count going from 0 to 1 starts xProcess.
        ' If another operation already holds the count at 1, it becomes 2 and this instance is
        ' created but never started.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If
        ' The inventory filter is written per database type. "MDE" uses the FALSE literal, "SQL"
        ' compares the flag with 0, and any other value falls back to the FALSE form.
        Select Case SQL_DatabaseType
            Case "MDE"
                DA_Impound_Info.SelectCommand.CommandText = ("SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM " & "qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = FALSE)")
            Case "SQL"
                DA_Impound_Info.SelectCommand.CommandText = ("SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM " & "qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = 0)")
            Case Else
                DA_Impound_Info.SelectCommand.CommandText = ("SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM " & "qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = FALSE)")
        End Select
        ' The ordering is appended after the Select so all three filter variants share it.
        DA_Impound_Info.SelectCommand.CommandText &= " ORDER BY INVOICE_NUMBER ASC"
        ' For CA and IN the state lien adapter's command is replaced with a join that keeps only
        ' lien rows whose invoice is still in inventory. The command text it replaces is kept in
        ' TempSQLLien first. For FL, TX, WA and every other state the lien commands are left as
        ' they are.
        Select Case StateName
            Case "FL", "TX", "WA"
                'Do Nothing
            Case "CA"
                TempSQLLien = OleDbSelectCommand16.CommandText
                Select Case SQL_DatabaseType
                    Case "MDE"
                        OleDbSelectCommand16.CommandText = ("SELECT " & FieldList_tbl_LIEN_CA_FQCN() & " FROM " & "tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_CA.CA_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (REMOVE_INVENTORY = FALSE) ORDER BY INVOICE_NUMBER ASC")
                    Case "SQL"
                        OleDbSelectCommand16.CommandText = ("SELECT " & FieldList_tbl_LIEN_CA_FQCN() & " FROM " & "tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_CA.CA_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (REMOVE_INVENTORY = 0) ORDER BY INVOICE_NUMBER ASC")
                    Case Else
                        OleDbSelectCommand16.CommandText = ("SELECT " & FieldList_tbl_LIEN_CA_FQCN() & " FROM " & "tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_CA.CA_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (REMOVE_INVENTORY = FALSE) ORDER BY INVOICE_NUMBER ASC")
                End Select
            Case "IN"
                TempSQLLien = DA_tbl_LIEN_IN.SelectCommand.CommandText
                Select Case SQL_DatabaseType
                    Case "MDE"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = ("SELECT " & FieldList_tbl_LIEN_IN_FQCN() & " FROM " & "tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_IN.IN_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (REMOVE_INVENTORY = FALSE) ORDER BY INVOICE_NUMBER ASC")
                    Case "SQL"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = ("SELECT " & FieldList_tbl_LIEN_IN_FQCN() & " FROM " & "tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_IN.IN_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (REMOVE_INVENTORY = 0) ORDER BY INVOICE_NUMBER ASC")
                    Case Else
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = ("SELECT " & FieldList_tbl_LIEN_IN_FQCN() & " FROM " & "tbl_LIEN_IN INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_IN.IN_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER WHERE (REMOVE_INVENTORY = FALSE) ORDER BY INVOICE_NUMBER ASC")
                End Select
            Case Else
        End Select
        ' Cleared first, so the fill starts from an empty dataset rather than adding to rows from
        ' an earlier opening.
        DS_Inventory1.Clear()
        Try
            ' The connection is opened once for the whole retry loop and is closed only in the
            ' outer Finally.
            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
            ' DBLocked keeps the loop running. DBLockedProceed becomes False when the user gives
            ' up or a non-lock error occurs. DBLockedFail records that the load did not succeed.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    DA_Impound_Info.Fill(DS_Inventory1)
                    ' KeepDBConnectionOpen is True only while StateFillDataSet runs, because the
                    ' Finally below clears it after every attempt.
                    KeepDBConnectionOpen = True
                    StateFillDataSet()
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether the failure is a lock.
                    ' Lock failures are retried; any other failure ends the loop at once.
                    If DBException(ex.Message.ToString) = True Then
                        ' After five logged retries the user is asked whether to keep waiting. For
                        ' example, failures with DBLockedRetry at 0 to 4 log "Retry 1 of 5"
                        ' through "Retry 5 of 5". The next failure sees 5 and prompts. Yes resets
                        ' the counter for another five retries, and No stops the loop.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause and SplashPause are raised only while the message
                            ' box is open, and lowered again after it.
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Busy-waits until DBLockedPause becomes False. Nothing in this method
                            ' clears it, so the wait ends only when other code does. Setting it
                            ' back to True makes the next retry wait again.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and ends the loop without rethrowing.
                        ' Execution then continues to the ConfigManager dialog with whatever rows
                        ' were filled.
                        AppendSB(Me.Name.ToString & ": FillInventoryView")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    KeepDBConnectionOpen = False
                End Try
            Loop
            ' The shared lock flags are returned to their starting state for the next method that
            ' uses this retry pattern.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillInventoryView")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
        End Try
        ' WorkingBit is cleared only when the last overlapping operation finishes. Clamping the
        ' count at 0 keeps it from going negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
        ' TimerBypass stays True for the whole modal session. Load_tbl_WS_TOWWEB runs after the
        ' dialog closes but before the form is disposed.
        TimerBypass = True
        Using frmConfigManager As New ConfigManager(DS_Inventory1, DS_Lien_CA1, DS_tbl_LIEN_IN1)
            frmConfigManager.ShowDialog(Me)
            Call Load_tbl_WS_TOWWEB("")
        End Using
        TimerBypass = False

    End Sub

    ''' <summary>
    ''' SubFormLoading, NoEvents and GlobalBool are set before the dialog opens and are not reset
    ''' here; only TimerBypass is restored afterwards.
    ''' </summary>
    Private Sub mnuAccountManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAccountManager.Click
        SubFormLoading = True

        NoEvents = True

        GlobalBool = True
        TimerBypass = True
        Using frmLocal As New CustomerAccountManager
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    ''' <summary>
    ''' Sets the same flags as the account manager launcher before opening the property manager
    ''' dialog.
    ''' </summary>
    Private Sub mnuPropertyManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPropertyManager.Click
        SubFormLoading = True
        NoEvents = True
        GlobalBool = True
        TimerBypass = True
        Using frmLocal As New PropertyManager
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    ''' <summary>
    ''' Plain launcher: the timer is bypassed only while the modal dialog is open.
    ''' </summary>
    Private Sub mnuPrintConfiguration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintConfiguration.Click
        TimerBypass = True
        Using frmLocal As New PrintConfig
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuPrintSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintSet.Click
        TimerBypass = True
        Using frmLocal As New PrintSetManager
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuTemplateManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTemplateManager.Click
        TimerBypass = True
        Using frmLocal As New TemplateManager
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuReportingCodes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReportingCodes.Click
        TimerBypass = True
        Using frmLocal As New ReportCodeConfig
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub


    Private Sub mnuChargesInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChargesInfo.Click
        TimerBypass = True
        Using frmLocal As New ChargesInfo
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuConfigurationWizard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConfigurationWizard.Click
        TimerBypass = True
        Using frmLocal As New LaunchWindow
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuAddressVerify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddressVerify.Click
        TimerBypass = True
        Using frmLocal As New AddressVerification
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuBulkUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBulkUpdate.Click
        TimerBypass = True
        Using frmLocal As New BulkUpdates
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    ''' <summary>
    ''' Unlike the plain launchers, SubFormLoading is also set here and cleared again once the
    ''' dialog closes.
    ''' </summary>
    Private Sub mnuVINDecoder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVINDecoder.Click
        SubFormLoading = True
        TimerBypass = True
        Using frmLocal As New VINDecoder
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' DMV services are offered only when StateName is "CA"; for any other state the click does
    ''' nothing.
    ''' </summary>
    Private Sub mnuDMVServices_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDMVServices.Click
        Select Case StateName
            Case "CA"
                'All-Good
            Case Else
                Exit Sub
        End Select
        ' LoadFromInvoice is cleared before opening. SubFormLoading is reset afterwards, but
        ' NoEvents is left as set.
        LoadFromInvoice = False
        SubFormLoading = True
        NoEvents = True
        TimerBypass = True
        Using frmLocal As New CA_DMV()
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False
    End Sub

    Private Sub mnuImpoundCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImpoundCalculator.Click

        ' Every shared calculator input is zeroed so the storage calculator opens with no
        ' carried-over values. The end time is one minute before now; for example, a click at
        ' 10:30 gives 10:29.
        CalculatorBaseRate = 0
        CalculatorStorageRate = 0
        CalculatorTaxRate = 0
        CalculatorMiscRate = 0
        CalculatorPayments = 0
        CalculatorRemoveStorage = 0
        CalculatorHoursWorked = 0
        CalculatorEndTow = DateAdd(DateInterval.Minute, -1, Now)

        CalculatorPickupDist = 0
        CalculatorPickupRate = 0
        CalculatorDropDist = 0
        CalculatorDropRate = 0

        SubFormLoading = True
        TimerBypass = True
        Using frmLocal As New CalculatorStorage
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False

    End Sub

    Private Sub mnuPagingSystem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPagingSystem.Click
        SubFormLoading = True
        TimerBypass = True
        Using frmLocal As New TextMessaging
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Unlike the other launchers, this dialog is created without Using and TimerBypass is not set.
    ''' Its inputs are passed through the gvGPS globals.
    ''' </summary>
    Private Sub mnuMileageCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMileageCalculator.Click
        'Minimize GPS Fields
        gvGPSStartStreet = ""
        gvGPSStartCity = ""
        gvGPSStartZip = ""
        ' Before the dialog opens the end street is "NONE", while the other text fields are empty
        ' and the distances and rates are "0".
        gvGPSEndStreet = "NONE"
        gvGPSEndCity = ""
        gvGPSEndZip = ""
        gvGPSDistUnloaded = "0"
        gvGPSDistLoaded = "0"
        gvGPSDistTotal = "0"
        gvGPSRateUnloaded = "0"
        gvGPSRateLoaded = "0"
        gvGPSRateFlat = "0"

        Dim frmLocal As New CalculatorMileage()
        frmLocal.ShowDialog(Me)

        'Clear GPS vars
        gvGPSStartStreet = "" : gvGPSStartCity = "" : gvGPSStartZip = "" : gvGPSEndStreet = "" : gvGPSEndCity = "" : gvGPSEndZip = ""
        gvGPSDistUnloaded = "0" : gvGPSDistLoaded = "0" : gvGPSDistTotal = "0"
        gvGPSRateUnloaded = "0" : gvGPSRateLoaded = "0" : gvGPSRateFlat = "0"

    End Sub

    Private Sub mnuImpoundJournal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImpoundJournal.Click
        TimerBypass = True
        Using frmLocal As New FINIMPSales
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuTransportJournal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransportJournal.Click
        TimerBypass = True
        Using frmLocal As New FINTRNSales
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuImpoundIncome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImpoundIncome.Click
        TimerBypass = True
        Using frmLocal As New FINIMPIncome
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuTransportIncome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransportIncome.Click
        TimerBypass = True
        Using frmLocal As New FINTRNIncome
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuImpoundAR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImpoundAR.Click
        TimerBypass = True
        Using frmLocal As New FINIMPAccRec
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuTransportAR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransportAR.Click
        TimerBypass = True
        Using frmLocal As New FINTRNAccRec
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuQuickBooks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQuickBooks.Click
        TimerBypass = True
        Using frmLocal As New QBMain
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuVehicleExpenditures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuVehicleExpenditures.Click
        TimerBypass = True
        Using frmLocal As New Maintenance
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub


    Private Sub mnuROI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuROI.Click
        TimerBypass = True
        Using frmLocal As New ROIReports
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuDailyReconciliation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDailyReconciliation.Click
        TimerBypass = True
        Using frmLocal As New Reporting
            frmLocal.ShowDialog(Me)
        End Using
        TimerBypass = False
    End Sub

    Private Sub mnuTowAdminHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTowAdminHelp.Click
        ' The portal address comes from GetPortal and is opened with OpenFileForViewing. Any failure is
        ' logged and then rethrown to the caller.
        Dim cAz As New TowAdminGlobal_NoObfuscate.AzureServices
        Try
            'Browse to the cloud
            Dim url As String = cAz.GetPortal()
            OpenFileForViewing(url)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Upload - Browse to the cloud")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Throw ex rethrows the exception with its stack trace restarting here, so the log
            ' lines above are where the original trace is kept. The exception leaves the click
            ' handler.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The parameters dialog runs first. The settings and parameter tables are then reloaded, and
    ''' the outcome decides whether the menus are re-enabled or access is shut off.
    ''' </summary>
    Private Sub mnuDBParameters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDBParameters.Click
        TimerBypass = True
        Using frmDB As New DB_Parameters
            frmDB.ShowDialog(Me)
        End Using
        TimerBypass = False
        WorkingBit = True
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If
        Try
            DS_tbl_DB_PARAMETERS1.Clear()
            DS_tbl_DEFAULT_SETTINGS1.Clear()
            ' TowAdminGlobal.SplashProgress is set to 40 before the load. SplashProgress is then
            ' raised by 40 after the load and by 10 at the end.
            TowAdminGlobal.SplashProgress = 40
            'Set fallbacks
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True
                Try
                    'necessary for Error Tracking
                    Call Load_tbl_DEFAULT_SETTINGS()

                    ' Unlike the configuration manager handler, the connection is opened inside
                    ' each attempt and closed in the inner Finally, so every retry reopens it.
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()

                    DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Same lock handling as the inventory load: five logged retries, then the
                        ' user decides whether to wait again or give up.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": mnuDBParameters (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' A non-lock error is rethrown after the flags are set. The outer Catch
                        ' then logs it again and shows it in a message box. Because
                        ' DBLockedProceed is False, KillAccess runs afterwards.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": mnuDBParameters (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
        End Try
        SplashProgress += 40
        ' DBLockedProceed is False when the user stopped waiting or a non-lock error occurred;
        ' both paths end in KillAccess. Otherwise the views are refreshed and DBIntegrity sets
        ' DBIntegrityOK, which chooses between KillAccess and re-enabling the menus.
        If DBLockedProceed = True Then
            Call UpdateDSPView()
            Call DSPFillQueueTreeView()
            Call DSPFillQueueListView()
            Call DBIntegrity()
            If DBIntegrityOK = False Then
                Call KillAccess()
            Else
                ' Re-enables every main menu, including the database maintenance entries, once the
                ' integrity check has passed.
                mnuFile.Enabled = True
                mnuPrint.Enabled = True
                mnuBilling.Enabled = True
                mnuFinancial.Enabled = True
                mnuTools.Enabled = True
                mnuArchive.Enabled = True
                mnuTestMode.Enabled = True
                mnuBackup.Enabled = True
                mnuRestore.Enabled = True
                mnuVerifyDatabase.Enabled = True
                mnuDBParameters.Enabled = True
                mnuUpload.Enabled = True
                mnuResetPassword.Enabled = True
                mnuVerboseLogging.Enabled = True
                mnuStrictDBLocking.Enabled = True
                ' With security active, both security levels are disabled and SecCredVerified is
                ' cleared after the menus are re-enabled.
                If Security_Activate = True Then
                    SecurityDisable()
                    AdvSecurityDisable()
                    AppendSB("Security Activated")
                    AppendSecurity("Security Activated")
                    SecCredVerified = False
                End If
            End If
        Else
            Call KillAccess()
        End If
        SplashProgress += 10

        ' Same teardown as the configuration manager handler: WorkingBit is cleared and the worker
        ' reference released only when no other busy operation remains.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If
    End Sub

End Class
