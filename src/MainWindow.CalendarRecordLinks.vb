' Handles link clicks on the main window. One link reloads the database parameter and
' default-setting tables after the parameters dialog closes. The calendar links turn the day
' selected in the calendar into a search for impounds, releases, auctions, transports or dispatch
' pickups. Every handler brackets its work with the shared XProcessCount counter, WorkingBit and a
' ClassXProcessing(10) instance, so only the outermost call starts the progress display and only
' the last one to finish clears it. The calendar handlers split RESCALcalCalendar.SelectionStart
' into zero-padded day, month and year strings, pass them to a query builder, load the resulting
' SQL into the matching data adapter, fill the results view and then switch MasterTab and
' SearchTab to the search page.
Option Strict Off
Option Explicit On

Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Imports System.Data.OleDb

Imports System.Threading

Imports System.Resources

Imports Microsoft.VisualBasic.FileIO

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Local Data Tables & Instarted Classes"

#End Region

    ''' <summary>
    ''' Opens the DB_Parameters dialog modally, then reloads the parameter and default-setting
    ''' tables in a retry loop that handles a locked database. Afterwards it either enables the
    ''' menus or calls KillAccess, depending on whether loading and the integrity check succeeded.
    ''' </summary>
    Private Sub DSPlnkDefaultsOnline_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DSPlnkDefaultsOnline.LinkClicked
        ' The current DispatchQueueRefresh value is saved and refresh is switched off for the
        ' whole handler; it is restored from QueueBit near the end.
        Dim QueueBit As Boolean = DispatchQueueRefresh
        DispatchQueueRefresh = False

        ' TPSubIndex and TimerBypass are changed only while the modal dialog is open and are put
        ' back to 0 and False once it closes.
        TPSubIndex = 1
        TimerBypass = True
        Using Search As New DB_Parameters
            Search.ShowDialog(Me)
        End Using
        TimerBypass = False
        TPSubIndex = 0

        ' XProcessCount counts nested busy handlers. The splash values are reset and the
        ' processing object is started only when this is the outermost handler, so the count
        ' becomes 1; a nested call creates oXProc10 but never starts it.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oXProc10 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oXProc10.Start()
        End If


        Try
            Try
                ' Both tables are cleared before refilling, so the fill below does not merge new
                ' rows with the rows from the previous load.
                DS_tbl_DB_PARAMETERS1.Clear()
                DS_tbl_DEFAULT_SETTINGS1.Clear()

                SplashProgress = 40

                ' DBLocked keeps the loop running, DBLockedProceed records whether the rest of the
                ' handler may continue, DBLockedFail marks a give-up, and DBLockedRetry counts
                ' lock failures since the last prompt.
                DBLockedRetry = 0
                DBLockedProceed = True

                DBLocked = True
                DBLockedFail = False

                While DBLocked = True
                    Try
                        Try
                            ' Load_tbl_DEFAULT_SETTINGS is called again on every attempt, then the
                            ' connection is opened only if it is closed and the parameter table is
                            ' filled. Finishing this block is the only path that clears DBLocked.
                            Load_tbl_DEFAULT_SETTINGS()
                            If oConnTowAdmin.State = ConnectionState.Closed Then
                                oConnTowAdmin.Open()
                            End If
                            DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If
                            DBLocked = False
                        Catch ex As Exception
                            ' DBException judges from the message text whether the failure counts
                            ' as a lock. Lock failures are retried, while any other error ends the
                            ' loop as a failure and is rethrown.
                            If DBException(ex.Message.ToString) = True Then
                                ' After five lock failures the user is asked whether to keep
                                ' waiting, with ProcessingPause held True while the box is open.
                                ' Answering No ends the loop with DBLockedProceed False. Either
                                ' answer resets the counter to 0, so a Yes brings the question
                                ' back after five more failures: retries show 1 of 5 through 5 of
                                ' 5, then the prompt, then 1 of 5 again.
                                If DBLockedRetry >= 5 Then
                                    AppendSB("Continue to Wait?")
                                    ProcessingPause = True
                                    If MsgBox("Database is still locked, do you wish to wait?", vbQuestion + vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
                                    ' Spins while DBLockedPause is True, then sets it True again
                                    ' so that the next retry also waits until the flag is cleared.
                                    While DBLockedPause = True
                                    End While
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

                                ' The rethrow is caught by the ex_2 handler below, which shows the
                                ' error. DBLockedProceed is already False, so the code after the
                                ' Try ends in KillAccess.
                                Throw ex

                            End If
                        End Try
                    Finally
                        ' The connection is closed after every attempt, whether it succeeded or
                        ' failed, so each retry opens it again at the top of the loop.
                        oConnTowAdmin.Close()
                    End Try

                End While
                ' Resets the lock flags to their starting values for the next caller; these lines
                ' are reached only when the loop ends without an exception.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex_2 As Exception
                AppendSB(Me.Name.ToString & ": mnuDBParameters (2)")
                AppendSB("Message: " & ex_2.Message)
                AppendSB("Stack: " & ex_2.StackTrace)
                LogGSB()
                ' ProcessingPause and SplashPause are held True only while the modal error box is
                ' shown.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex_2.Message & vbCrLf & ex_2.StackTrace, vbOKOnly + vbCritical, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Finally
        End Try
        ' Splash progress rises from 40 to 80 here, then to 90 below.
        SplashProgress = SplashProgress + 40
        ' The views and the integrity check run only if loading was not abandoned. The menus are
        ' enabled only when DBIntegrityOK is True after DBIntegrity; otherwise, or when loading
        ' failed, KillAccess is called.
        If DBLockedProceed = True Then
            UpdateDSPView()
            DSPFillQueueTreeView()
            DSPFillQueueListView()
            DBIntegrity()
            If DBIntegrityOK = False Then
                KillAccess()
            Else
                mnuFile.Enabled = True
                mnuPrint.Enabled = True
                mnuBilling.Enabled = True
                mnuFinancial.Enabled = True
                mnuTools.Enabled = True

                ' When TowAdminGlobal.Security_Activate is set, the security-limited items are
                ' disabled again right after the menus are enabled, and SecCredVerified is cleared
                ' so credentials must be checked again.
                If TowAdminGlobal.Security_Activate = True Then
                    SecurityDisable()
                    AdvSecurityDisable()
                    AppendSB("Security Activated")
                    AppendSecurity("Security Activated")
                    SecCredVerified = False
                End If
            End If
        Else
            KillAccess()
        End If
        SplashProgress = SplashProgress + 10
        ' Runs whether or not loading succeeded, so with Security_Activate set the security
        ' disabling also applies after KillAccess.
        If Security_Activate = True Then
            SecurityDisable()
            AdvSecurityDisable()
        End If
        DispatchQueueRefresh = QueueBit
        ' This is the counterpart of the increment at the start. Only the handler that brings the
        ' count to 0 clears WorkingBit and releases the processing object, and a count below 0 is
        ' clamped back to 0.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oXProc10 = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Searches impounds by impound date for the day selected in RESCALcalCalendar and shows the
    ''' results on the impound search tab.
    ''' </summary>
    Private Sub RESCALlnkImpounds_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkImpounds.LinkClicked
        AppendSB("Calendar Search - Impound Date")
        Dim tmpDay As String
        Dim tmpMonth As String
        Dim tmpYear As String

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oXProc10 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oXProc10.Start()
        End If

        ' SQLWhereClause is emptied before the query is built and read back afterwards into
        ' TempSQLWhereIMP, so a clause left from an earlier search is not saved.
        SQLWhereClause = ""

        ' DatePart gives numbers without padding, so values under 10 get a leading zero and the
        ' builder receives two-digit strings. For example, day 7 becomes "07" and month 12 stays
        ' "12"; the year is passed unchanged.
        tmpDay = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        tmpMonth = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        tmpYear = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)
        If CDbl(tmpDay) < 10 Then
            tmpDay = "0" & tmpDay
        End If
        If CDbl(tmpMonth) < 10 Then
            tmpMonth = "0" & tmpMonth
        End If

        Dim tmpIMPSQL As String = IMPImpoundDate(tmpDay, tmpMonth, tmpYear)

        ' ******************************************************************************************************************
        '           Setting the DataAdapters to the SQL Statements for the Impound and the Lien
        ' ******************************************************************************************************************
        DA_Impound_Info.SelectCommand.CommandText = tmpIMPSQL
        ' The lien query is routed by state: CA loads StateSQL into OleDbSelectCommand16 and IN
        ' loads it into DA_tbl_LIEN_IN. FL, TX, WA and any other state leave the lien adapters
        ' untouched. StateSQL is used as it stands and is not rebuilt in this handler.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
        End Select

        ' CInt drops the padding again, so DateSerial gets plain numbers; "07" and "03" become day
        ' 7 and month 3.
        FNDIMPlblQueryType.Text = "Impound Date is " & DateSerial(CInt(tmpYear), CInt(tmpMonth), CInt(tmpDay))

        ' The impound SQL, the lien SQL and the where clause are kept in the TempSQL fields before
        ' FillIMPFindView runs, alongside the adapter text set above.
        TempSQLIMP1 = tmpIMPSQL
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause
        FillIMPFindView()

        AppendSB("End Impound Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oXProc10 = Nothing
            GC.Collect()
        End If

        ' The tab switch comes after the busy counter is released, so the search page is shown
        ' last.
        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPImpoundSearch.TabIndex

    End Sub

    ''' <summary>
    ''' Follows the same flow as the impound-date search, except that IMPReleaseDate also receives
    ''' StateSQL along with the date strings.
    ''' </summary>
    Private Sub RESCALlnkReleased_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkReleased.LinkClicked
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oXProc10 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oXProc10.Start()
        End If

        Dim tmpDay As String
        Dim tmpMonth As String
        Dim tmpYear As String

        AppendSB("Calendar Search - Release Date")
        SQLWhereClause = ""

        tmpDay = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        tmpMonth = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        tmpYear = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)
        ' Same padding as the other calendar handlers: a day or month under 10 gets a leading
        ' zero, so day 3 becomes "03".
        If CDbl(tmpDay) < 10 Then
            tmpDay = "0" & tmpDay
        End If
        If CDbl(tmpMonth) < 10 Then
            tmpMonth = "0" & tmpMonth
        End If

        Dim SQLStr As String
        SQLStr = ""

        SQLStr = IMPReleaseDate(tmpDay, tmpMonth, tmpYear, StateSQL)

        ' ******************************************************************************************************************
        '           Setting the DataAdapters to the SQL Statements for the Impound and the Lien
        ' ******************************************************************************************************************
        DA_Impound_Info.SelectCommand.CommandText = SQLStr

        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
        End Select

        ' The label shows the rebuilt date, not the padded strings, because CInt removes the
        ' leading zeros first.
        FNDIMPlblQueryType.Text = "Release Date is " & DateSerial(CInt(tmpYear), CInt(tmpMonth), CInt(tmpDay))

        TempSQLIMP1 = SQLStr
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause

        FillIMPFindView()

        AppendSB("End Release Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oXProc10 = Nothing
            GC.Collect()
        End If

        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
    End Sub

    ''' <summary>
    ''' Follows the same flow as the impound-date search, with IMPAuctionDate building the impound
    ''' query for the auction date.
    ''' </summary>
    Private Sub RESCALlnkAuction_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkAuction.LinkClicked
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oXProc10 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oXProc10.Start()
        End If

        Dim tmpDay As String
        Dim tmpMonth As String
        Dim tmpYear As String

        AppendSB("Calendar Search - Auction Date")
        SQLWhereClause = ""

        tmpDay = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        tmpMonth = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        tmpYear = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)
        If CDbl(tmpDay) < 10 Then
            tmpDay = "0" & tmpDay
        End If
        If CDbl(tmpMonth) < 10 Then
            tmpMonth = "0" & tmpMonth
        End If

        Dim SQLStr As String
        SQLStr = ""

        SQLStr = IMPAuctionDate(tmpDay, tmpMonth, tmpYear)

        ' ******************************************************************************************************************
        '           Setting the DataAdapters to the SQL Statements for the Impound and the Lien
        ' ******************************************************************************************************************
        DA_Impound_Info.SelectCommand.CommandText = SQLStr
        ' Only CA and IN get the current StateSQL in a lien adapter; every other state keeps
        ' whatever query the lien adapters already had.
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
        End Select

        FNDIMPlblQueryType.Text = "Auction Date is " & DateSerial(CInt(tmpYear), CInt(tmpMonth), CInt(tmpDay))

        TempSQLIMP1 = SQLStr
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause
        FillIMPFindView()

        AppendSB("End Auction Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oXProc10 = Nothing
            GC.Collect()
        End If

        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
    End Sub

    ''' <summary>
    ''' Searches transports by date. Only DA_Transport_Info and the TempSQLTRN fields are set, no
    ''' lien adapter is touched, and the transport search tab is selected at the end.
    ''' </summary>
    Private Sub RESCALlnkTransports_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkTransports.LinkClicked
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oXProc10 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oXProc10.Start()
        End If

        Dim tmpDay As String
        Dim tmpMonth As String
        Dim tmpYear As String

        AppendSB("Calendar Search - Transport Date")
        SQLWhereClause = ""

        tmpDay = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        tmpMonth = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        tmpYear = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)
        If CDbl(tmpDay) < 10 Then
            tmpDay = "0" & tmpDay
        End If
        If CDbl(tmpMonth) < 10 Then
            tmpMonth = "0" & tmpMonth
        End If

        ' SQLWhereClause was cleared just before, so whatever TRNTransportDate leaves in it is
        ' what gets saved to TempSQLWhereTRN.
        Dim tmpTRNSQL As String = TRNTransportDate(tmpDay, tmpMonth, tmpYear)

        TempSQLTRN1 = tmpTRNSQL
        TempSQLWhereTRN = SQLWhereClause

        ' ******************************************************************************************************************
        '           Setting the DataAdapters to the SQL Statements for the Transports
        ' ******************************************************************************************************************
        DA_Transport_Info.SelectCommand.CommandText = tmpTRNSQL

        FNDTRNlblQueryType.Text = "Transport Date is " & DateSerial(CInt(tmpYear), CInt(tmpMonth), CInt(tmpDay))

        TempSQLTRN1 = tmpTRNSQL
        TempSQLWhereTRN = SQLWhereClause

        FillTRNFindView()

        AppendSB("End Transport Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oXProc10 = Nothing
            GC.Collect()
        End If

        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPTransportSearch.TabIndex
    End Sub

    ''' <summary>
    ''' Searches dispatch records by pickup date. Unlike the other calendar handlers, it neither
    ''' clears SQLWhereClause nor stores TempSQL values. It only sets the query for
    ''' DA_tbl_DISPATCH_Find and the label before FillDSPFindView, then selects the dispatch search
    ''' tab.
    ''' </summary>
    Private Sub RESCALlnkDispatch_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESCALlnkDispatch.LinkClicked
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim oXProc10 As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            oXProc10.Start()
        End If

        Dim tmpDay As String
        Dim tmpMonth As String
        Dim tmpYear As String

        AppendSB("Calendar Search - Dispatch Pickup Date")

        tmpDay = DatePart(DateInterval.Day, RESCALcalCalendar.SelectionStart)
        tmpMonth = DatePart(DateInterval.Month, RESCALcalCalendar.SelectionStart)
        tmpYear = DatePart(DateInterval.Year, RESCALcalCalendar.SelectionStart)
        ' Pads the day and month to two digits before they go to DSPFindByPickupDate, so month 9
        ' becomes "09".
        If CDbl(tmpDay) < 10 Then
            tmpDay = "0" & tmpDay
        End If
        If CDbl(tmpMonth) < 10 Then
            tmpMonth = "0" & tmpMonth
        End If

        Dim tmpDSPSQL As String = DSPFindByPickupDate(tmpDay, tmpMonth, tmpYear)

        ' ******************************************************************************************************************
        '           Setting the DataAdapter to the SQL Statement for the Dispatch Search
        ' ******************************************************************************************************************
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = tmpDSPSQL

        FNDDSPlblQueryType.Text = "Pickup Date is " & DateSerial(CInt(tmpYear), CInt(tmpMonth), CInt(tmpDay))

        FillDSPFindView()

        AppendSB("End Pickup Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            oXProc10 = Nothing
            GC.Collect()
        End If

        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPDispatchSearch.TabIndex


    End Sub

End Class
