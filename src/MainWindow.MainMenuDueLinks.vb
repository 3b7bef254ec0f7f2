' Handles the main menu's due and active links, the quick-find boxes and the inventory list on the
' main window. Most handlers point a data adapter's select command at SQL built by TowAdminGlobal
' helpers, fill a view and switch tabs to show the result. That work runs inside a shared busy
' region made of XProcessCount and WorkingBit: the first handler to enter starts a
' ClassXProcessing splash, and the last one to leave resets the state. State branches on
' TowAdminWA.StateName choose which lien adapter receives StateSQL, and WA adds a print dialog
' followed by an update pass. Progress and errors are written to the shared log buffer with
' AppendSB and flushed by LogGSB.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Telerik.Windows.Documents.Fixed
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Generated Items "

#End Region

    ''' <summary>
    ''' Runs the NOCAS due link in two phases. CA and IN load the invoices named in Lien_INList3
    ''' into the impound search view. WA loads nothing here, but later shows the NOCAS print dialog
    ''' and then runs UpdatePrintNOCAS in a busy region of its own.
    ''' </summary>
    Private Sub MAINlblNOCASDueText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MAINlblNOCASDueText.LinkClicked
        TowAdminGlobal.AppendSB("Main Menu - Click NOCAS Link")
        TowAdminGlobal.WorkingBit = True
        ' The counter goes up before the splash object is built. A value of 1 or less means no
        ' other busy region is open, so only the outermost caller resets progress and calls Start,
        ' and nested calls do not open a second splash.
        TowAdminGlobal.XProcessCount += 1
        Dim XP As New ClassXProcessing(10)
        If Not (TowAdminGlobal.XProcessCount > 1) Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XP.Start()
        End If
        ' Cleared before any SQL is built, so the TempSQLWhereIMP saved below always records an
        ' empty where clause for this query.
        TowAdminGlobal.SQLWhereClause = ""
        Dim strSQL As String
        Select Case TowAdminWA.StateName
            ' These states do nothing in this phase; WA's work happens in the second Select Case
            ' after the busy region closes.
            Case "FL", "TX", "WA"
            Case "CA"
                ' IMPInvoiceNumberIN turns the saved invoice list into a select statement. The
                ' statement is kept both on the adapter and in DA_IMP_Find_CommandText so later
                ' refreshes can reuse it.
                strSQL = TowAdminGlobal.IMPInvoiceNumberIN(TowAdminGlobal.Lien_INList3)
                DA_Impound_Info.SelectCommand.CommandText = strSQL
                TowAdminGlobal.DA_IMP_Find_CommandText = strSQL
                ' CA sends the state lien query through OleDbSelectCommand16, while the IN branch
                ' below uses DA_tbl_LIEN_IN instead.
                OleDbSelectCommand16.CommandText = TowAdminGlobal.StateSQL
                FNDIMPlblQueryType.Text = "Invoices Requiring Action"
                ' These snapshots record the query, lien SQL and where clause that are now showing
                ' in the search view.
                TowAdminGlobal.TempSQLIMP1 = strSQL
                TowAdminGlobal.TempSQLLien = TowAdminGlobal.StateSQL
                TowAdminGlobal.TempSQLWhereIMP = TowAdminGlobal.SQLWhereClause
                ' The search tab and its impound page are selected before the fill, so the results
                ' appear on the page the user is moved to.
                MasterTab.SelectedIndex = TPSearch.TabIndex
                SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
                ' Writes the adapter text again from the global, so FillIMPFindView runs exactly
                ' what DA_IMP_Find_CommandText holds.
                DA_Impound_Info.SelectCommand.CommandText = TowAdminGlobal.DA_IMP_Find_CommandText
                FillIMPFindView()
            Case "IN"
                strSQL = TowAdminGlobal.IMPInvoiceNumberIN(TowAdminGlobal.Lien_INList3)
                DA_Impound_Info.SelectCommand.CommandText = strSQL
                TowAdminGlobal.DA_IMP_Find_CommandText = strSQL
                DA_tbl_LIEN_IN.SelectCommand.CommandText = TowAdminGlobal.StateSQL
                FNDIMPlblQueryType.Text = "Invoices Requiring Action"
                TowAdminGlobal.TempSQLIMP1 = strSQL
                TowAdminGlobal.TempSQLLien = TowAdminGlobal.StateSQL
                TowAdminGlobal.TempSQLWhereIMP = TowAdminGlobal.SQLWhereClause
                MasterTab.SelectedIndex = TPSearch.TabIndex
                SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
                DA_Impound_Info.SelectCommand.CommandText = TowAdminGlobal.DA_IMP_Find_CommandText
                FillIMPFindView()
            Case Else
        End Select
        ' Leaves the busy region. Clamping at zero keeps an unbalanced decrement from driving the
        ' count negative. Only the outermost caller clears WorkingBit and releases the splash
        ' object.
        TowAdminGlobal.XProcessCount -= 1
        If Not (TowAdminGlobal.XProcessCount > 0) Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If
        ' The WA phase starts after the first busy region has closed. For an outermost caller this
        ' means WorkingBit is already False while the modal print dialog is open.
        Select Case TowAdminWA.StateName
            Case "WA"
                ' TimerBypass is held True only while the modal dialog is up and is restored as
                ' soon as it closes. The Using block disposes the form on exit.
                TowAdminGlobal.TimerBypass = True
                Using frm As New IMPPrintNOCASDue()
                    frm.ShowDialog(Me)
                End Using
                TowAdminGlobal.TimerBypass = False
                TowAdminGlobal.WorkingBit = True
                TowAdminGlobal.XProcessCount += 1
                ' Opens a second busy region, this time with argument 11, around the update that
                ' follows the dialog.
                XP = New ClassXProcessing(11)
                If Not (TowAdminGlobal.XProcessCount > 1) Then
                    TowAdminGlobal.XProcessCount = 1
                    TowAdminGlobal.SplashProgressMax = 100
                    TowAdminGlobal.SplashProgress = 1
                    XP.Start()
                End If
                ' Cleared before UpdatePrintNOCAS, which therefore runs with the keep-open flag
                ' off.
                TowAdminGlobal.KeepDBConnectionOpen = False
                UpdatePrintNOCAS()
                TowAdminGlobal.XProcessCount -= 1
                If Not (TowAdminGlobal.XProcessCount > 0) Then
                    TowAdminGlobal.XProcessCount = 0
                    TowAdminGlobal.WorkingBit = False
                    XP = Nothing
                    GC.Collect()
                End If
        End Select
        ' Every path through the handler reaches these two lines, so each click leaves one flushed
        ' log entry.
        TowAdminGlobal.AppendSB("End Click NOCAS Link")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Same two-phase flow as the NOCAS link, with four differences: it reads Lien_INList2, uses
    ''' its own label text, opens IMPPrintAVRDue for WA and finishes with UpdateAbandoned.
    ''' </summary>
    Private Sub MAINlblAVRDueText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MAINlblAVRDueText.LinkClicked
        TowAdminGlobal.AppendSB("Main Menu - Click AVR Link")
        TowAdminGlobal.WorkingBit = True
        ' The busy-region entry works exactly as in the NOCAS handler: only the first caller
        ' starts the splash.
        TowAdminGlobal.XProcessCount += 1
        Dim XP As New ClassXProcessing(10)
        If Not (TowAdminGlobal.XProcessCount > 1) Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XP.Start()
        End If
        TowAdminGlobal.SQLWhereClause = ""
        Dim strSQL As String
        Select Case TowAdminWA.StateName
            Case "FL", "TX", "WA"
            Case "CA"
                ' The CA and IN branches differ only in which adapter receives StateSQL.
                strSQL = TowAdminGlobal.IMPInvoiceNumberIN(TowAdminGlobal.Lien_INList2)
                DA_Impound_Info.SelectCommand.CommandText = strSQL
                TowAdminGlobal.DA_IMP_Find_CommandText = strSQL
                OleDbSelectCommand16.CommandText = TowAdminGlobal.StateSQL
                FNDIMPlblQueryType.Text = "In-Progress Lien Processing Actions Due"
                TowAdminGlobal.TempSQLIMP1 = strSQL
                TowAdminGlobal.TempSQLLien = TowAdminGlobal.StateSQL
                TowAdminGlobal.TempSQLWhereIMP = TowAdminGlobal.SQLWhereClause
                MasterTab.SelectedIndex = TPSearch.TabIndex
                SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
                DA_Impound_Info.SelectCommand.CommandText = TowAdminGlobal.DA_IMP_Find_CommandText
                FillIMPFindView()
            Case "IN"
                strSQL = TowAdminGlobal.IMPInvoiceNumberIN(TowAdminGlobal.Lien_INList2)
                DA_Impound_Info.SelectCommand.CommandText = strSQL
                TowAdminGlobal.DA_IMP_Find_CommandText = strSQL
                DA_tbl_LIEN_IN.SelectCommand.CommandText = TowAdminGlobal.StateSQL
                FNDIMPlblQueryType.Text = "In-Progress Lien Processing Actions Due"
                TowAdminGlobal.TempSQLIMP1 = strSQL
                TowAdminGlobal.TempSQLLien = TowAdminGlobal.StateSQL
                TowAdminGlobal.TempSQLWhereIMP = TowAdminGlobal.SQLWhereClause
                MasterTab.SelectedIndex = TPSearch.TabIndex
                SearchTab.SelectedIndex = TPImpoundSearch.TabIndex
                DA_Impound_Info.SelectCommand.CommandText = TowAdminGlobal.DA_IMP_Find_CommandText
                FillIMPFindView()
            Case Else
        End Select
        TowAdminGlobal.XProcessCount -= 1
        If Not (TowAdminGlobal.XProcessCount > 0) Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If
        ' WA is the only state with a second phase, and it is a print dialog followed by an update
        ' in a new busy region.
        Select Case TowAdminWA.StateName
            Case "WA"
                TowAdminGlobal.TimerBypass = True
                Using frm As New IMPPrintAVRDue()
                    frm.ShowDialog(Me)
                End Using
                TowAdminGlobal.TimerBypass = False
                TowAdminGlobal.WorkingBit = True
                TowAdminGlobal.XProcessCount += 1
                XP = New ClassXProcessing(11)
                If Not (TowAdminGlobal.XProcessCount > 1) Then
                    TowAdminGlobal.XProcessCount = 1
                    TowAdminGlobal.SplashProgressMax = 100
                    TowAdminGlobal.SplashProgress = 1
                    XP.Start()
                End If
                ' As in the NOCAS handler, the keep-open flag is cleared before the update call.
                TowAdminGlobal.KeepDBConnectionOpen = False
                UpdateAbandoned()
                TowAdminGlobal.XProcessCount -= 1
                If Not (TowAdminGlobal.XProcessCount > 0) Then
                    TowAdminGlobal.XProcessCount = 0
                    TowAdminGlobal.WorkingBit = False
                    XP = Nothing
                    GC.Collect()
                End If
        End Select
        TowAdminGlobal.AppendSB("End Click AVR Link")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Loads every transport record whose IS_PAID flag is false into the transport details tab.
    ''' Unlike the due links, the whole load is guarded by Try, and the busy region closes after the
    ''' log is flushed.
    ''' </summary>
    Private Sub MAINlblSTDActiveText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MAINlblSTDActiveText.LinkClicked
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim XP As New ClassXProcessing(10)
        If Not (TowAdminGlobal.XProcessCount > 1) Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XP.Start()
        End If
        TowAdminGlobal.AppendSB("Main Menu - Click Active Std Tow Link")
        Try
            ' The false literal depends on the back end. "SQL" compares IS_PAID to 0, as a SQL
            ' Server bit column needs. "MDE" and any unrecognised type use the literal FALSE.
            Select Case TowAdminGlobal.SQL_DatabaseType
                Case "MDE"
                    TowAdminGlobal.DA_Transport_Info_CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_TRANSPORT_INFO() & " FROM qry_TRANSPORT_INFO WHERE IS_PAID = FALSE"
                Case "SQL"
                    TowAdminGlobal.DA_Transport_Info_CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_TRANSPORT_INFO() & " FROM qry_TRANSPORT_INFO WHERE IS_PAID = 0"
                Case Else
                    TowAdminGlobal.DA_Transport_Info_CommandText = "SELECT " & TowAdminGlobal.FieldList_qry_TRANSPORT_INFO() & " FROM qry_TRANSPORT_INFO WHERE IS_PAID = FALSE"
            End Select
            ' The command text is also kept in DA_Transport_Info_CommandText, so the adapter and
            ' the global hold the same query when Load_DS_Transport_Info runs.
            DA_Transport_Info.SelectCommand.CommandText = TowAdminGlobal.DA_Transport_Info_CommandText
            Load_DS_Transport_Info()
            ' DBLockedProceed is how the load reports success. On failure the user sees
            ' OopsMessage, and the view and tabs are left as they were.
            If TowAdminGlobal.DBLockedProceed Then
                DS_Transport_Info1_PositionChanged()
                MasterTab.SelectedIndex = TPTransport.TabIndex
                TransportTab.SelectedIndex = TPTransportDetails.TabIndex
                TRNlblQueryType.Text = "All Active Invoices"
            Else
                ' ProcessingPause is held True only while the message box is open.
                TowAdminGlobal.ProcessingPause = True
                MsgBox("Unable to Load Transport Information (MainWindow_AllActiveLink).Exception Code:" & vbCrLf & vbCrLf & TowAdminGlobal.OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.AppendSB("Load Dataset Failed - MainWindow_AllActiveLink")
            End If
        Catch ex As Exception
            ' The catch writes the form name, message and stack to the log and flushes it at once,
            ' before the modal box can block. SplashPause and ProcessingPause are held True for
            ' the box.
            TowAdminGlobal.AppendSB(Me.Name.ToString() & ": AllActiveLink")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' This flush follows both the success path and the caught-error path, so an exception
        ' produces two flushes.
        TowAdminGlobal.AppendSB("End Click Active Std Tow Link")
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.XProcessCount -= 1
        If Not (TowAdminGlobal.XProcessCount > 0) Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Only switches to the dispatch summary tab. It loads no data and does not touch the busy
    ''' counter.
    ''' </summary>
    Private Sub MAINlblDSPActiveText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MAINlblDSPActiveText.LinkClicked
        MasterTab.SelectedIndex = TPDispatch.TabIndex
        DispatchTab.SelectedIndex = TPDispatchSummary.TabIndex
    End Sub

    ''' <summary>
    ''' Lists transport invoices older than a cutoff 30 days before the current time in the
    ''' transport search view.
    ''' </summary>
    Private Sub MAINlblOverdueText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MAINlblOverdueText.LinkClicked
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim XP As New ClassXProcessing(10)
        If Not (TowAdminGlobal.XProcessCount > 1) Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XP.Start()
        End If
        TowAdminGlobal.AppendSB("Main Menu - Click Overdue Link")
        Dim strDay, strMonth, strYear, strSQL As String
        ' DateAdd subtracts 30 calendar days from Now, and the result is split into day, month and
        ' year strings for TRNTransportOverdue.
        Dim dtOverdue As DateTime = DateAdd(DateInterval.Day, -30, Now)
        TowAdminGlobal.SQLWhereClause = ""
        strDay = CStr(DatePart(DateInterval.Day, dtOverdue))
        strMonth = CStr(DatePart(DateInterval.Month, dtOverdue))
        strYear = CStr(DatePart(DateInterval.Year, dtOverdue))
        ' Single-digit parts get a leading zero. A cutoff on day 4 of month 2 gives strDay "04"
        ' and strMonth "02", while day 15 stays "15". The year string is never padded.
        If CDbl(strDay) < 10 Then strDay = "0" & strDay
        If CDbl(strMonth) < 10 Then strMonth = "0" & strMonth
        ' The helper builds the full overdue query from the three zero-padded parts.
        strSQL = TowAdminGlobal.TRNTransportOverdue(strDay, strMonth, strYear)
        ' The query and the where clause are saved for later reuse by the search view. Because
        ' SQLWhereClause was cleared above, the saved where clause is empty.
        TowAdminGlobal.TempSQLTRN1 = strSQL
        TowAdminGlobal.TempSQLWhereTRN = TowAdminGlobal.SQLWhereClause
        DA_Transport_Info.SelectCommand.CommandText = strSQL
        FNDTRNlblQueryType.Text = "Overdue Invoices)"
        TowAdminGlobal.TempSQLTRN1 = strSQL
        TowAdminGlobal.TempSQLWhereTRN = TowAdminGlobal.SQLWhereClause
        ' The search tab and its transport page are selected before FillTRNFindView runs the
        ' adapter's new command.
        MasterTab.SelectedIndex = TPSearch.TabIndex
        SearchTab.SelectedIndex = TPTransportSearch.TabIndex
        FillTRNFindView()
        TowAdminGlobal.AppendSB("End Click Overdue Link")
        TowAdminGlobal.LogGSB()
        TowAdminGlobal.XProcessCount -= 1
        If Not (TowAdminGlobal.XProcessCount > 0) Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XP = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Each quick-find box makes its own button the form's AcceptButton whenever its text changes,
    ''' so pressing Enter starts the search for the box last typed in.
    ''' </summary>
    Private Sub MAINtxtIMPQuickFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MAINtxtIMPQuickFind.TextChanged
        Me.AcceptButton = MAINbtnIMPQuickFind
    End Sub

    Private Sub MAINtxtTRNQuickFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MAINtxtTRNQuickFind.TextChanged
        Me.AcceptButton = MAINbtnTRNQuickFind
    End Sub

    Private Sub MAINtxtDSPQuickFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MAINtxtDSPQuickFind.TextChanged
        Me.AcceptButton = MAINbtnDSPQuickFind
    End Sub

    Private Sub INVtxtQuickFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles INVtxtQuickFind.TextChanged
        Me.AcceptButton = INVbtnQuickFind
    End Sub

    ''' <summary>
    ''' Opens the first selected inventory row in the impound details tab. The invoice is loaded
    ''' together with its state lien data over one database connection, which the handler closes
    ''' afterwards.
    ''' </summary>
    Private Sub INVbtnDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles INVbtnDetails.Click
        TowAdminGlobal.AppendSB("Inventory - Click Details")
        ' With nothing selected, the handler only shows a message. No busy region is opened and
        ' nothing is loaded, though the end-of-click log is still written.
        If INVlvwInventory.SelectedItems.Count = 0 Then
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Please select an Invoice to view", MsgBoxStyle.OkOnly, "No Invoice Selected")
            TowAdminGlobal.ProcessingPause = False
        Else
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount += 1
            Dim strSQL As String
            Dim XP As New ClassXProcessing(10)
            If Not (TowAdminGlobal.XProcessCount > 1) Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                XP.Start()
            End If
            Try
                ' Only the first selected item is used. Its Text becomes RowID, the invoice number
                ' that IMPInvoiceNumber queries on.
                TowAdminGlobal.RowID = INVlvwInventory.SelectedItems(0).Text
                strSQL = TowAdminGlobal.IMPInvoiceNumber(TowAdminGlobal.RowID)
                ' CA and IN repoint their lien adapter at StateSQL. FL, TX, WA and any other state
                ' leave the lien adapters as they are.
                Select Case TowAdminWA.StateName
                    Case "FL", "TX", "WA"
                    Case "CA"
                        OleDbSelectCommand16.CommandText = TowAdminGlobal.StateSQL
                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = TowAdminGlobal.StateSQL
                    Case Else
                End Select
                ' The globals record the impound and lien commands before loading, so other code
                ' can see which query is in use.
                TowAdminGlobal.DA_Impound_Info_CommandText = strSQL
                TowAdminGlobal.DA_Lien_CommandText = TowAdminGlobal.StateSQL
                DA_Impound_Info.SelectCommand.CommandText = strSQL
                TowAdminGlobal.AppendSB("Call LoadDataset")
                ' KeepDBConnectionOpen stays True across LoadDataSet and StateFillDataSet and is
                ' cleared straight afterwards. oConnTowAdmin is then closed explicitly, so the
                ' connection does not stay open after both loads.
                TowAdminGlobal.KeepDBConnectionOpen = True
                LoadDataSet()
                StateFillDataSet()
                TowAdminGlobal.KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
                ' DBLockedProceed reports whether the loads succeeded. On success, the adapter's
                ' command text at that point is copied back into the global.
                If TowAdminGlobal.DBLockedProceed Then
                    TowAdminGlobal.DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    TowAdminGlobal.DA_Lien_CommandText = TowAdminGlobal.StateSQL
                    ' DS_Impound_Info1_PositionChanged runs before the tab switch and the label
                    ' update that names the loaded invoice.
                    DS_Impound_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                    IMPlblQueryType.Text = "Inventory Details: Invoice Number " & TowAdminGlobal.RowID
                Else
                    TowAdminGlobal.ProcessingPause = True
                    ' On a failed load the user sees OopsMessage, and the current tab and details
                    ' are left as they were.
                    MsgBox("Unable to Load Impound Information (MainWindow_INVDetails). Exception Code:" & vbCrLf & vbCrLf & TowAdminGlobal.OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.AppendSB("Load Dataset Failed - MainWindow_INVDetails")
                End If
            Catch ex As Exception
                ' The error path clears the keep-open flag and closes the connection before
                ' logging. This covers an exception thrown part way through the two loads.
                TowAdminGlobal.KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
                TowAdminGlobal.AppendSB(Me.Name.ToString() & ": INV Details")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                ' SplashPause and ProcessingPause are held True only while the error box is open.
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
            ' The busy region closes only inside the Else branch, which matches where it was
            ' opened.
            TowAdminGlobal.XProcessCount -= 1
            If Not (TowAdminGlobal.XProcessCount > 0) Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                XP = Nothing
                GC.Collect()
            End If
        End If
        TowAdminGlobal.AppendSB("End Click Inventory")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Does the same as INVbtnDetails_Click when a row is double-clicked. Only the log labels
    ''' differ, so a change to the load sequence belongs in both handlers.
    ''' </summary>
    Private Sub INVlvwInventory_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles INVlvwInventory.DoubleClick
        TowAdminGlobal.AppendSB("Inventory - Double Click")
        If INVlvwInventory.SelectedItems.Count = 0 Then
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Please select an Invoice to view", MsgBoxStyle.OkOnly, "No Invoice Selected")
            TowAdminGlobal.ProcessingPause = False
        Else
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount += 1
            Dim strSQL As String
            Dim XP As New ClassXProcessing(10)
            If Not (TowAdminGlobal.XProcessCount > 1) Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                XP.Start()
            End If
            Try
                ' As in the details button, only the first selected item's text is used as the
                ' invoice number.
                TowAdminGlobal.RowID = INVlvwInventory.SelectedItems(0).Text
                strSQL = TowAdminGlobal.IMPInvoiceNumber(TowAdminGlobal.RowID)
                Select Case TowAdminWA.StateName
                    Case "FL", "TX", "WA"
                    Case "CA"
                        OleDbSelectCommand16.CommandText = TowAdminGlobal.StateSQL
                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = TowAdminGlobal.StateSQL
                    Case Else
                End Select
                TowAdminGlobal.DA_Impound_Info_CommandText = strSQL
                TowAdminGlobal.DA_Lien_CommandText = TowAdminGlobal.StateSQL
                DA_Impound_Info.SelectCommand.CommandText = strSQL
                TowAdminGlobal.AppendSB("Call LoadDataset")
                ' The connection handling matches the details button: the flag stays True across
                ' both loads, then the connection is closed.
                TowAdminGlobal.KeepDBConnectionOpen = True
                LoadDataSet()
                StateFillDataSet()
                TowAdminGlobal.KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
                If TowAdminGlobal.DBLockedProceed Then
                    TowAdminGlobal.DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    TowAdminGlobal.DA_Lien_CommandText = TowAdminGlobal.StateSQL
                    DS_Impound_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                    IMPlblQueryType.Text = "Inventory Details: Invoice Number " & TowAdminGlobal.RowID
                Else
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("Unable to Load Impound Information (MainWindow_INVDetails). Exception Code:" & vbCrLf & vbCrLf & TowAdminGlobal.OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.AppendSB("Load Dataset Failed - MainWindow_INVDetails")
                End If
            Catch ex As Exception
                ' Clears the flag and closes the connection on failure, the same way the details
                ' button does.
                TowAdminGlobal.KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
                TowAdminGlobal.AppendSB(Me.Name.ToString() & ": INV Inventory")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
            ' This decrement mirrors the increment at the top of the Else branch.
            TowAdminGlobal.XProcessCount -= 1
            If Not (TowAdminGlobal.XProcessCount > 0) Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                XP = Nothing
                GC.Collect()
            End If
        End If
        TowAdminGlobal.AppendSB("End Double Click")
        TowAdminGlobal.LogGSB()
    End Sub

End Class
