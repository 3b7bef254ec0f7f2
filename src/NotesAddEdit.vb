' Adds, edits, deletes or shows one note in tbl_NOTES, with the mode taken from the global
' gvNotesAction and the inputs from gvNotesID, gvNotesInvoice, gvNotesType and gvTempFileURL, all
' of which must be set before the form loads. The Load handler fills DS_tbl_NOTES1 through
' Load_tbl_NOTES and enables btnSave by mode and security level. btnSave_Click changes that
' dataset in memory and queues an audit row in the global GDS_tbl_SECLOG, then writes the note
' with Save_tbl_NOTES and, only if that succeeds, the audit rows with Save_tbl_SECLOG. All three
' database routines reset and drive the same global DBLocked flags, so they rely on running one
' after another.
Imports System.IO

Public Partial Class NotesAddEdit

    Private Sub IMPNotesAdd_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' Unrecognised action strings fall through every case, leaving the text empty and btnSave
        ' in its designer state.
        Select Case gvNotesAction
            Case "ADD", "NEW"
                ' The fill is kept even for a new note because the row that btnSave_Click adds
                ' goes into this same DS_tbl_NOTES1 table, which Save_tbl_NOTES then sends through
                ' DA_tbl_NOTES. The returned count is ignored here.
                Load_tbl_NOTES(" WHERE NOTES_INVOICE = 'TALVETIA FOOBAR'") 'DO NOT ERASE - Pre Load table keep this here 
                If Security_Activate = True Then
                    ' Everything after Then, including the level test, is part of the single-line
                    ' If, so the level only matters when Security_Advanced is True. Adding needs
                    ' level 2 or higher; with level 1 the button stays disabled.
                    If Security_Advanced = True Then btnSave.Enabled = False : If Security_Level > 1 Then btnSave.Enabled = True
                End If

            Case "EDIT"
                ' A count above zero means the note was found, so Item(0) below is the row being
                ' edited. A declined lock wait or a load error also returns 0 and lands in the
                ' Else branch.
                If Load_tbl_NOTES(" WHERE NOTES_ID = " & gvNotesID) > 0 Then
                    txtNotes.Text = DS_tbl_NOTES1.tbl_NOTES.Item(0).NOTES_COMMENTS.ToString
                    If Security_Activate = True Then
                        ' Editing needs level 5 or higher, so a level-5 user may add and edit but
                        ' not delete.
                        If Security_Advanced = True Then btnSave.Enabled = False : If Security_Level > 4 Then btnSave.Enabled = True
                    End If
                Else
                    MsgBox("Unable to locate the note in the database. Please contact TALVETIA if this problem persists.", MsgBoxStyle.OkOnly, "Edit Comment")
                    Me.Close()
                End If

            Case "DELETE"
                If Load_tbl_NOTES(" WHERE NOTES_ID = " & gvNotesID) > 0 Then
                    ' The note's text is shown read-only in spirit; only the button caption
                    ' changes, and btnSave_Click deletes row 0 regardless of edits made here.
                    txtNotes.Text = DS_tbl_NOTES1.tbl_NOTES.Item(0).NOTES_COMMENTS.ToString
                    btnSave.Text = "Delete"
                    If Security_Activate = True Then
                        ' Deleting needs level 6 or higher.
                        If Security_Advanced = True Then btnSave.Enabled = False : If Security_Level > 5 Then btnSave.Enabled = True
                    End If
                Else
                    MsgBox("Unable to locate the note in the database. Please contact TALVETIA if this problem persists.", MsgBoxStyle.OkOnly, "Delete Comment")
                    Me.Close()
                End If


            Case "TXT", "TEXT"
                ' Text mode only displays a file; no database row is loaded.
                If File.Exists(gvTempFileURL) Then
                    Try
                        Using objreader As New System.IO.StreamReader(gvTempFileURL)
                            txtNotes.Text = objreader.ReadToEnd
                        End Using
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString + ": MSC Open")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()

                        ' Both pause flags are raised only for as long as the error dialog is
                        ' open.
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try
                Else
                    ProcessingPause = True
                    MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
                    ProcessingPause = False
                End If
                ' Save is disabled whether or not the read worked, so this mode can never write to
                ' the database.
                btnSave.Enabled = False
        End Select

        'Change Size of Screen
        Me.Size = New Size(450, 350)

    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Select Case gvNotesAction
            Case "ADD", "NEW"
                ' An empty box skips both the audit row and the new note, so the saves below find
                ' nothing to write.
                If txtNotes.Text <> "" Then
                    SecurityOldValue1 = "NONE"
                    SecurityNewValue = txtNotes.Text
                    ' The audit row is skipped only when the old and new values match; for a new
                    ' note that means text equal to the literal "NONE", which writes the note with
                    ' no audit row.
                    If SecurityOldValue1 = txtNotes.Text Then
                    Else
                        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "NOTES_COMMENT", SecurityNewValue, SecurityOldValue1, "tbl_NOTES", gvNotesInvoice)
                    End If

                    ' The row is created with the invoice, the current time, the user's alias, the
                    ' text and the note type, and only reaches the database in Save_tbl_NOTES.
                    DS_tbl_NOTES1.tbl_NOTES.Addtbl_NOTESRow(gvNotesInvoice, Now, Security_Alias, txtNotes.Text, gvNotesType)
                End If

            Case "EDIT"
                If txtNotes.Text <> "" Then
                    ' The old value is read from the loaded row before it is overwritten, so the
                    ' audit row records the before and after text.
                    SecurityOldValue1 = DS_tbl_NOTES1.tbl_NOTES.Item(0).NOTES_COMMENTS.ToString
                    SecurityNewValue = txtNotes.Text
                    If SecurityOldValue1 = txtNotes.Text Then
                    Else
                        GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "NOTES_COMMENT", SecurityNewValue, SecurityOldValue1, "tbl_NOTES", gvNotesInvoice)
                    End If
                    ' Assigning a value, even an unchanged one, is what GetChanges later picks up.
                    DS_tbl_NOTES1.tbl_NOTES.Item(0).NOTES_COMMENTS = txtNotes.Text
                End If

            Case "DELETE"
                If MsgBox("Are you sure you want to delete this note?", MsgBoxStyle.YesNo, "Confirm Delete") = MsgBoxResult.Yes Then
                    SecurityOldValue1 = DS_tbl_NOTES1.tbl_NOTES.Item(0).NOTES_COMMENTS.ToString
                    SecurityNewValue = "DELETED"
                    ' The audit row records the literal "NOTE DELETED" as the new value and the
                    ' note's last text as the old value.
                    GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "NOTES_COMMENT", "NOTE DELETED", SecurityOldValue1, "tbl_NOTES", gvNotesInvoice)
                    ' Delete only marks the row; DA_tbl_NOTES.Update issues the actual removal
                    ' when Save_tbl_NOTES runs.
                    DS_tbl_NOTES1.tbl_NOTES.Item(0).Delete()
                End If
        End Select

        ' The note is written before the audit log. If the note save fails or the lock wait is
        ' declined, the pending change and its queued audit rows are discarded and the form stays
        ' open. Both saves also run when the text was empty or the delete was not confirmed; with
        ' nothing pending they change nothing.
        If Save_tbl_NOTES() Then
            Save_tbl_SECLOG()
            Me.Close()
        Else
            DS_tbl_NOTES1.RejectChanges()
            Clear_tbl_SECLOG()
        End If

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#Region "Load/Save Tables"

    ''' <summary>
    ''' Fills DS_tbl_NOTES1 with the rows matching the given WHERE clause, which must start with a
    ''' space, and returns how many the binding context sees; returns 0 when the user stops waiting
    ''' on a lock or any other error occurs.
    ''' </summary>
    Private Function Load_tbl_NOTES(ByVal parSQLWhereClause As String) As Integer
        Try
            ' Resets the shared lock flags before the loop; DBLocked stays True until a pass
            ' succeeds or gives up.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' The clause is concatenated straight onto the table name, e.g. " WHERE
                    ' NOTES_ID = 12" gives "... FROM tbl_NOTES WHERE NOTES_ID = 12".
                    DA_tbl_NOTES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_NOTES() & " FROM tbl_NOTES" + parSQLWhereClause

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing first replaces the old rows instead of merging with them.
                        DS_tbl_NOTES1.Clear()
                        DA_tbl_NOTES.Fill(DS_tbl_NOTES1)
                    Else
                        ' A failed connection check is thrown so it goes through the same catch,
                        ' and the same DBException test, as a driver error.
                        Dim MyCustomException As New Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                        Throw MyCustomException
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' Every five lock failures the user is asked to keep waiting: failures 1
                        ' to 5 log "Retry 1 of 5" to "Retry 5 of 5", the sixth prompts, Yes resets
                        ' the count so the next one logs "Retry 1 of 5" again, and No ends the
                        ' loop with DBLockedProceed False.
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause becomes False, then re-arms it to True so
                            ' the next retry waits again.
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Load_tbl_NOTES")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()

                        ' Any other error ends the loop and is rethrown to the outer catch, which
                        ' shows it to the user; the flag resets after the loop are skipped in that
                        ' case.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after each pass, so the connection is closed between retries unless
                    ' KeepDBConnectionOpen is set.
                    If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Load_tbl_NOTES")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            ' The count comes from the form's currency manager for tbl_NOTES, which mirrors the
            ' rows just filled.
            Return Me.BindingContext.Item(DS_tbl_NOTES1, "tbl_NOTES").Count
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns True when the pending note changes were written or there were none, and False when
    ''' the user declined to wait or an error was shown.
    ''' </summary>
    Private Function Save_tbl_NOTES() As Boolean
        Save_tbl_NOTES = False
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try

                    ' Commits any edit still open in bound controls so GetChanges sees it.
                    Me.BindingContext(DS_tbl_NOTES1, "tbl_NOTES").EndCurrentEdit()
                    Dim dt As New DS_tbl_NOTES
                    dt = DS_tbl_NOTES1.GetChanges
                    ' GetChanges gives Nothing when no row was added, changed or deleted, so the
                    ' loop ends at once and the function still returns True.
                    If Not (dt Is Nothing) Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_NOTES.Update(dt)
                                ' Merging the written copy back and then accepting marks every row
                                ' unchanged, so a later save does not send the same insert, update
                                ' or delete again.
                                DS_tbl_NOTES1.Merge(dt)
                                DS_tbl_NOTES1.AcceptChanges()
                            Else
                                Dim MyCustomException As New Exception("Database is in use; LocalStack:" + Me.Name + ": SaveDS")
                                Throw MyCustomException
                            End If
                        Catch ex As Exception
                            ' Rethrown so the lock test in the outer catch decides between
                            ' retrying and failing.
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause = True
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Save_tbl_NOTES")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save_tbl_NOTES")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            Save_tbl_NOTES = True
        Else

        End If

    End Function

#Region "Security Audit"

    ''' <summary>
    ''' Writes the audit rows queued in the global GDS_tbl_SECLOG through DA_tbl_SECLOG, using the
    ''' same lock-retry loop as the note routines, and empties the queue only when the write went
    ''' through.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' An empty queue skips all database work and counts as success.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' The queued rows are copied into this form's dataset, since DA_tbl_SECLOG
                        ' updates DS_tbl_SECLOG1's changes rather than the global set.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim dt As New DS_tbl_SECLOG
                        dt = DS_tbl_SECLOG1.GetChanges
                        If Not (dt Is Nothing) Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(dt)
                                    DS_tbl_SECLOG1.Merge(dt)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim MyCustomException As New Exception("Database is in use; LocalStack:" + Me.Name + ": SaveDS")
                                    Throw MyCustomException
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Same wait as in Load_tbl_NOTES: spin until the pause flag drops,
                            ' then re-arm it.
                            Do While DBLockedPause = True
                            Loop : DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString + ": Save_tbl_SECLOG")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            Loop
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save_tbl_SECLOG")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            ' If the user declined to wait or an error occurred, the queued rows stay in
            ' GDS_tbl_SECLOG even though btnSave_Click still closes the form.
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Discards queued audit rows without writing them; used when the note save fails so the audit
    ''' log does not describe a change that never happened.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub

#End Region
#End Region

    Private Sub txtNotes_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNotes.TextChanged
        ' TextLength counts every character, line breaks included, so "ab" followed by Enter shows
        ' 4.
        lblCount.Text = txtNotes.TextLength.ToString
    End Sub

End Class
