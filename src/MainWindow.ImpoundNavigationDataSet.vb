' Handles the impound screen's record navigation, its deletion flow, the loading of the shared
' impound dataset, and the Cloud Auctions tab. Delete and the reload paths go through LoadDataSet
' or RefreshDataSet, which fill a fresh DS_Impound_Info through FillDataSet and then merge it into
' the bound DS_Impound_Info1. Each navigation button moves the BindingContext position and then
' calls DS_Impound_Info1_PositionChanged to redraw the position label and the detail text. The
' form-level flags DBLocked, DBLockedPause, DBLockedRetry, DBLockedProceed and DBLockedFail carry
' the outcome of a fill back to its callers, which check DBLockedProceed before using the data.
' The cloud tab lists tbl_WS_AUCTION_HISTORY rows, and its Remove and Action handlers read fixed
' subitem indexes from that list.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    'Start Zone

    Private Sub IMPbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnDelete.Click
        ' XProcessCount counts nested work. FS is started only when the count reaches 1, with
        ' progress set to 1 of 100, and only the matching decrement back to 0 at the end clears
        ' WorkingBit and releases FS.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim FS As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            FS.Start()
        End If
        AppendSB("Impound - Click Delete")
        ' The invoice number is stored before the dialog opens so it survives the reload below,
        ' which can change the bound row. It is also used to build the auction history filter.
        IMPSQLCriteria = IMPlblInvoiceNumberData.Text
        TimerBypass = True
        Using oBox As New IMPDelete
            oBox.ShowDialog(Me)
        End Using
        TimerBypass = False
        ' After the dialog, the current query is reloaded. An empty result is then treated as the
        ' record being gone, which triggers the cloud cleanup and a fallback to the current
        ' inventory list.
        LoadDataSet()
        If BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Count <= 0 Then
            If BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                ' Cloud cleanup runs only when tbl_WS_TOWWEB has a row and the auction flag on its
                ' first row is set.
                If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = True Then
                    ' Single quotes are doubled so the invoice stays one SQL literal. For example,
                    ' 12'3 becomes '12''3'.
                    Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = '" & IMPSQLCriteria.Replace("'", "''") & "'")
                    If BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                        Dim AID As String = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
                        ' An empty or "." auction ID means there is nothing to remove in the
                        ' cloud, so both values are skipped.
                        If AID = "" Or AID = "." Then
                            'Do Nothing
                        Else
                            ' A failed removal is only logged and shown. The inventory removal and
                            ' the history row deletion below still run.
                            If RemoveAuction(AID) = False Then
                                AppendSB(Name.ToString & ": IMPDelete (Cloud-1)")
                                LogGSB()
                                ' ProcessingPause and SplashPause are raised only while the
                                ' message box is open.
                                ProcessingPause = True
                                SplashPause = True
                                MsgBox("Unable to remove vehicle from cloud auction listing.", MsgBoxStyle.OkOnly, "Remove Vehicle Error")
                                SplashPause = False
                                ProcessingPause = False
                            End If
                        End If
                        Dim IID As String = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY(0).WS_AUCTION_HISTORY_INVENTORY_ID.ToString
                        If IID = "" Or IID = "." Then
                            'Do Nothing
                        Else
                            If RemoveInventory(IID) = False Then
                                AppendSB(Name.ToString & ": IMPDelete (Cloud-2)")
                                LogGSB()
                                ProcessingPause = True
                                SplashPause = True
                                MsgBox("Unable to remove vehicle from cloud inventory.", MsgBoxStyle.OkOnly, "Remove Vehicle Error")
                                SplashPause = False
                                ProcessingPause = False
                            End If
                        End If
                        ' Only the first history row that matches the invoice, at position 0, is
                        ' removed before saving.
                        BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").RemoveAt(0)
                        Save_tbl_WS_AUCTION_HISTORY()
                    End If
                End If
            End If
            ' The select command is switched to the current inventory (REMOVE_INVENTORY = 0),
            ' newest invoice first, so the screen falls back to that list. The retry state is
            ' reset before loading.
            OleDbSelectCommand1.CommandText = "SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = 0) ORDER BY INVOICE_NUMBER DESC"
            DBLockedRetry = 0
            DBLockedProceed = True
            LoadDataSet()
            ' DBLockedProceed is False only when the fill gave up. In that case the query-type
            ' label keeps its old text.
            If DBLockedProceed = True Then
                IMPlblQueryType.Text = "Current Inventory"
            Else
                AppendSB(Name.ToString & ": IMPDelete (1)")
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If
        End If
        ' At this point DBLockedProceed reflects the most recent LoadDataSet call.
        If DBLockedProceed = True Then
            DS_Impound_Info1_PositionChanged()
        Else
            AppendSB(Name.ToString & ": IMPDelete (2)")
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & OopsMessage, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End If
        AppendSB("End Delete")
        LogGSB()
        ' This must pair with the increment at the top. Otherwise WorkingBit stays set and FS is
        ' never released.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            FS = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub IMPbtnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnNavFirst.Click
        AppendSB("Impound - Click Nav First")
        ' Position 0 is the first row of qry_IMPOUND_INFO. The label and detail text are then
        ' redrawn for it.
        BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position = 0
        DS_Impound_Info1_PositionChanged()
        AppendSB("End Nav First")
        LogGSB()
    End Sub

    Private Sub IMPbtnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnLast.Click
        AppendSB("Impound - Click Nav Last")
        ' The last index is the table's row count minus one. For example, 12 rows give position
        ' 11.
        BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position = DS_Impound_Info1.Tables("qry_IMPOUND_INFO").Rows.Count - 1
        DS_Impound_Info1_PositionChanged()
        AppendSB("End Nav Last")
        LogGSB()
    End Sub

    Private Sub IMPbtnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnNavPrev.Click
        AppendSB("Impound - Click Nav Previous")
        ' A BindingManagerBase clamps Position to the valid range, so pressing Previous on the
        ' first record leaves the position at 0.
        BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position = BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position - 1
        DS_Impound_Info1_PositionChanged()
        AppendSB("End Nav Previous")
        LogGSB()
    End Sub

    Private Sub IMPbtnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPbtnNavNext.Click
        AppendSB("Impound - Nav Next")
        ' Next clamps the same way, so on the last record the position does not move.
        BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position = BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position + 1
        DS_Impound_Info1_PositionChanged()
        AppendSB("End Nav Next")
        LogGSB()
    End Sub

    Private Sub DS_Impound_Info1_PositionChanged()
        ' The label is 1-based. For example, position 0 of 12 rows shows "1 of  12", with the
        ' double space taken from the literal.
        IMPlblNavLocation.Text = (BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position + 1).ToString & " of  " & BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Count.ToString
        IMPDataStringBuilder()
    End Sub

    ''' <summary>
    ''' The fill goes into a new dataset first. The bound DS_Impound_Info1 is cleared and replaced
    ''' only after a fill completes, so a refused lock leaves the displayed rows untouched.
    ''' </summary>
    Private Sub LoadDataSet()
        AppendSB("Begin Load Dataset")
        Dim myDataSet As DS_Impound_Info = New DS_Impound_Info
        Try
            FillDataSet(myDataSet)
        Catch ex As Exception
            AppendSB(Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            ' Errors are logged and shown to the user, then rethrown to the caller.
            Throw ex
        End Try
        ' DBLockedProceed is False when the user declined to keep waiting on a locked database. In
        ' that case the old data stays.
        If DBLockedProceed = True Then
            Try
                DS_Impound_Info1.Clear()
                DS_Impound_Info1.Merge(myDataSet)
            Catch ex As Exception
                AppendSB(Name.ToString & ": LoadDataset (2)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
                Throw ex
            End Try
        End If
        AppendSB("End Load Dataset")
    End Sub

    ''' <summary>
    ''' The adapter fill is retried in a loop until it succeeds, the user stops waiting on a lock,
    ''' or a second non-lock error occurs.
    ''' </summary>
    Private Sub FillDataSet(ByVal dataSet As DS_Impound_Info)
        Try
            Try
                ' The connection is opened only if it is closed. The Finally block closes it again
                ' unless KeepDBConnectionOpen is set.
                If oConnTowAdmin.State = ConnectionState.Closed Then
                    oConnTowAdmin.Open()
                End If
                ' All lock flags are reset at the start of each fill, so callers see only this
                ' call's outcome.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        DA_Impound_Info.Fill(dataSet)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        ' DBException decides from the message text whether the failure is a
                        ' locked database.
                        If DBException(ex.Message.ToString) Then
                            ' DATABASE-LOCKED ERROR
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                SplashPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    AppendSB("Impound Locked")
                                    AppendSB(ex.ToString)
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                ' This busy-waits until DBLockedPause becomes False. Code outside
                                ' this method must clear it before the retry continues. The flag
                                ' is then re-armed for the next wait.
                                While DBLockedPause = True
                                    'Do Nothing, Just Wait
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            ' NOT A DATABASE-LOCKED ERROR
                            If ExecuteValidation = False Then
                                ExecuteValidation = True
                                TimerBypass = True
                                Using oSubBox As New CustomerAccountManager
                                    oSubBox.ShowDialog(Me)
                                End Using
                                Using oSubBox As New PropertyManager
                                    oSubBox.ShowDialog(Me)
                                End Using
                                TimerBypass = False
                                If oConnTowAdmin.State = ConnectionState.Open Then
                                    oConnTowAdmin.Close()
                                    oConnTowAdmin.Open()
                                End If
                                ' Rows from the failed attempt are discarded so the retry starts
                                ' with an empty dataset.
                                dataSet.Clear()
                            Else
                                AppendSB(Name.ToString & ": FillDataset (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                OopsMessage = ex.Message
                                Throw ex
                            End If
                        End If
                    End Try
                End While
                ' After a successful or abandoned loop, the pause and lock flags are re-armed and
                ' the counter is zeroed for the next call. A throw skips this reset.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                ' Errors thrown from the loop are logged again here, so one failure writes both
                ' "FillDataset (1)" and "FillDataset (2)".
                AppendSB(Name.ToString & ": FillDataset (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        Finally
            If KeepDBConnectionOpen = False Then
                oConnTowAdmin.Close()
            End If
        End Try
    End Sub

    Private Sub UpdateDataSet()
        AppendSB("Begin Load Dataset")
        Dim tmpDataset As DS_Impound_Info = New DS_Impound_Info
        Dim tmpDataset2 As Data.DataSet = New DS_Impound_Info
        ' EndCurrentEdit commits the edit in progress so that GetChanges includes it. GetChanges
        ' returns Nothing when nothing changed, which skips the whole block.
        BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").EndCurrentEdit()
        tmpDataset = DS_Impound_Info1.GetChanges
        If Not tmpDataset Is Nothing Then
            Try
                ' Clone copies only the schema, so the merge below adds no rows.
                tmpDataset2 = DS_Impound_Info1.Clone
            Catch ex As Exception
                AppendSB(Name.ToString & ": UpdateDataset (1)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
            Try
                DS_Impound_Info1.Merge(tmpDataset2)
            Catch ex As Exception
                AppendSB(Name.ToString & ": UpdateDataset (2)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
            ' AcceptChanges marks every pending change in DS_Impound_Info1 as unchanged. This
            ' method writes nothing to the database.
            DS_Impound_Info1.AcceptChanges()
        End If
        AppendSB("End Load Dataset")
    End Sub

    ''' <summary>
    ''' Works like LoadDataSet but merges without clearing first. Rows with matching keys are
    ''' updated, rows the new fill lacks stay, and errors are logged and rethrown without a message
    ''' box.
    ''' </summary>
    Private Sub RefreshDataSet()
        AppendSB("Begin Load Dataset")
        Dim myDataSet As DS_Impound_Info = New DS_Impound_Info
        Try
            FillDataSet(myDataSet)
        Catch ex As Exception
            AppendSB(Name.ToString & ": RefreshDataset (1)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
        If DBLockedProceed = True Then
            Try
                DS_Impound_Info1.Merge(myDataSet)
            Catch ex As Exception
                AppendSB(Name.ToString & ": RefreshDataset (2)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
        AppendSB("End Load Dataset")
    End Sub

    ''' <summary>
    ''' Resources > Cloud Auctions: the vehicles posted to the cloud auction from the impounds, as
    ''' tbl_WS_AUCTION_HISTORY keeps them (the cloud auction form edits them there).
    ''' </summary>
    Private Sub TPResourcesTowWeb_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPResourcesTowWeb.VisibleChanged
        ' VisibleChanged also fires when the tab is hidden, so the list is rebuilt only when the
        ' tab becomes visible.
        If TPResourcesTowWeb.Visible Then
            AppendSB("Cloud Auctions Tab Visible")
            RESTWBlvwAuctionList.Items.Clear()
            Load_tbl_WS_AUCTION_HISTORY("")
            For Each Row As DataRow In DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY
                ' The column order is fixed: ID as the item text, AUCTION_ID as subitem 1,
                ' INVOICE_NUMBER as subitem 2, and so on. The Remove and Action handlers read
                ' these indexes.
                RESTWBlvwAuctionList.Items.Add(New ListViewItem(Array.ConvertAll({"ID", "AUCTION_ID", "INVOICE_NUMBER", "AUCTION_DATE", "FULL_VIN", "MAKE", "MODEL", "YEAR"}, Function(c) Row("WS_AUCTION_HISTORY_" & c).ToString)))
            Next
            LogGSB()
        End If
    End Sub

    ''' <summary>
    ''' Takes the selected vehicle off the cloud auction, then its history row.
    ''' </summary>
    Private Sub RESTWBbtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESTWBbtnRemove.Click
        If RESTWBlvwAuctionList.SelectedItems.Count > 0 Then
            AppendSB("Cloud Auctions - Click Remove")
            ' The history row is deleted only after RemoveAuction reports success. The table is
            ' reloaded unfiltered so Rows.Find can locate the row by the numeric ID taken from the
            ' item text.
            If RemoveAuction(RESTWBlvwAuctionList.SelectedItems(0).SubItems(1).Text) Then
                Load_tbl_WS_AUCTION_HISTORY("")
                DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Rows.Find(CInt(RESTWBlvwAuctionList.SelectedItems(0).Text)).Delete()
                Save_tbl_WS_AUCTION_HISTORY()
            End If
            ' The list is rebuilt whether or not the removal succeeded.
            TPResourcesTowWeb_VisibleChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Runs the action chosen for the selected vehicle in the cloud auction form (WS_TowWeb).
    ''' </summary>
    Private Sub RESTWBbtnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESTWBbtnAction.Click
        If RESTWBlvwAuctionList.SelectedItems.Count > 0 Then
            AppendSB("Cloud Auctions - Click " & RESTWBcboAction.Text)
            ' Each known action text sets TowWebType. Any other text exits before the form opens.
            Select Case RESTWBcboAction.Text
                Case "Upload New Auction" : TowWebType = "NEW"
                Case "Edit Existing Auction" : TowWebType = "EDIT"
                Case "Synchronize with the cloud" : TowWebType = "SYNC"
                Case Else : Exit Sub
            End Select
            ' The auction ID comes from subitem 1 and the invoice from subitem 2. IMPSQLCriteria
            ' also receives the invoice.
            SQLTowWebAuctionID = RESTWBlvwAuctionList.SelectedItems(0).SubItems(1).Text
            SQLTowWebInvoice = RESTWBlvwAuctionList.SelectedItems(0).SubItems(2).Text
            IMPSQLCriteria = SQLTowWebInvoice
            TimerBypass = True
            Using frmTowWeb As New WS_TowWeb
                frmTowWeb.ShowDialog(Me)
            End Using
            TimerBypass = False
            ' The list is reloaded after WS_TowWeb closes so it shows any history changes the form
            ' made.
            TPResourcesTowWeb_VisibleChanged(sender, e)
        End If
    End Sub

    'End Zone

End Class
