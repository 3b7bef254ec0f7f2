Imports Microsoft.VisualBasic.Interaction
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


#Region "DA's & DS's"

#End Region

    ''' <summary>
    ''' Loads the single defaults row from the local MDE database into the shared DEF* and DSP*
    ''' variables. On success the values come from the first row. If the user gives up waiting on a
    ''' lock, or a non-lock error occurs, fixed fallback values are used instead. Either way the
    ''' connection is pointed back at the configured database before the variables are set.
    ''' </summary>
    Private Sub Load_tbl_DEFAULT_SETTINGS()
        Try
            With oConnTowAdmin
                ' The shared connection is switched to the local MDE file only for this load. The
                ' outer Finally restores the configured connection string, even when an error
                ' escapes.
                .ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
                ' These shared flags drive the retry loop. DBLocked keeps the loop running and
                ' DBLockedProceed says whether the fill succeeded. DBLockedFail records an
                ' abandoned or failed load. DBLockedRetry counts lock retries since the last
                ' prompt.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                ' The loop repeats until the fill succeeds, the user declines to keep waiting, or
                ' a non-lock error is rethrown.
                While DBLocked = True
                    Try
                        With DA_tbl_DEFAULT_SETTINGS.SelectCommand
                            .CommandText = "SELECT DEFAULT_AUTOGEN_BYPASS_DSP, DEFAULT_AUTOGEN_BYPASS_IMP, " &
                                "DEFAULT_AUTOGEN_BYPASS_TRN, DEFAULT_AUTOGEN_SEED_DSP, DEFAULT_AUTOGEN_SEED_IMP, " &
                                "DEFAULT_AUTOGEN_SEED_TRN, DEFAULT_AUTOGEN_SEQ_DSP, DEFAULT_AUTOGEN_SEQ_IMP, " &
                                "DEFAULT_AUTOGEN_SEQ_TRN, DEFAULT_COMMISSION, DEFAULT_DSP_VIEW, " &
                                "DEFAULT_DSP_VIEW_BYTRUCK, DEFAULT_ID, DEFAULT_MAP_USE_LOCAL, " &
                                "DEFAULT_MAP_USE_MAPPOINT, DEFAULT_SUPPRESS_ALERT, DEFAULT_PROXY " &
                                "FROM tbl_DEFAULT_SETTINGS"

                            ' The connection is opened only if it is closed, because the inner
                            ' Finally closes it after every attempt.
                            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                            ' Clearing before each Fill stops a retried attempt from adding its
                            ' rows to rows left by an earlier attempt.
                            DS_tbl_DEFAULT_SETTINGS1.Clear()

                            DA_tbl_DEFAULT_SETTINGS.Fill(DS_tbl_DEFAULT_SETTINGS1)

                            ' A retry count above zero means at least one earlier attempt hit a
                            ' lock, so the recovery is reported.
                            If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                            DBLocked = False
                        End With
                    Catch ex As Exception
                        ' Only messages that DBException classes as a lock condition take the
                        ' retry path. Every other error is logged and rethrown below.
                        If DBException(ex.Message.ToString) = True Then
                            ' The empty branch lets the first failures retry without asking.
                            ' Trace: each lock failure below raises the count, so failures one to
                            ' five show "Retry 1 of 5" to "Retry 5 of 5". The sixth failure finds
                            ' the count at 5 and prompts the user.
                            If DBLockedRetry < 5 Then
                            Else
                                AppendSB("Continue to Wait?")
                                ' Both pause flags stay raised while the modal question is open
                                ' and are lowered once it is answered.
                                ProcessingPause = True
                                SplashPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    ' Answering No ends the loop with DBLockedProceed False, so
                                    ' the fallback defaults below are used.
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                ' Answering Yes resets the count, which gives another five silent
                                ' retries before the next prompt.
                                DBLockedRetry = 0
                                SplashPause = False
                                ProcessingPause = False
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins until DBLockedPause becomes False. This method only ever
                                ' sets the flag, so the wait ends only when other code clears it.
                                While DBLockedPause = True
                                End While
                                ' Re-arms the pause so the next retry waits again.
                                DBLockedPause = True
                            End If
                        Else
                            'All Other Errors
                            AppendSB(Me.Name.ToString & ": Load Default Settings (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Marks the load as failed before rethrowing. The outer Catch then
                            ' shows the error, and the fallback defaults are applied.
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    Finally
                        ' Runs after every attempt, whether it succeeded or failed, so a lock
                        ' retry starts on a freshly opened connection.
                        oConnTowAdmin.Close()
                    End Try
                End While
                ' Puts the shared lock flags back to their starting state for the next loader.
                ' This is skipped when an error is rethrown out of the loop.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            End With
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Default Settings (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The user sees both the message and the stack trace in a modal box.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            With oConnTowAdmin
                ' Restores the connection string from the configured database type, server and
                ' computer, and the archive choice, so later loaders use the main database.
                .ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            End With
        End Try

        ' This code runs outside the Try blocks, and it reads row 0, so the settings table must
        ' hold at least one row.
        If DBLockedProceed = True Then
            gvProxyAddress = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_PROXY
            DEFCommissionON = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_COMMISSION
            DEFDisableAlerts = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_SUPPRESS_ALERT
            DEFAutoSeqIMP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEQ_IMP
            ' A seed number is taken only when automatic sequencing is on for that record type.
            ' Otherwise the number is 0. The same rule applies to TRN and DSP below.
            If DEFAutoSeqIMP = True Then
                DEFAutoNumberIMP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEED_IMP
            Else
                DEFAutoNumberIMP = 0
            End If
            DEFAutoSeqTRN = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEQ_TRN
            If DEFAutoSeqTRN = True Then
                DEFAutoNumberTRN = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEED_TRN
            Else
                DEFAutoNumberTRN = 0
            End If
            DEFAutoSeqDSP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEQ_DSP
            If DEFAutoSeqDSP = True Then
                DEFAutoNumberDSP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEED_DSP
            Else
                DEFAutoNumberDSP = 0
            End If
            DEFByPassIMP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_BYPASS_IMP
            DEFByPassTRN = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_BYPASS_TRN
            DEFByPassDSP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_BYPASS_DSP
            ' Both map flags are set to False whatever the row holds.
            DEFUseLocalMap = False
            DEFUseMP = False
            DSPShowTruckQ = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW_BYTRUCK
            DSPViewState = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW
            ' Applies the DSPShowTruckQ and DSPViewState values just set.
            UpdateDSPView()
        Else
            ' Fallback values for when no settings were loaded. Because each DEFAutoSeq flag is
            ' forced False, each seed check takes its 0 branch and the dataset is never read here.
            gvProxyAddress = "."
            DEFCommissionON = False
            DEFDisableAlerts = False
            DEFAutoSeqIMP = False
            If DEFAutoSeqIMP = True Then
                DEFAutoNumberIMP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEED_IMP
            Else
                DEFAutoNumberIMP = 0
            End If
            DEFAutoSeqTRN = False
            If DEFAutoSeqTRN = True Then
                DEFAutoNumberTRN = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEED_TRN
            Else
                DEFAutoNumberTRN = 0
            End If
            DEFAutoSeqDSP = False
            If DEFAutoSeqDSP = True Then
                DEFAutoNumberDSP = DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_AUTOGEN_SEED_DSP
            Else
                DEFAutoNumberDSP = 0
            End If
            DEFByPassIMP = False
            DEFByPassTRN = False
            DEFByPassDSP = False
            DEFUseLocalMap = False
            DEFUseMP = False
            DSPShowTruckQ = True
            DSPViewState = 0
            UpdateDSPView()
        End If
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS_storage_lot1 with the distinct storage lots of impounds still in
    ''' inventory. It uses the current connection as it stands, with the same lock-retry loop as the
    ''' settings load. Results are left only in the dataset.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS_storage_lot()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    With DA_tbl_IMPOUNDS_MultiUse.SelectCommand
                        ' Access SQL takes FALSE while SQL Server compares a bit column with 0.
                        ' Any unrecognised database type falls back to the Access form.
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                .CommandText = "SELECT DISTINCT (STORAGE_LOT) AS IMPOUND_LOT FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE)"
                            Case "SQL"
                                .CommandText = "SELECT DISTINCT (STORAGE_LOT) AS IMPOUND_LOT FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = 0)"
                            Case Else
                                .CommandText = "SELECT DISTINCT (STORAGE_LOT) AS IMPOUND_LOT FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = FALSE)"
                        End Select
                        If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                        ' Clearing first means a retry replaces the lot list rather than appending
                        ' to it.
                        DS_tbl_IMPOUNDS_storage_lot1.Clear()

                        DA_tbl_IMPOUNDS_MultiUse.Fill(DS_tbl_IMPOUNDS_storage_lot1)

                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    End With
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' As in the settings load, the first five lock failures retry silently and
                        ' the sixth prompts the user.
                        If DBLockedRetry < 5 Then
                        Else
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            ' Waits for other code to clear DBLockedPause, then re-arms it for the
                            ' next retry.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'All Other Errors
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Flags the failure before rethrowing to the outer Catch, which shows the
                        ' error box.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes after every attempt, including the successful one.
                    oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads tbl_RC_DATA rows matching the caller's clause and returns how many rows the form's
    ''' binding sees. The result is 0 if the load was abandoned or failed.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    With DA_tbl_RC_DATA.SelectCommand
                        ' The clause is appended straight after the table name, so it must begin
                        ' with a space, as in " WHERE ...". An empty string loads every row.
                        .CommandText = "SELECT " + FieldList_tbl_RC_DATA() + " FROM tbl_RC_DATA" + parWhereClause

                        Dim CheckConn As Boolean = True
                        ' With a persistent connection, the CheckDBConnection test is skipped and
                        ' the connection is assumed usable.
                        If KeepDBConnectionOpen Then
                        Else
                            If CheckDBConnection(True) Then
                            Else
                                CheckConn = False
                            End If
                        End If
                        If CheckConn Then
                            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                            DS_tbl_RC_DATA1.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                        Else
                            ' When the check fails, this message is raised as an ordinary
                            ' exception. It takes the retry path only if DBException recognises it
                            ' as a lock.
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": Load_RC_DATA")
                            Throw ex
                        End If

                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    End With
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' The first five lock failures retry silently. The sixth asks whether to
                        ' keep waiting, and Yes resets the count.
                        If DBLockedRetry < 5 Then
                        Else
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            ' Waits for other code to clear DBLockedPause, then re-arms it.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'All Other Errors
                        AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' DBLockedProceed is False after a rethrown error, so the function returns
                        ' 0 rather than a stale count.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection stays open between calls only when KeepDBConnectionOpen is
                    ' set.
                    If KeepDBConnectionOpen = False Then oConnTowAdmin.Close()
                End Try
            End While
            ' Restores the shared lock flags for the next loader after a normal exit from the
            ' loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            ' The count comes from the form's CurrencyManager for tbl_RC_DATA, so it reflects the
            ' rows bound after the fill.
            Return Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Loads notes matching the caller's clause, newest NOTES_DATE first, and reports whether any
    ''' were found. The clause needs a leading space, as in " WHERE ...", or can be empty. The
    ''' lock-retry behaviour matches the loaders above.
    ''' </summary>
    Private Function Load_tbl_NOTES(ByVal parSQLWhereClause As String) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked = True
                Try
                    With DA_tbl_NOTES.SelectCommand
                        ' The ORDER BY is added after the caller's clause, so that clause must not
                        ' contain its own ORDER BY.
                        .CommandText = "SELECT " + FieldList_tbl_NOTES() + " FROM tbl_NOTES" & parSQLWhereClause & " ORDER BY NOTES_DATE DESC"

                        ' Unlike the tbl_RC_DATA load, the connection check runs even when
                        ' KeepDBConnectionOpen is set.
                        If CheckDBConnection(True) Then
                            If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                            DS_tbl_NOTES1.Clear()
                            DA_tbl_NOTES.Fill(DS_tbl_NOTES1)
                        Else
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw ex
                        End If

                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    End With
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
                        ' The first five lock failures retry silently, and the sixth asks the user
                        ' whether to keep waiting.
                        If DBLockedRetry < 5 Then
                        Else
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            ' Waits for other code to clear DBLockedPause, then re-arms it.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'All Other Errors
                        AppendSB(Me.Name.ToString & ": Load_tbl_NOTES")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Marks failure so the function returns False after the outer Catch
                        ' reports the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed only when it is not meant to stay open between
                    ' calls.
                    If KeepDBConnectionOpen = False Then oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_NOTES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = True Then
            ' CBool turns a count of 0 into False and any positive count into True, so a fill that
            ' finds no notes returns False, just as a failure does.
            Return CBool(Me.BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count)
        Else
            Return False
        End If
    End Function

End Class
