' Marks impound rows as abandoned once the date returned by WA_AbandonedDate (from each row's
' impound end, hold time and deposit) has been reached, then saves those flags. UpdateAbandoned,
' UpdateAbandonedAdvance and UpdateAbandonedAdvanceClear follow the same steps. Each sets the
' SELECT text on OleDbSelectCommand5 for the database type, clears DS_MAIN_Print_AVR1 and fills it
' through DA_Print_AVR inside a loop that waits out database locks. Each then sets ABANDONED row
' by row against a cutoff date and hands the edits to UpdateAbandonedDS. The loop reads and writes
' the form-level DBLocked, DBLockedRetry, DBLockedPause, DBLockedProceed and DBLockedFail flags,
' so two loads running at once would overwrite each other's state. UpdateAbandonedDS sends only
' the changed rows to UpdateDataSource and then accepts them in the bound set.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks AVRs that are due now, plus those coming due within a number of days the user enters.
    ''' It loads rows where PRINT_AVR and REMOVE_INVENTORY are false and HOLD_TIME is not negative,
    ''' and asks for the day count only after a successful load. Rows past the cutoff are set back
    ''' to False, so rerunning with a smaller count clears earlier marks among unprinted rows.
    ''' </summary>
    Private Sub UpdateAbandonedAdvance()
        Dim cnt As Integer
        ' The SQL branch writes booleans as 0 and 1; "MDE" and any other value use the FALSE/TRUE
        ' literals, so an unrecognised database type gets the same text as "MDE".
        Select Case SQL_DatabaseType
            Case "MDE"
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (PRINT_AVR = FALSE) AND (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)"
            Case "SQL"
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (PRINT_AVR = 0) AND (REMOVE_INVENTORY = 0) AND (HOLD_TIME >= 0)"
            Case Else
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (PRINT_AVR = FALSE) AND (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)"
        End Select
        cnt = 0
        Try
            ' Clearing first means the set holds only rows from this Fill, not rows left by an
            ' earlier run of any of these methods, which all share DS_MAIN_Print_AVR1.
            Me.DS_MAIN_Print_AVR1.Clear()
            ' These are the start values of the shared flags. DBLocked keeps the loop running,
            ' DBLockedProceed decides whether the marking pass may run, DBLockedFail records a
            ' give-up, and DBLockedRetry counts waits since the last prompt.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The Finally closes the connection after every attempt, so it is reopened
                    ' here each time round the loop.
                    If (Me.oConnTowAdmin.State = ConnectionState.Closed) Then
                        Me.oConnTowAdmin.Open()
                    End If
                    ' Fill is the only step retried; once it returns, DBLocked goes False and the
                    ' loop ends.
                    Call Me.DA_Print_AVR.Fill(Me.DS_MAIN_Print_AVR1)
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    ' DBException judges from the message text alone whether the failure is a lock
                    ' worth waiting out. Any other error ends the loop at once with
                    ' DBLockedProceed False, so no row is marked or saved.
                    If Not DBException(ex.Message.ToString) Then
                        AppendSB(Me.Name.ToString & ": UpdateAbandonedAdvance (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    Else
                        ' Worked count: the first five lock failures log Retry 1 to 5 and leave
                        ' DBLockedRetry at 5, so the sixth reaches this prompt. Either answer
                        ' resets the count to 0. After Yes the next log reads Retry 1 of 5, and
                        ' the user is asked again on every fifth failure after that.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause and SplashPause are raised only while the modal box
                            ' is open and lowered right after it closes.
                            ProcessingPause = True
                            SplashPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' This busy-wait has an empty body and ends only when DBLockedPause
                            ' reads False. The code here only ever sets that flag to True, so how
                            ' long each wait lasts is decided elsewhere.
                            While DBLockedPause
                            End While
                            ' Re-arming the flag makes the next lock failure wait again instead of
                            ' retrying at once.
                            DBLockedPause = True
                        End If
                    End If
                Finally
                    ' This runs on success, lock and failure alike, so no attempt leaves the
                    ' connection open.
                    Me.oConnTowAdmin.Close()
                End Try
            End While
            ' Restores the shared flags to their start values for the next caller; DBLockedProceed
            ' and DBLockedFail keep this run's outcome for the check below.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": UpdateAbandonedAdvance (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            Dim ColValueDouble As Double
            Dim Prompt As String = "AVR Advance will print all AVR's currently due, plus any AVR's that will be due within the number of days you specify." & vbNewLine & vbNewLine & "Please enter the number of days ahead to print"
            ' InputBox returns "" both for an empty entry and for Cancel, so both give a day count
            ' of 0, which makes this pass mark the same rows UpdateAbandoned would.
            Dim PromptStr As String = InputBox(Prompt, "Print Abandoned Vehicle Report - Advance", "")
            If PromptStr = "" Then
                ColValueDouble = 0
            Else
                Try
                    ' Implicit conversion from String to Double: text that does not parse as a
                    ' number throws and falls back to 0, while a negative number moves the cutoff
                    ' into the past.
                    ColValueDouble = PromptStr
                Catch ex As Exception
                    ColValueDouble = 0
                End Try
            End If
            If Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Count > 0 Then
                Dim ItemCount As Integer = 0
                ' Position follows ItemCount so the bound current row matches the row being
                ' flagged; UpdateAbandonedDS later ends the edit on whatever row is current.
                Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Position = ItemCount
                While ItemCount < Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Count
                    ' The deposit flag comes from the row's own PAYMENT_DEPOSIT, as in
                    ' UpdateAbandoned. IMPOUND_END is
                    ' turned into text and parsed back with CDate, so it passes through the
                    ' current culture's date format. For example, entering 7 marks a row whose
                    ' abandoned date falls on or before now plus seven days.
                    If (CDate(WA_AbandonedDate(CDate(Format(DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).IMPOUND_END.ToString, "General Date")), DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).HOLD_TIME, DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).PAYMENT_DEPOSIT)) <= DateAdd(DateInterval.Day, ColValueDouble, Now)) Then
                        ' cnt counts only the rows flagged True in this pass.
                        DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).ABANDONED = True
                        cnt += 1
                    Else
                        ' Setting False explicitly means a row marked by an earlier, longer
                        ' look-ahead is unmarked once its date lies beyond the new cutoff.
                        DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).ABANDONED = False
                    End If
                    ItemCount = ItemCount + 1
                    Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Position = ItemCount
                End While
                Try
                    ' KeepDBConnectionOpen is cleared before saving here and in
                    ' UpdateAbandonedAdvanceClear, but not in UpdateAbandoned.
                    KeepDBConnectionOpen = False
                    ' UpdateAbandonedDS logs and then rethrows, so a failed save is reported
                    ' twice: first by its own log lines, then by the (3) entry and message box
                    ' here.
                    UpdateAbandonedDS()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": UpdateAbandonedAdvance (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        Else
            ' On a load failure nothing is asked, marked or saved; only this line is logged.
            AppendSB("Load Dataset Failed")
        End If
    End Sub
    ''' <summary>
    ''' Re-tests rows already flagged: it loads every row with ABANDONED true, REMOVE_INVENTORY
    ''' false and HOLD_TIME not negative, and compares it against exactly now. For example, a row
    ''' marked by UpdateAbandonedAdvance with 7 days whose abandoned date is three days away fails
    ''' the test here and goes back to False. This query does not filter on PRINT_AVR, so rows
    ''' already printed are re-tested as well.
    ''' </summary>
    Private Sub UpdateAbandonedAdvanceClear()
        Dim cnt As Integer
        ' Same database-type switch as UpdateAbandonedAdvance, but the filter picks rows already
        ' marked ABANDONED instead of unprinted ones.
        Select Case SQL_DatabaseType
            Case "MDE"
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (ABANDONED = TRUE) AND (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)"
            Case "SQL"
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (ABANDONED = 1) AND (REMOVE_INVENTORY = 0) AND (HOLD_TIME >= 0)"
            Case Else
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (ABANDONED = TRUE) AND (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)"
        End Select

        cnt = 0
        Try
            Me.DS_MAIN_Print_AVR1.Clear()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Same lock-retry loop as UpdateAbandonedAdvance, with log entries tagged
            ' UpdateAbandonedAdvanceClear.
            While DBLocked
                Try
                    If (Me.oConnTowAdmin.State = ConnectionState.Closed) Then
                        Me.oConnTowAdmin.Open()
                    End If
                    Call Me.DA_Print_AVR.Fill(Me.DS_MAIN_Print_AVR1)
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    If Not DBException(ex.Message.ToString) Then
                        AppendSB(Me.Name.ToString & ": UpdateAbandonedAdvanceClear (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    Else
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    End If
                Finally
                    Me.oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": UpdateAbandonedAdvanceClear (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            If Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Count > 0 Then
                Dim ItemCount As Integer = 0
                Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Position = ItemCount
                While ItemCount < Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Count
                    ' Unlike UpdateAbandonedAdvance there is no day prompt; the cutoff is always
                    ' the current time.
                    If (CDate(WA_AbandonedDate(CDate(Format(DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).IMPOUND_END.ToString, "General Date")), DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).HOLD_TIME, DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).PAYMENT_DEPOSIT)) <= Now) Then
                        DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).ABANDONED = True
                        cnt += 1
                    Else
                        DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).ABANDONED = False
                    End If
                    ItemCount = ItemCount + 1
                    Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Position = ItemCount
                End While
                ' As in UpdateAbandonedAdvance, KeepDBConnectionOpen is cleared and the edits go
                ' to UpdateAbandonedDS, whose rethrown errors are shown here under the (3) tag.
                Try
                    KeepDBConnectionOpen = False
                    UpdateAbandonedDS()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": UpdateAbandonedAdvanceClear (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
        Else
            AppendSB("Load Dataset Failed")
        End If
    End Sub
    ''' <summary>
    ''' Sets the ABANDONED flags for AVRs due now and shows their count on MAINlblAVRDue. It loads
    ''' the same rows as UpdateAbandonedAdvance and takes no input. It logs Begin AVR and End AVR
    ''' around its work, so with the nested save the log shows two nested Begin/End pairs.
    ''' </summary>
    Private Sub UpdateAbandoned()
        AppendSB("Begin AVR")
        Dim cnt As Integer
        Select Case SQL_DatabaseType
            Case "MDE"
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (PRINT_AVR = FALSE) AND (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)"
            Case "SQL"
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (PRINT_AVR = 0) AND (REMOVE_INVENTORY = 0) AND (HOLD_TIME >= 0)"
            Case Else
                Me.OleDbSelectCommand5.CommandText = "SELECT INVOICE_NUMBER, ABANDONED, PRINT_AVR, IMPOUND_END, HOLD_TIME, AUCTION_DATE, RELEASE_DATE, PAYMENT_DEPOSIT FROM tbl_IMPOUNDS WHERE (PRINT_AVR = FALSE) AND (REMOVE_INVENTORY = FALSE) AND (HOLD_TIME >= 0)"
        End Select

        cnt = 0
        Try
            Me.DS_MAIN_Print_AVR1.Clear()
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            ' Same lock-retry loop as the methods above, tagged UpdateAbandoned in the log.
            While DBLocked
                Try
                    If (Me.oConnTowAdmin.State = ConnectionState.Closed) Then
                        Me.oConnTowAdmin.Open()
                    End If
                    Call Me.DA_Print_AVR.Fill(Me.DS_MAIN_Print_AVR1)
                    If (DBLockedRetry > 0) Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As System.Exception
                    If Not DBException(ex.Message.ToString) Then
                        AppendSB(Me.Name.ToString & ": UpdateAbandoned (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    Else
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If (MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No) Then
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
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    End If
                Finally
                    Me.oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": UpdateAbandoned (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            If Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Count > 0 Then
                Dim ItemCount As Integer = 0
                Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Position = ItemCount
                While ItemCount < Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Count
                    ' This pass uses each row's own PAYMENT_DEPOSIT
                    ' and a cutoff of exactly now.
                    If (CDate(WA_AbandonedDate(CDate(Format(DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).IMPOUND_END.ToString, "General Date")), DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).HOLD_TIME, DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).PAYMENT_DEPOSIT)) <= Now) Then
                        DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).ABANDONED = True
                        cnt += 1
                    Else
                        DS_MAIN_Print_AVR1.tbl_IMPOUNDS(ItemCount).ABANDONED = False
                    End If
                    ItemCount = ItemCount + 1
                    Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").Position = ItemCount
                End While
                Try
                    UpdateAbandonedDS()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": UpdateAbandoned (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            End If
            ' The label gets the number of rows flagged True through implicit conversion to text.
            ' It shows 0 when no rows were loaded, and still shows the count if the save above
            ' failed.
            Me.MAINlblAVRDue.Text = cnt
        Else
            ' "X" marks a load that failed or was given up at the lock prompt, as distinct from a
            ' count of 0.
            Me.MAINlblAVRDue.Text = "X"
            AppendSB("Load Dataset Failed")
        End If
        AppendSB("End AVR")
    End Sub
    ''' <summary>
    ''' Saves the flag edits by ending any pending edit on the bound current row, taking only the
    ''' changed rows with GetChanges, and passing that copy to UpdateDataSource. Each method above
    ''' calls it only after its marking loop has finished.
    ''' </summary>
    Public Sub UpdateAbandonedDS()
        AppendSB("Begin AVR")
        Dim myNewDS = New DS_MAIN_Print_AVR
        ' Without this, an edit still open on the current row through the binding manager would
        ' not be seen by GetChanges.
        Me.BindingContext(Me.DS_MAIN_Print_AVR1, "tbl_IMPOUNDS").EndCurrentEdit()
        myNewDS = DS_MAIN_Print_AVR1.GetChanges()
        ' GetChanges returns Nothing when no row was added, changed or deleted, which skips the
        ' save entirely.
        If Not myNewDS Is Nothing Then
            Try
                UpdateDataSource(myNewDS)
                ' Merging the saved copy back brings in any values UpdateDataSource set on it.
                ' AcceptChanges then marks every row unchanged, so the next GetChanges does not
                ' send these rows again.
                DS_MAIN_Print_AVR1.Merge(myNewDS)
                DS_MAIN_Print_AVR1.AcceptChanges()
            Catch ex As System.Exception
                AppendSB(Me.Name.ToString & ": " & "UpdateAbandonedDS")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' Rethrown so callers can log their own numbered entry and show the error; the set
                ' keeps its pending changes because AcceptChanges never ran.
                Throw ex
            End Try
        End If
        AppendSB("End AVR")
    End Sub

End Class
