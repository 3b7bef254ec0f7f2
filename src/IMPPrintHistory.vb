' Shows the print history of impound notices, custody notices and AVR records for one invoice,
' taken from the shared IMPSQLCriteria value, and writes edits back to the database. The load
' handler and the repair button both point three select commands at that invoice. Each fills three
' typed datasets inside a lock-retry loop and then copies the rows into three list views through
' FillListView. Each save button runs its own Update…DataSet method, which pulls the pending
' changes and hands them to the matching Update…DataSource method for the adapter write. All
' handlers share global flags (DBLocked, DBLockedRetry, DBLockedPause, DBLockedProceed,
' DBLockedFail, XProcessCount, WorkingBit) with the rest of the program, so each one sets them to
' known values before its work and again after it.
Imports System.Data.OleDb

Public Partial Class IMPPrintHistory

    Private Sub IMPPrintHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SubFormLoading stays True until the load work finishes near the end of this handler.
        SubFormLoading = True

        WorkingBit = True

        ' XProcessCount counts handlers that are currently working, and only the first one to
        ' reach a count of 1 starts the progress display. The matching decrement at the end of the
        ' handler must stay reachable on every path, or the count never returns to zero.
        XProcessCount += 1
        ' The ClassXProcessing object is created on every call but started only when this call is
        ' the first; otherwise it is never started.
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            ' Clamps the counter to 1 in case it was below zero before the increment, for example
            ' -1 + 1 = 0 becomes 1.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' gvUseArchive selects whether the connection string targets the archive; the repair
        ' handler passes False instead.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        'Database Connection for the System
        OleDbSelectCommand1.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand1.Parameters.Clear()
        ' Appending an empty string makes the criteria a String, so a Nothing value is sent as an
        ' empty string. Parameters are cleared first because the repair handler reuses these
        ' command objects, and a second AddWithValue would leave two parameters for the single
        ' positional placeholder.
        OleDbSelectCommand1.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria & "")
        OleDbSelectCommand2.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand2.Parameters.Clear()
        OleDbSelectCommand2.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria & "")
        OleDbSelectCommand3.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_AVR WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand3.Parameters.Clear()
        OleDbSelectCommand3.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria & "")
        Try

            ' DBLockedRetry counts lock retries since the last prompt, while DBLockedProceed and
            ' DBLockedFail record the outcome that the code after the loop checks.
            DBLockedRetry = 0

            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            ' Loops until all three fills succeed or the lock handling decides to stop; each of
            ' those exits sets DBLocked to False.
            While DBLocked = True
                Try
                    ' Fill adds to the rows each dataset already holds, or merges them where a
                    ' primary key exists; the repair handler clears the datasets first for that
                    ' reason.
                    OleDbDataAdapter1.Fill(DS_Print_NOI1)
                    OleDbDataAdapter2.Fill(DS_Print_NOCAS1)
                    OleDbDataAdapter3.Fill(DS_Print_AVR1)
                    ' A non-zero retry count means an earlier attempt hit a lock, so the log
                    ' records that the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    ' DBException judges from the message text whether the failure is a lock worth
                    ' retrying. Anything else goes to the Else branch and is rethrown.
                    If DBException(ex.Message.ToString) = True Then

                        ' After five retries the user is asked whether to keep waiting, and the
                        ' count is then reset to 0, so a Yes buys five more retries. Trace:
                        ' failures one to five log Retry 1 through Retry 5 and leave DBLockedRetry
                        ' = 5, so the sixth failure prompts.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")

                            ' ProcessingPause is held True only while the prompt is open.
                            ProcessingPause = True
                            ' A No ends the loop with DBLockedProceed False and DBLockedFail True.
                            ' That skips the list fill and closes the form at the end of this
                            ' handler.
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

                        ' Skipped after a No, so no retry or wait follows a refusal.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1

                            ' Spins without sleeping until other code sets the shared
                            ' DBLockedPause to False, because no statement in this file sets it
                            ' False. It is set back to True straight after, so the next failure
                            ' waits again.
                            While (DBLockedPause = True)
                            End While
                            DBLockedPause = True

                        End If

                    Else

                        ' A non-lock failure is logged with the tag Load (1), and the flags are
                        ' set to end the loop and mark failure. The exception is then rethrown to
                        ' the outer Catch, which shows it to the user.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False

                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If

                End Try

            End While

            ' Returns the shared lock flags to their resting values (locked, paused, zero
            ' retries), so the next handler's loop and wait start from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch exError As Exception

            ' Reached through the rethrow above. DBLockedProceed is already False on that path, so
            ' the grids are not set up, and DBLockedFail closes the form later.
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & exError.Message)
            AppendSB("Stack: " & exError.StackTrace)
            LogGSB()

            ' SplashPause and ProcessingPause are held True only while the error box is open.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exError.Message & vbCrLf & exError.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        ' Runs only when all three fills succeeded.
        If DBLockedProceed = True Then

            FillListView()
            ' Each table style is mapped to its grid's DataMember so the style applies to the
            ' bound table. Its first column style is given zero width, which hides that column.
            DataGridTableStyle1.MappingName = dgdNOI.DataMember
            DataGridTableStyle1.GridColumnStyles(0).Width = 0
            DataGridTableStyle2.MappingName = dgdNOCAS.DataMember
            DataGridTableStyle2.GridColumnStyles(0).Width = 0
            DataGridTableStyle3.MappingName = dgdAVR.DataMember
            DataGridTableStyle3.GridColumnStyles(0).Width = 0

            ' Permissions apply only when Security_Activate is True; without edit permission, the
            ' repair button and all three save buttons are disabled.
            If Security_Activate = True Then

                If Security_Impound_Add = False Then
                End If
                If Security_Impound_Edit = False Then
                    btnRepair.Enabled = False

                    btnSaveAVR.Enabled = False
                    btnSaveNOCAS.Enabled = False
                    btnSaveNOI.Enabled = False
                End If
                If Security_Impound_Delete = False Then
                End If

            End If

        Else

        End If

        ' In archive mode repair is disabled whatever the permissions are.
        If gvUseArchive = True Then
            btnRepair.Enabled = False
        End If

        ' Releases this handler's share of the progress counter. Only the handler that brings it
        ' to zero clears WorkingBit and drops the display object, and GC.Collect then forces a
        ' collection.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        LogGSB()

        SubFormLoading = False

        ' Closing waits until the end so that the counter, the log and SubFormLoading are handled
        ' first, even when the load failed.
        If DBLockedFail = True Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Opens the bulk repair dialog and then reloads all three histories so that rows changed by
    ''' the repair appear. Unlike the load handler, it clears the datasets and list views before
    ''' refilling, leaves btnRepair enabled under the security check and does not close the form
    ''' when loading fails.
    ''' </summary>
    Private Sub btnRepair_Click(sender As Object, e As EventArgs) Handles btnRepair.Click

        Dim xRepair As New WA_BulkRepair
        ' ShowDialog blocks until the repair window closes, so the reload below sees its results.
        xRepair.ShowDialog(Me)

        WorkingBit = True

        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' Always targets the live database, even when the form was loaded with gvUseArchive True;
        ' in that case btnRepair was already disabled at load.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        'Database Connection for the System
        OleDbSelectCommand1.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria & "")
        OleDbSelectCommand2.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand2.Parameters.Clear()
        OleDbSelectCommand2.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria & "")
        OleDbSelectCommand3.CommandText = "SELECT PRINT_ID, INVOICE_NUMBER, PRINT_DATE FROM tbl_PRINT_AVR WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand3.Parameters.Clear()
        OleDbSelectCommand3.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria & "")
        Try

            DBLockedRetry = 0

            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False
            ' Same lock-retry loop as the load handler, with the same prompt after five retries.
            While DBLocked = True
                Try

                    ' Clearing inside the loop makes every attempt start from empty datasets,
                    ' including a retry after a partial fill, instead of adding to rows that are
                    ' already loaded.
                    DS_Print_AVR1.Clear()
                    DS_Print_NOCAS1.Clear()
                    DS_Print_NOI1.Clear()

                    OleDbDataAdapter1.Fill(DS_Print_NOI1)
                    OleDbDataAdapter2.Fill(DS_Print_NOCAS1)
                    OleDbDataAdapter3.Fill(DS_Print_AVR1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) = True Then

                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")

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
                            DBLockedRetry += 1

                            While (DBLockedPause = True)
                            End While
                            DBLockedPause = True

                        End If

                    Else

                        ' The log tag reads Load (1), as in the load handler, so entries from the
                        ' two handlers look alike.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False

                        DBLocked = False
                        DBLockedFail = True

                        Throw ex

                    End If

                End Try

            End While

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch exError As Exception

            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & exError.Message)
            AppendSB("Stack: " & exError.StackTrace)
            LogGSB()

            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & exError.Message & vbCrLf & exError.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        If DBLockedProceed = True Then

            ' FillListView addresses new items by index from 0, so the lists must be empty before
            ' it runs.
            lvwNOI.Items.Clear()
            lvwNOCAS.Items.Clear()
            lvwAVR.Items.Clear()
            FillListView()
            DataGridTableStyle1.MappingName = dgdNOI.DataMember
            DataGridTableStyle1.GridColumnStyles(0).Width = 0
            DataGridTableStyle2.MappingName = dgdNOCAS.DataMember
            DataGridTableStyle2.GridColumnStyles(0).Width = 0
            DataGridTableStyle3.MappingName = dgdAVR.DataMember
            DataGridTableStyle3.GridColumnStyles(0).Width = 0

            If Security_Activate = True Then

                If Security_Impound_Add = False Then
                End If
                ' Only the save buttons are disabled here; btnRepair keeps its current state.
                If Security_Impound_Edit = False Then

                    btnSaveAVR.Enabled = False
                    btnSaveNOCAS.Enabled = False
                    btnSaveNOI.Enabled = False
                End If
                If Security_Impound_Delete = False Then
                End If

            End If

        Else

        End If

        ' Same counter release as at the end of the load handler.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        LogGSB()

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region " Events Section "
    ''' <summary>
    ''' Saves pending edits to the impound-notice history with the same lock retries as the load
    ''' handler, then reloads that dataset from the database. Non-lock errors are logged and end the
    ''' loop without a rethrow, and any failure shows a warning and closes the form.
    ''' </summary>
    Private Sub btnSaveNOI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveNOI.Click

        WorkingBit = True

        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        'Database Connection for the System
        DBLockedRetry = 0

        DBLockedProceed = True

        DBLocked = True
        DBLockedFail = False
        While DBLocked = True
            Try

                ' Merge and AcceptChanges run only after a successful write, so when a lock error
                ' makes the loop call this again, the same pending changes are picked up again.
                UpdateNOIDataSet()

                ' The dataset is cleared and refilled after the write so that it holds the rows as
                ' now stored. Only this save reloads; the custody and AVR saves keep their merged
                ' datasets.
                DS_Print_NOI1.Clear()
                OleDbDataAdapter1.Fill(DS_Print_NOI1)
                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                DBLocked = False

            Catch ex As Exception

                If DBException(ex.Message.ToString) = True Then

                    If DBLockedRetry >= 5 Then
                        AppendSB("Continue to Wait?")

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
                        DBLockedRetry += 1

                        While (DBLockedPause = True)
                        End While
                        DBLockedPause = True

                    End If

                Else

                    ' Unlike the load loop, a non-lock error here is not rethrown. The flags end
                    ' the loop and the warning below is shown.
                    AppendSB(Me.Name.ToString & ": SaveNOI")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    DBLockedProceed = False

                    DBLocked = False
                    DBLockedFail = True

                End If

            End Try

        End While

        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        ' Every outcome other than success, whether a No at the lock prompt or a non-lock error,
        ' shows the same lock warning.
        If DBLockedProceed = True Then
        Else

            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            AppendSB("Load Dataset Failed")

        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        ' On failure the form closes, but only after the progress counter has been released.
        If DBLockedFail = True Then
            Me.Close()
            Exit Sub
        Else
            DBLockedProceed = True
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the impound-notice save, for the custody history through UpdateNOCASDataSet,
    ''' except that no reload follows a successful write.
    ''' </summary>
    Private Sub btnSaveNOCAS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveNOCAS.Click

        WorkingBit = True

        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        'Database Connection for the System
        DBLockedRetry = 0

        DBLockedProceed = True

        DBLocked = True
        DBLockedFail = False
        While DBLocked = True
            Try

                ' A lock error thrown from here leaves the changes pending, so the next pass sends
                ' them again.
                UpdateNOCASDataSet()

                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                DBLocked = False

            Catch ex As Exception

                If DBException(ex.Message.ToString) = True Then

                    If DBLockedRetry >= 5 Then
                        AppendSB("Continue to Wait?")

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
                        DBLockedRetry += 1

                        While (DBLockedPause = True)
                        End While
                        DBLockedPause = True

                    End If

                Else

                    AppendSB(Me.Name.ToString & ": SaveNOCAS")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    DBLockedProceed = False

                    DBLocked = False
                    DBLockedFail = True

                End If

            End Try

        End While

        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        If DBLockedProceed = True Then
        Else

            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            AppendSB("Load Dataset Failed")

        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        If DBLockedFail = True Then
            Me.Close()
            Exit Sub
        Else
            DBLockedProceed = True
        End If

    End Sub

    ''' <summary>
    ''' Same flow for the AVR history through UpdateAVRDataSet; as with custody, no reload follows
    ''' the write.
    ''' </summary>
    Private Sub btnSaveAVR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAVR.Click

        WorkingBit = True

        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        'Database Connection for the System
        DBLockedRetry = 0

        DBLockedProceed = True

        DBLocked = True
        DBLockedFail = False
        While DBLocked = True
            Try

                ' A lock error thrown from here leaves the changes pending, so the next pass sends
                ' them again.
                UpdateAVRDataSet()

                If DBLockedRetry > 0 Then
                    AppendSB("Lock Resolved, Access Success")
                End If
                DBLocked = False

            Catch ex As Exception

                If DBException(ex.Message.ToString) = True Then

                    If DBLockedRetry >= 5 Then
                        AppendSB("Continue to Wait?")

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
                        DBLockedRetry += 1

                        While (DBLockedPause = True)
                        End While
                        DBLockedPause = True

                    End If

                Else

                    AppendSB(Me.Name.ToString & ": SaveAVR")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    DBLockedProceed = False

                    DBLocked = False
                    DBLockedFail = True

                End If

            End Try

        End While

        DBLocked = True
        DBLockedPause = True
        DBLockedRetry = 0

        If DBLockedProceed = True Then
        Else

            TowAdminGlobal.ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            TowAdminGlobal.ProcessingPause = False
            AppendSB("Load Dataset Failed")

        End If

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        If DBLockedFail = True Then
            Me.Close()
            Exit Sub
        Else
            DBLockedProceed = True
        End If

    End Sub

#End Region ' Events Section 

    ''' <summary>
    ''' Copies the three datasets into the three list views, one item per row. The print ID is the
    ''' item text, and the invoice number and print date are its sub-items.
    ''' </summary>
    Private Sub FillListView()

        ' Moves each table's binding manager to its first row; the same managers supply the counts
        ' below.
        Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").Position = 0
        Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").Position = 0
        Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").Position = 0

        Dim NOICount As Integer
        Dim NOCASCount As Integer
        Dim AVRCount As Integer

        Dim i As Integer = 0

        'Set the NOI Links
        NOICount = Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").Count
        ' The counts come from each table's binding manager, and the loops then read the typed
        ' table rows by the same index, 0 to count minus one.
        NOCASCount = Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").Count
        AVRCount = Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").Count

        If NOICount > 0 Then
            ' Items(i) addresses the item just added, which only holds when the list view started
            ' empty. Example: with two rows, i takes 0 and 1 and the loop stops when i reaches 2.
            Do Until i = NOICount
                lvwNOI.Items.Add(DS_Print_NOI1.tbl_PRINT_NOTICE_OF_IMPOUND(i).PRINT_ID.ToString)
                lvwNOI.Items(i).SubItems.Add(DS_Print_NOI1.tbl_PRINT_NOTICE_OF_IMPOUND(i).INVOICE_NUMBER.ToString)
                lvwNOI.Items(i).SubItems.Add(DS_Print_NOI1.tbl_PRINT_NOTICE_OF_IMPOUND(i).PRINT_DATE.ToString)

                i += 1
            Loop
        End If

        ' The shared index is reset before each table's loop.
        i = 0

        If NOCASCount > 0 Then
            Do Until i = NOCASCount
                lvwNOCAS.Items.Add(DS_Print_NOCAS1.tbl_PRINT_NOTICE_OF_CUSTODY(i).PRINT_ID.ToString)
                lvwNOCAS.Items(i).SubItems.Add(DS_Print_NOCAS1.tbl_PRINT_NOTICE_OF_CUSTODY(i).INVOICE_NUMBER.ToString)
                lvwNOCAS.Items(i).SubItems.Add(DS_Print_NOCAS1.tbl_PRINT_NOTICE_OF_CUSTODY(i).PRINT_DATE.ToString)

                i += 1
            Loop
        End If

        i = 0

        If AVRCount > 0 Then
            Do Until i = AVRCount
                lvwAVR.Items.Add(DS_Print_AVR1.tbl_PRINT_AVR(i).PRINT_ID.ToString)
                lvwAVR.Items(i).SubItems.Add(DS_Print_AVR1.tbl_PRINT_AVR(i).INVOICE_NUMBER.ToString)
                lvwAVR.Items(i).SubItems.Add(DS_Print_AVR1.tbl_PRINT_AVR(i).PRINT_DATE.ToString)

                i += 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Commits the current bound edit and takes a copy of only the changed rows. If there are any,
    ''' it writes them through UpdateNOIDataSource, then merges them back and accepts them. Errors
    ''' are logged and rethrown so the save button's loop can tell a lock from other failures.
    ''' </summary>
    Public Sub UpdateNOIDataSet()

        'Checks the Datasets for Changed Records (Deletions, Additions, Updates)
        Dim ChangedRows As New DS_Print_NOI

        'Retrieves the Pending Changes from the Dataset
        Me.BindingContext(DS_Print_NOI1, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()

        ' GetChanges returns Nothing when no row was added, modified or deleted, which is the
        ' no-work case below. The EndCurrentEdit just above pushes an edit still open in a bound
        ' control into its row, so that edit is included here.
        ChangedRows = CType(DS_Print_NOI1.GetChanges, DS_Print_NOI)

        If ChangedRows Is Nothing Then

            'No Updates Need to be Processed

        Else
            Try
                UpdateNOIDataSource(ChangedRows)

                ' Merging the written copy back brings values changed during the adapter write
                ' into the bound dataset. AcceptChanges then marks every row unchanged, so the
                ' next save does not send the same rows again.
                DS_Print_NOI1.Merge(ChangedRows)

                DS_Print_NOI1.AcceptChanges()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateNOIDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Writes one change set with OleDbDataAdapter1, which runs the insert, update or delete
    ''' command that each row's state calls for. The connection is opened here and closed in
    ''' Finally, so it is closed whether the write succeeds or throws.
    ''' </summary>
    Public Sub UpdateNOIDataSource(ChangedRows As DS_Print_NOI)

        Try

            'Begins changes in the actual Database
            If ChangedRows Is Nothing Then

                ' No Updates Found

            Else

                OleDbConnection1.Open()

                ' A thrown error is logged, rethrown to UpdateNOIDataSet and passed on to the save
                ' loop.
                OleDbDataAdapter1.Update(ChangedRows)

            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateNOIDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as UpdateNOIDataSet for the custody dataset, writing through
    ''' UpdateNOCASDataSource.
    ''' </summary>
    Public Sub UpdateNOCASDataSet()

        'Checks the Datasets for Changed Records (Deletions, Additions, Updates)
        Dim ChangedRows As New DS_Print_NOCAS

        ''Saves the Current Record
        Me.BindingContext(DS_Print_NOCAS1, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()

        'Retrieves the Pending Changes from the Dataset
        ChangedRows = CType(DS_Print_NOCAS1.GetChanges, DS_Print_NOCAS)

        If ChangedRows Is Nothing Then

            'No Updates Need to be Processed

        Else
            Try
                UpdateNOCASDataSource(ChangedRows)

                ' Merge and AcceptChanges are skipped when the write throws, so those rows stay
                ' pending for a retry.
                DS_Print_NOCAS1.Merge(ChangedRows)

                DS_Print_NOCAS1.AcceptChanges()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateNOCASDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Same as UpdateNOIDataSource, using OleDbDataAdapter2 against the custody table; the Finally
    ''' block closes the connection on both outcomes.
    ''' </summary>
    Public Sub UpdateNOCASDataSource(ChangedRows As DS_Print_NOCAS)

        Try

            'Begins changes in the actual Database
            If ChangedRows Is Nothing Then

                ' No Updates Found

            Else

                OleDbConnection1.Open()

                OleDbDataAdapter2.Update(ChangedRows)

            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateNOCASDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as UpdateNOIDataSet for the AVR dataset, writing through UpdateAVRDataSource.
    ''' </summary>
    Public Sub UpdateAVRDataSet()

        'Checks the Datasets for Changed Records (Deletions, Additions, Updates)
        Dim ChangedRows As New DS_Print_AVR

        ''Saves the Current Record
        Me.BindingContext(DS_Print_AVR1, "tbl_PRINT_AVR").EndCurrentEdit()

        'Retrieves the Pending Changes from the Dataset
        ChangedRows = CType(DS_Print_AVR1.GetChanges, DS_Print_AVR)

        If ChangedRows Is Nothing Then

            'No Updates Need to be Processed

        Else
            Try
                UpdateAVRDataSource(ChangedRows)

                ' Merge and AcceptChanges are skipped when the write throws, so those rows stay
                ' pending for a retry.
                DS_Print_AVR1.Merge(ChangedRows)

                DS_Print_AVR1.AcceptChanges()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateAVRDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Same as UpdateNOIDataSource, using OleDbDataAdapter3 against the AVR table; the Finally
    ''' block closes the connection on both outcomes.
    ''' </summary>
    Public Sub UpdateAVRDataSource(ChangedRows As DS_Print_AVR)

        Try

            'Begins changes in the actual Database
            If ChangedRows Is Nothing Then

                ' No Updates Found

            Else

                OleDbConnection1.Open()

                OleDbDataAdapter3.Update(ChangedRows)

            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateAVRDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets the shared SubFormLoading flag to True when the form closes, the same value the load
    ''' handler sets at its start.
    ''' </summary>
    Private Sub IMPPrintHistory_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        SubFormLoading = True

    End Sub

End Class
