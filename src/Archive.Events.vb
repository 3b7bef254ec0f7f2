Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Buttons"

    ''' <summary>
    ''' The button's caption holds the toggle state. A caption of "Check All" checks every item and
    ''' switches the caption to "Uncheck All". Any other caption unchecks every item and switches it
    ''' back. Each changed item also fires lvwInvoiceList_ItemChecked, so the selected count follows
    ''' along.
    ''' </summary>
    Private Sub btnCheckAll_Click(sender As Object, e As EventArgs) Handles btnCheckAll.Click
        Dim bCheck As Boolean = (btnCheckAll.Text = "Check All")
        For Each lvi As ListViewItem In lvwInvoiceList.Items
            lvi.Checked = bCheck
        Next
        If bCheck Then btnCheckAll.Text = "Uncheck All" Else btnCheckAll.Text = "Check All"
    End Sub

    ''' <summary>
    ''' Moves the checked invoices (or calls) with their records from the live database into the
    ''' archive database, or back with Un-Archive, after checking that none is there already.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' Builds one quoted entry per checked item. The entries are later joined into the IN list
        ' that every transfer and delete in this form appends to its WHERE clause.
        Dim lstInvoices As New System.Collections.Generic.List(Of String)
        For Each lvi As ListViewItem In lvwInvoiceList.CheckedItems
            ' Doubles any single quote so the value stays one SQL literal. For example, A'1
            ' becomes 'A''1'.
            lstInvoices.Add("'" & Replace(lvi.Text, "'", "''") & "'")
        Next
        ' With nothing checked the user is told and no database is touched. ProcessingPause is
        ' held True only while the box is open.
        If lstInvoices.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select the invoices to transfer", MsgBoxStyle.OkOnly, "Archive Data")
            ProcessingPause = False
            Exit Sub
        End If
        ' Two checked items, 1001 and 1002, give "('1001', '1002')".
        Dim strINList As String = "(" & String.Join(", ", lstInvoices.ToArray) & ")"
        ' True moves rows from the live database into the archive. With Un-Archive ticked it is
        ' False, and rows move from the archive back to the live database.
        Dim bToArchive As Boolean = Not chkUnArchive.Checked
        Dim bStatus As Boolean = False
        AppendSB("Archive Start: " & lstInvoices.Count.ToString & " records, to archive: " & bToArchive.ToString)
        Try
            ' If the confirmation returns False, or no option button is checked, bStatus stays
            ' False and the failure message is shown.
            If ConfirmArchiveData(strINList, bToArchive, radOptionImpound.Checked, radOptionStdTow.Checked, radOptionDispatch.Checked) Then
                If radOptionImpound.Checked Then
                    bStatus = SyncAllImpound(strINList, bToArchive)
                ElseIf radOptionStdTow.Checked Then
                    bStatus = SyncAllStdTow(strINList, bToArchive)
                ElseIf radOptionDispatch.Checked Then
                    bStatus = SyncAllDispatch(strINList, bToArchive, "", False)
                End If
            End If
        Catch ex As Exception
            ' Any exception from the confirmation or the transfer is logged and counted as a
            ' failed transfer. The code below still runs.
            AppendSB(Me.Name.ToString & ": btnStart")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            bStatus = False
        End Try
        LogGSB()
        ' The fourth argument selects the archive database when True. This points the connection
        ' back at the database the records were taken from: the archive when Un-Archive is ticked,
        ' otherwise the live one.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, chkUnArchive.Checked)
        ProcessingPause = True
        If bStatus Then
            MsgBox(lstInvoices.Count.ToString & " records transferred", MsgBoxStyle.OkOnly, "Archive Data")
        Else
            MsgBox("The records were not transferred, please see the log for details", MsgBoxStyle.OkOnly, "Archive Data")
        End If
        ProcessingPause = False
        ' The list is emptied whatever the outcome, so the same rows cannot be sent twice. The
        ' label is reset here as well.
        lvwInvoiceList.Items.Clear()
        lblSelected.Text = "0 Selected"
    End Sub

    ''' <summary>
    ''' Copies the configuration tables of the live database over those of the archive database, so
    ''' that archived records show with the current names and rates.
    ''' </summary>
    Private Sub btnSync_Click(sender As Object, e As EventArgs) Handles btnSync.Click
        ' VB's And evaluates both operands, so every table is still synced after one of them
        ' fails. The final result is False if any single table failed.
        Dim bStatus As Boolean = True
        AppendSB("Sync Archive Database")
        ' Each lambda adapts a typed loader or saver to the Func signatures that Sync_Table
        ' expects.
        bStatus = bStatus And Sync_Table("tbl_AGENCY", Function(w, d) Load_tbl_AGENCY(w, d), Function(d) Save_tbl_AGENCY(d), DS_tbl_AGENCY1, DS_tbl_AGENCY2)
        bStatus = bStatus And Sync_Table("tbl_BILLING", Function(w, d) Load_tbl_BILLING(w, d), Function(d) Save_tbl_BILLING(d), DS_tbl_BILLING1, DS_tbl_BILLING2)
        bStatus = bStatus And Sync_Table("tbl_CHARGES", Function(w, d) Load_tbl_CHARGES(w, d), Function(d) Save_tbl_CHARGES(d), DS_tbl_CHARGES1, DS_tbl_CHARGES2)
        bStatus = bStatus And Sync_Table("tbl_COMPANY_INFO", Function(w, d) Load_tbl_COMPANY_INFO(w, d), Function(d) Save_tbl_COMPANY_INFO(d), DS_tbl_COMPANY_INFO1, DS_tbl_COMPANY_INFO2)
        bStatus = bStatus And Sync_Table("tbl_COURT", Function(w, d) Load_tbl_COURT(w, d), Function(d) Save_tbl_COURT(d), DS_tbl_COURT1, DS_tbl_COURT2)
        bStatus = bStatus And Sync_Table("tbl_EMPLOYEE", Function(w, d) Load_tbl_EMPLOYEE(w, d), Function(d) Save_tbl_EMPLOYEE(d), DS_tbl_EMPLOYEE1, DS_tbl_EMPLOYEE2)
        bStatus = bStatus And Sync_Table("tbl_PROPERTY", Function(w, d) Load_tbl_PROPERTY(w, d), Function(d) Save_tbl_PROPERTY(d), DS_tbl_PROPERTY1, DS_tbl_PROPERTY2)
        bStatus = bStatus And Sync_Table("tbl_REPORT_CODES", Function(w, d) Load_tbl_REPORT_CODES(w, d), Function(d) Save_tbl_REPORT_CODES(d), DS_tbl_REPORT_CODES1, DS_tbl_REPORT_CODES2)
        bStatus = bStatus And Sync_Table("tbl_TRUCK", Function(w, d) Load_tbl_TRUCK(w, d), Function(d) Save_tbl_TRUCK(d), DS_tbl_TRUCK1, DS_tbl_TRUCK2)
        ' The connection is pointed back at the source database chosen by chkUnArchive, as after a
        ' transfer.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, chkUnArchive.Checked)
        LogGSB()
        ProcessingPause = True
        If bStatus Then
            MsgBox("The archive database has been synchronized", MsgBoxStyle.OkOnly, "Archive Data")
        Else
            MsgBox("The archive database could not be synchronized, please see the log for details", MsgBoxStyle.OkOnly, "Archive Data")
        End If
        ProcessingPause = False
    End Sub

    ''' <summary>
    ''' Replaces the archive copy of parTable with the live rows. The order matters: the load runs
    ''' on the live connection into set 1, then Clear_Table empties the archive table and leaves the
    ''' connection on the archive, and only then is set 2 saved through that connection.
    ''' </summary>
    Private Function Sync_Table(ByVal parTable As String, ByVal parLoad As Func(Of String, Integer, Integer), ByVal parSave As Func(Of Integer, Boolean), ByVal parDS1 As DataSet, ByVal parDS2 As DataSet) As Boolean
        Try
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            parLoad("", 1)
            ' An empty WHERE clause deletes every row of the archive table. If the delete fails,
            ' the method stops before set 2 is touched.
            If Not Clear_Table(parTable, "", True, KeepDBConnectionOpen) Then Return False
            parDS2.Clear()
            For Each row As DataRow In parDS1.Tables(parTable).Rows
                parDS2.Tables(parTable).ImportRow(row)
                ' Freshly filled rows are Unchanged, and ImportRow keeps that state. SetAdded
                ' marks the new copy as an insert, because otherwise the save would write nothing.
                parDS2.Tables(parTable).Rows(parDS2.Tables(parTable).Rows.Count - 1).SetAdded()
            Next
            AppendSB(parTable & ": " & parDS2.Tables(parTable).Rows.Count.ToString & " rows")
            ' The save uses the archive connection that Clear_Table set.
            Return parSave(2)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Sync " & parTable)
            AppendSB("Message: " & ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region "Transfer"

    ''' <summary>
    ''' Same flow as SyncAllStdTow for impound invoices and their records.
    ''' </summary>
    Private Function SyncAllImpound(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Start Sync Impound")
        Dim bStatus As Boolean = False
        Try
            ' Each later transfer runs only while every earlier one has succeeded. The first
            ' failure skips the rest, and the Clear_Table calls below then remove what was copied.
            bStatus = Transfer_tbl_IMPOUNDS(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_CHARGES_IMPOUND(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_COMMISSION_IMP(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_INTERESTED_PARTIES(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_LIEN_SALE(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_LINKED_FILES_IMP(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_NOTES_IMP(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_PAYMENTS_IMPOUND(parINList, parToArchive)
            If bStatus Then bStatus = Transfer_tbl_PRINT_AVR(parINList, parToArchive)
            ' Reason-code rows are matched on their impound invoice column and copied through the
            ' shared Transfer_RC_DATA.
            If bStatus Then bStatus = Transfer_RC_DATA(" WHERE RC_DATA_IMP_INVOICE IN " & parINList, parToArchive)
        Catch ex As Exception
            AppendSB(ex.Message)
            AppendSB(ex.StackTrace)
            bStatus = False
        End Try
        If bStatus Then AppendSB("Data transfer successful") Else AppendSB("Data transfer failed")

        ' After a transfer the source rows go; after a failure the partial copy goes.
        Dim bFromArchive As Boolean = (bStatus <> parToArchive)
        ' The comparison picks the database to delete from. Archiving that succeeds (True, True)
        ' gives False, so the rows go from live. Archiving that fails (False, True) gives True, so
        ' the archive copy goes. Un-archiving that succeeds (True, False) gives True, and one that
        ' fails gives False. Every delete below runs, and none of their results affect the return
        ' value.
        Clear_Table("tbl_IMPOUNDS", " WHERE INVOICE_NUMBER IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_CHARGES_IMPOUND", " WHERE INVOICE_NUMBER IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        ' The COMMISSION_TYPE filter limits the delete to impound rows. Standard-tow rows with the
        ' same invoice number stay.
        Clear_Table("tbl_COMMISSION", " WHERE COMMISSION_INVOICE IN " & parINList & " AND COMMISSION_TYPE = 'IMP'", bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_INTERESTED_PARTIES", " WHERE IP_INVOICE_NUMBER IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_LIEN_SALE", " WHERE LIEN_SALE_INVOICE IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_LINKED_FILES", " WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'IMPOUND'", bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_NOTES", " WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'IMP'", bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_PAYMENTS_IMPOUND", " WHERE INVOICE_NUMBER IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_PRINT_AVR", " WHERE INVOICE_NUMBER IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        Clear_Table("tbl_RC_DATA", " WHERE RC_DATA_IMP_INVOICE IN " & parINList, bFromArchive, KeepDBConnectionOpen)
        Return bStatus
    End Function

    ''' <summary>
    ''' The standard-tow counterpart of the impound reason-code step, matched on
    ''' RC_DATA_STD_INVOICE.
    ''' </summary>
    Private Function Transfer_tbl_RC_DATA_STD(ByVal parINList As String, ByVal parToArchive As Boolean) As Boolean
        Return Transfer_RC_DATA(" WHERE RC_DATA_STD_INVOICE IN " & parINList, parToArchive)
    End Function

    ''' <summary>
    ''' parNotINList (with parFromIMPStdTow) names invoices whose reason-code rows moved already
    ''' with their impound or standard tow.
    ''' </summary>
    Private Function Transfer_tbl_RC_DATA_DSP(ByVal parINList As String, ByVal parToArchive As Boolean, ByVal parNotINList As String, ByVal parFromIMPStdTow As Boolean) As Boolean
        Dim strWhere As String = " WHERE RC_DATA_DSP_CALL IN " & parINList
        ' The exclusion is added only when both the flag is set and a list is given. Otherwise
        ' every reason-code row of the calls is copied.
        If parFromIMPStdTow And parNotINList <> "" Then
            ' The IS NULL tests are needed because in SQL "NULL NOT IN (...)" is not true. Without
            ' them, a call row with no impound or standard invoice would be dropped from the copy.
            strWhere &= " AND (RC_DATA_IMP_INVOICE IS NULL OR RC_DATA_IMP_INVOICE NOT IN " & parNotINList & ") AND (RC_DATA_STD_INVOICE IS NULL OR RC_DATA_STD_INVOICE NOT IN " & parNotINList & ")"
        End If
        Return Transfer_RC_DATA(strWhere, parToArchive)
    End Function

    ''' <summary>
    ''' Copies the tbl_RC_DATA rows of parWhereClause into the other database and checks the count,
    ''' as Transfer_tbl_NOTES_STD does. No rows is a success.
    ''' </summary>
    Private Function Transfer_RC_DATA(ByVal parWhereClause As String, ByVal parToArchive As Boolean) As Boolean
        AppendSB("Reason Code Data Phase 1")
        ' Reads from the source database: the archive when un-archiving, the live one when
        ' archiving.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, Not parToArchive)
        Load_tbl_RC_DATA(parWhereClause, 1)
        ' Switches to the destination before saving. Save_tbl_RC_DATA and the check reload both
        ' use this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parToArchive)
        Dim n As Integer = DS_tbl_RC_DATA1.tbl_RC_DATA.Rows.Count
        ' No matching rows means nothing to copy. The destination is not touched, and the result
        ' is success.
        If n = 0 Then Return True
        DS_tbl_RC_DATA2.Clear()
        For i As Integer = 0 To n - 1
            DS_tbl_RC_DATA2.tbl_RC_DATA.ImportRow(DS_tbl_RC_DATA1.tbl_RC_DATA.Rows(i))
            ' Set 2 was just cleared, so index i is the row imported on the line above.
            DS_tbl_RC_DATA2.tbl_RC_DATA.Rows(i).SetAdded()
        Next
        ' AndAlso skips the reload when the save fails. The reload replaces set 2 with the
        ' destination's matching rows, and it must find exactly n. If 3 rows were saved but the
        ' destination already held one more match, 4 ≠ 3 and the transfer fails.
        If Save_tbl_RC_DATA(2) AndAlso Load_tbl_RC_DATA(parWhereClause, 2) = n Then
            AppendSB(n.ToString & " records transferred")
            Return True
        End If
        AppendSB("Save archive failed")
        Return False
    End Function

    ''' <summary>
    ''' Deletes the rows of parWhereClause from the archive database (parArchive) or the live one.
    ''' </summary>
    Private Function Clear_Table(ByVal parTable As String, ByVal parWhereClause As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean) As Boolean
        Try
            ' True selects the archive database and False the live one, as in every other call to
            ' SetConnectionString here.
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parArchive)
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            ' SQL_Delete is placed between DELETE and FROM. An empty parWhereClause deletes every
            ' row of parTable.
            Dim cmd As New System.Data.OleDb.OleDbCommand("DELETE " & SQL_Delete & " FROM " & parTable & parWhereClause, OleDbConnection1)
            ' ExecuteNonQuery returns the number of rows deleted, and that number is logged.
            AppendSB("Clear " & parTable & ": " & cmd.ExecuteNonQuery().ToString)
            Return True
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Clear " & parTable)
            AppendSB("Message: " & ex.Message)
            Return False
        Finally
            ' Runs after success and after failure alike. The connection stays open only when the
            ' caller asks for it.
            If Not parKeepOpen Then OleDbConnection1.Close()
        End Try
    End Function

    Private Sub Clear_tbl_TRANSPORTS(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_TRANSPORTS", " WHERE INVOICE_NUMBER IN " & parINList, parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_CHARGES_TRANSPORT(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_CHARGES_TRANSPORT", " WHERE INVOICE_NUMBER IN " & parINList, parArchive, parKeepOpen)
    End Sub

    ''' <summary>
    ''' Only commission rows typed 'STD' are removed, so impound rows sharing the number stay.
    ''' </summary>
    Private Sub Clear_tbl_COMMISSION_STD(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_COMMISSION", " WHERE COMMISSION_INVOICE IN " & parINList & " AND COMMISSION_TYPE = 'STD'", parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_LINKED_FILES_STD(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        ' Linked files are told apart by type. This removes only 'TRANSPORT' rows.
        Clear_Table("tbl_LINKED_FILES", " WHERE LINKED_FILE_INVOICE_NUMBER IN " & parINList & " AND LINKED_FILE_TYPE = 'TRANSPORT'", parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_NOTES_STD(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_NOTES", " WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'STD'", parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_PAYMENTS_TRANSPORT(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_PAYMENTS_TRANSPORT", " WHERE INVOICE_NUMBER IN " & parINList, parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_RC_DATA_STD(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_RC_DATA", " WHERE RC_DATA_STD_INVOICE IN " & parINList, parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_DISPATCH(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        Clear_Table("tbl_DISPATCH", " WHERE CALL_NUMBER IN " & parINList, parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_NOTES_DSP(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        ' Notes are shared across record kinds, and only 'DSP' notes are removed here.
        Clear_Table("tbl_NOTES", " WHERE NOTES_INVOICE IN " & parINList & " AND NOTES_TYPE = 'DSP'", parArchive, parKeepOpen)
    End Sub

    Private Sub Clear_tbl_RC_DATA_DSP(ByVal parINList As String, ByVal parArchive As Boolean, ByVal parKeepOpen As Boolean)
        ' Matches reason-code rows by dispatch call, whatever their impound or standard invoice
        ' columns hold.
        Clear_Table("tbl_RC_DATA", " WHERE RC_DATA_DSP_CALL IN " & parINList, parArchive, parKeepOpen)
    End Sub

#End Region

#Region "Load"

    ''' <summary>
    ''' Fills the invoice list from the search result: number and date of each row.
    ''' </summary>
    Private Sub Fill_lvwInvoiceList(ByVal parType As String)
        Dim tbl As DataTable = Nothing
        Dim strKey As String = "INVOICE_NUMBER"
        Dim strDate As String = ""
        ' Any parType other than "IMP" or "STD" lists dispatch calls, which are keyed by call
        ' number instead of invoice number.
        Select Case parType
            Case "IMP"
                tbl = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS
                strDate = "IMPOUND_START"
            Case "STD"
                tbl = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS
                strDate = "TOW_START"
            Case Else
                tbl = DS_tbl_DISPATCH1.tbl_DISPATCH
                strKey = "CALL_NUMBER"
                strDate = "PICKUP_TIME_ACTUAL"
        End Select
        ' BeginUpdate and EndUpdate stop the list from repainting for each added row.
        lvwInvoiceList.BeginUpdate()
        lvwInvoiceList.Items.Clear()
        For Each row As DataRow In tbl.Rows
            Dim lvi As New ListViewItem(row(strKey).ToString)
            ' IsDate is False for DBNull and for text that is not a date. Such rows get an empty
            ' date column so that every item has two columns.
            If IsDate(row(strDate)) Then lvi.SubItems.Add(FormatDateTime(CDate(row(strDate)), DateFormat.ShortDate)) Else lvi.SubItems.Add("")
            lvwInvoiceList.Items.Add(lvi)
        Next
        lvwInvoiceList.EndUpdate()
        ' The new items start unchecked, so the count restarts at zero.
        lblSelected.Text = "0 Selected"
    End Sub

    ''' <summary>
    ''' The lock-retry load of the other loaders of this form, for one adapter and dataset.
    ''' </summary>
    Private Function Load_Table(ByVal parDA As System.Data.OleDb.OleDbDataAdapter, ByVal parDS As DataSet, ByVal parTable As String, ByVal parFields As String, ByVal parWhereClause As String) As Integer
        ' Shared by the Load_tbl_* wrappers below. Returns the number of rows loaded, or 0 when
        ' the user stops waiting or a non-lock error occurs.
        Try
            ' Resets the shared lock flags so the state left by an earlier call cannot cut this
            ' loop short.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' NoEvents is set True for the duration and restored on both the success path and the
            ' error path.
            Dim PrevNoEvents As Boolean = NoEvents
            NoEvents = True
            While DBLocked
                Try
                    ' parWhereClause is joined straight after the table name, so it must be empty
                    ' or begin with a space.
                    parDA.SelectCommand.CommandText = "SELECT " & parFields & " FROM " & parTable & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    parDS.Clear()
                    parDA.Fill(parDS)
                    DBLocked = False
                Catch ex As Exception
                    ' Only errors that DBException recognises are retried. After five failed
                    ' retries the user is asked. Yes restarts the count at zero, and No ends the
                    ' loop with DBLockedProceed False.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This loader waits a fixed second between attempts.
                            System.Threading.Thread.Sleep(1000)
                        End If
                    Else
                        ' A non-lock error restores NoEvents and is rethrown to the outer handler,
                        ' which logs it and shows it. DBLockedProceed is False by then, so the
                        ' result is 0.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        NoEvents = PrevNoEvents
                        Throw ex
                    End If
                Finally
                    ' Runs on every pass, so each retry reopens the connection unless
                    ' KeepDBConnectionOpen is set.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            End While
            NoEvents = PrevNoEvents
            DBLocked = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load " & parTable)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The count comes from the binding manager of parTable in the filled set. For example, a
        ' fill of 7 rows returns 7, and a cancel after five retries returns 0.
        If DBLockedProceed Then Return Me.BindingContext(parDS, parTable).Count
        Return 0
    End Function

    Private Function Load_tbl_INTERESTED_PARTIES(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        ' An ID outside 1 to 2 returns 0 before any query runs.
        If parDSID < 1 Or parDSID > 2 Then Return 0
        ' The field list is written out here, while the other loaders take theirs from FieldList_
        ' functions.
        Return Load_Table(DA_tbl_INTERESTED_PARTIES, IIf(parDSID = 1, DS_tbl_INTERESTED_PARTIES1, DS_tbl_INTERESTED_PARTIES2), "tbl_INTERESTED_PARTIES", "IP_ADDRESS, IP_CITY, IP_ID, IP_NAME, IP_NOTES, IP_PHONE, IP_STATE, IP_TYPE, IP_ZIP, IP_INVOICE_NUMBER", parWhereClause)
    End Function

    Private Function Load_tbl_LIEN_SALE(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        If parDSID < 1 Or parDSID > 2 Then Return 0
        Return Load_Table(DA_tbl_LIEN_SALE, IIf(parDSID = 1, DS_tbl_LIEN_SALE1, DS_tbl_LIEN_SALE2), "tbl_LIEN_SALE", FieldList_tbl_LIEN_SALE(), parWhereClause)
    End Function

    Private Function Load_tbl_LINKED_FILES(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        If parDSID < 1 Or parDSID > 2 Then Return 0
        Return Load_Table(DA_tbl_LINKED_FILES, IIf(parDSID = 1, DS_tbl_LINKED_FILES1, DS_tbl_LINKED_FILES2), "tbl_LINKED_FILES", FieldList_tbl_LINKED_FILES(), parWhereClause)
    End Function

    Private Function Load_tbl_NOTES(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        If parDSID < 1 Or parDSID > 2 Then Return 0
        Return Load_Table(DA_tbl_NOTES, IIf(parDSID = 1, DS_tbl_NOTES1, DS_tbl_NOTES2), "tbl_NOTES", FieldList_tbl_NOTES(), parWhereClause)
    End Function

    Private Function Load_tbl_PAYMENTS_IMPOUND(ByVal parWhereClause As String, ByVal parDSID As Integer) As Integer
        If parDSID < 1 Or parDSID > 2 Then Return 0
        Return Load_Table(DA_tbl_PAYMENTS_IMPOUND, IIf(parDSID = 1, DS_tbl_PAYMENTS_IMPOUND1, DS_tbl_PAYMENTS_IMPOUND2), "tbl_PAYMENTS_IMPOUND", FieldList_tbl_PAYMENTS_IMPOUND(), parWhereClause)
    End Function

#End Region

End Class
