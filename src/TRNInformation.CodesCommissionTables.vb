Imports System.Data.OleDb
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

#Region " Table/Combo Loading Operations "
    ''' <summary>
    ''' Loads the three active report-code lists, each ordered by code. A lock error retries the
    ''' whole set, so a retry refills all three lists. Unlike the other loads, this one does not
    ''' call CheckDBConnection.
    ''' </summary>
    Private Sub Load_tbl_REPORT_CODES()
        Try
            ' Setup Database Access Lock Control
            DBLockedRetry = 0
            ' DBLockedProceed is True and DBLockedFail is False only while no one has given up. A
            ' refused wait or a non-lock error reverses both.
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Try to load the information, but, the database can be in use. If it is, prompt to retry a few moments later
            While DBLocked
                Try
                    Dim inactive As String
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ' Access accepts the FALSE literal. SQL Server stores the flag as a
                            ' bit and has no boolean literal, so it needs 0. Any other database
                            ' type falls back to the Access form.
                            inactive = " AND REPORT_CODES_INACTIVE = FALSE"
                        Case "SQL"
                            inactive = " AND REPORT_CODES_INACTIVE = 0"
                        Case Else
                            inactive = " AND REPORT_CODES_INACTIVE = FALSE"
                    End Select

                    ' Ensure the Database is Open
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If

                    ' Tow Types
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 1" & inactive & " ORDER BY REPORT_CODES_CODE ASC"
                    ' Clearing before each Fill makes a reload replace the list instead of adding
                    ' to it. The one adapter is reused with a new CommandText for each of the
                    ' three lists.
                    DS_tbl_REPORT_CODES1.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)

                    ' Tow Companies
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 2" & inactive & " ORDER BY REPORT_CODES_CODE ASC"
                    DS_tbl_REPORT_CODES2.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES2)

                    ' Insurance
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE REPORT_CODES_TYPE = 3" & inactive & " ORDER BY REPORT_CODES_CODE ASC"
                    DS_tbl_REPORT_CODES3.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES3)

                    ' Logged only when at least one retry came before the success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Do an initial database error check so we can return a better error message than the cryptic one that came from Access natively
                    If DBException(ex.Message.ToString) Then
                        ' Retry the query for a lock issue or allow the developer to pause processing and abort the update
                        If DBLockedRetry >= 5 Then
                            ' Worked count: the first five lock failures each log "Retry n of 5"
                            ' and raise DBLockedRetry to 5. The sixth failure reaches this prompt.
                            ' Yes resets the count to 0, so five more retries follow before the
                            ' next prompt. No clears DBLocked and DBLockedProceed, which ends the
                            ' loop with DBLockedFail set.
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
                            ' ProcessingPause is cleared after the answer whichever button was
                            ' chosen.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits here until DBLockedPause is cleared from outside this loop.
                            ' Nothing else runs on this thread while it spins, so the flag must be
                            ' cleared from another thread. The next line re-arms the flag so the
                            ' following failure waits again.
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that DBException does not flag are not retried. The flags are
                        ' cleared so the loop cannot continue, and the rethrow lands in the outer
                        ' Catch. That Catch logs a second time and shows a message box, so the
                        ' caller never receives the exception.
                        AppendSB(Name.ToString & ": Load_tbl_DISPATCH (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection closes after every attempt unless KeepDBConnectionOpen is
                    ' set. The state check above reopens it on the next pass.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            ' These flags are shared with the other load and save routines. Resetting them here
            ' leaves the next call starting from a clean retry state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached by non-lock errors rethrown from the loop. ProcessingPause and SplashPause
            ' stay True only while the message box is open.
            AppendSB(Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_RC_DATA1 with the same lock-retry scheme as Load_tbl_REPORT_CODES, after
    ''' CheckDBConnection agrees.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer
        Try
            ' Setup Database Access Lock Control
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Try to load the information, but, the database can be in use. If it is, prompt to retry a few moments later
            While DBLocked
                Try
                    ' parWhereClause is appended right after the table name. It must be empty, or
                    ' begin with a space, as in " WHERE ...".
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & _
                        FieldList_tbl_RC_DATA() & _
                        " FROM tbl_RC_DATA" & _
                        parWhereClause

                    If CheckDBConnection(True) = True Then
                        ' Ensure the Database is Open
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If

                        DS_tbl_RC_DATA1.Clear()
                        DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                    Else
                        ' This message goes through the same Catch as a failed query. It is
                        ' retried only if DBException flags it.
                        Dim x As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw x
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Do an initial database error check so we can return a better error message than the cryptic one that came from Access natively
                    If DBException(ex.Message.ToString) Then
                        ' Retry the query for a lock issue or allow the developer to pause processing and abort the update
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
            ' The row count of the freshly filled table. It is 0 when the user stops waiting or a
            ' non-lock error occurs, so a caller cannot tell those cases from a filter that
            ' matched no rows.
            Return BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Fills DS_tbl_NOTES1 with the same lock-retry scheme, after CheckDBConnection agrees.
    ''' </summary>
    Private Function Load_tbl_NOTES(ByVal parSQLWhereClause As String) As Integer
        Try
            ' Setup Database Access Lock Control
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Try to load the information, but, the database can be in use. If it is, prompt to retry a few moments later
            While DBLocked
                Try
                    ' parSQLWhereClause follows the same rule: empty, or starting with a space.
                    DA_tbl_NOTES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_NOTES() & " FROM tbl_NOTES" & parSQLWhereClause

                    If CheckDBConnection(True) = True Then
                        ' Ensure the Database is Open
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        DS_tbl_NOTES1.Clear()
                        DA_tbl_NOTES.Fill(DS_tbl_NOTES1)
                    Else
                        Dim x As New Exception("Database is in use; LocalStack:" & Name & ": LoadDS")
                        Throw x
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Do an initial database error check so we can return a better error message than the cryptic one that came from Access natively
                    If DBException(ex.Message.ToString) Then
                        ' Retry the query for a lock issue or allow the developer to pause processing and abort the update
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Load_tbl_NOTES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()
                    End If
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load_tbl_NOTES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
            ' Same rule as Load_tbl_RC_DATA: 0 covers no matching notes, a refused wait and a
            ' failed load alike.
            Return BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count
        Else
            Return 0
        End If
    End Function
#End Region
#Region " Save Information Operations "
    ''' <summary>
    ''' Saves only the pending commission changes, retrying on lock errors. Errors are reported to
    ''' the user rather than to the caller.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try
            ' Setup Database Access Lock Control
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' This will alter create a COPY of the Dataset with only the UPDATES in it. This
            ' avoids issues with RowError.
            Dim tmpDS_tbl_COMMISSION As New DS_tbl_COMMISSION
            Dim tmpChangesTaken As Boolean = False

            ' Try to save the information, but, the database can be in use. If it is, prompt to retry a few moments later
            While DBLocked
                Try
                    ' This should be called to stop the current edit if the user is still in EDIT mode. 
                    BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()

                    ' EndCurrentEdit above has to run first, or a row still being edited in a
                    ' bound control is missing from GetChanges. GetChanges returns Nothing when
                    ' nothing is pending. It is taken once, and retries reuse the same copy so
                    ' rows already written there are not sent again.
                    If Not tmpChangesTaken Then
                        tmpDS_tbl_COMMISSION = DS_tbl_COMMISSION1.GetChanges()
                        tmpChangesTaken = True
                    End If

                    ' Only save to the database if there is an update to be made
                    If Not tmpDS_tbl_COMMISSION Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                ' Ensure the Database is Open
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' Submit data with the and Stored procedures in the MSAccess database to perform the updates
                                DA_tbl_COMMISSION.Update(tmpDS_tbl_COMMISSION)
                                ' If the Update succeeds (will err out here in no success), update the original dataset so 
                                ' it contains all the new ID's from the database
                                DS_tbl_COMMISSION1.Merge(tmpDS_tbl_COMMISSION)
                                ' Merge runs only after Update succeeds, so values the database
                                ' assigned, such as new IDs, reach the bound rows. AcceptChanges
                                ' then marks every row unchanged so the next save does not resend
                                ' it. If Update throws, both are skipped, and the changes stay
                                ' pending for the retry.
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Dim x As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                Throw x
                            End If
                        Catch ex As Exception
                            ' The rethrow sends lock errors raised by Update to the retry handling
                            ' below. The Finally still closes the connection first.
                            Throw ex
                        Finally
                            ' This close only happens when there were changes. With no changes the
                            ' connection is never opened here.
                            If KeepDBConnectionOpen = False Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If

                    ' Also reached when there were no changes, so an empty save ends the loop at
                    ' once without touching the database.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Do an initial database error check so we can return a better error message than the cryptic one that came from Access natively
                    If DBException(ex.Message.ToString) Then
                        ' Retry the query for a lock issue or allow the developer to pause processing and abort the update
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Saves only the pending commission-rate changes, with the same retry and error handling as
    ''' Save_tbl_COMMISSION.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION_RATE()
        Try
            ' Setup Database Access Lock Control
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' This will alter create a COPY of the Dataset with only the UPDATES in it. This
            ' avoids issues with RowError.
            Dim tmpDS_tbl_COMMISSION_RATE As New DS_tbl_COMMISSION_RATE
            Dim tmpChangesTaken As Boolean = False

            ' Try to save the information, but, the database can be in use. If it is, prompt to retry a few moments later
            While DBLocked
                Try
                    ' This should be called to stop the current edit if the user is still in EDIT mode. 
                    BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").EndCurrentEdit()

                    ' Runs after EndCurrentEdit and is taken once; retries reuse the same copy.
                    ' Nothing means there is nothing to save.
                    If Not tmpChangesTaken Then
                        tmpDS_tbl_COMMISSION_RATE = DS_tbl_COMMISSION_RATE1.GetChanges()
                        tmpChangesTaken = True
                    End If

                    ' Only save to the database if there is an update to be made
                    If Not tmpDS_tbl_COMMISSION_RATE Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                ' Ensure the Database is Open 
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' Submit data with the and Stored procedures in the MSAccess database to perform the updates
                                DA_tbl_COMMISSION_RATE.Update(tmpDS_tbl_COMMISSION_RATE)
                                ' If the Update succeeds (will err out here in no success), update the original dataset so 
                                ' it contains all the new ID's from the database
                                DS_tbl_COMMISSION_RATE1.Merge(tmpDS_tbl_COMMISSION_RATE)
                                ' Same order as the commission save: merge generated values back,
                                ' then accept, and only after Update succeeds.
                                DS_tbl_COMMISSION_RATE1.AcceptChanges()
                            Else
                                Dim x As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                Throw x
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If KeepDBConnectionOpen = False Then
                                OleDbConnection1.Close()
                            End If
                        End Try
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Do an initial database error check so we can return a better error message than the cryptic one that came from Access natively
                    If DBException(ex.Message.ToString) Then
                        ' Retry the query for a lock issue or allow the developer to pause processing and abort the update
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause : End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
#End Region

End Class
