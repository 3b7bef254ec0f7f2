' Marks the impound records picked by the current selection criteria as having had their notice of
' impound or their notice of custody printed, and logs one print-history row per invoice. Each
' Update routine loads the matching tbl_IMPOUNDS rows and sets the right flag on each row. It adds
' a history row stamped with the current time and saves it at once through its paired Save
' routine, then writes all impound flags in one save after the loop. The Save routines share the
' form-level DBLocked, DBLockedRetry, DBLockedProceed, DBLockedPause and DBLockedFail fields to
' retry while the database reports a lock. The Update routines read DBLockedFail afterwards to
' decide whether to undo a flag. Errors are appended with AppendSB, flushed with LogGSB and shown
' in a message box instead of being passed to callers.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel
Imports System.Convert
Imports System.Data
Imports System.Data.OleDb
Imports System.IO.File
Imports System.Windows.Forms

Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form


#Region "Forms Designer"
#End Region
    ''' <summary>
    ''' Sets PRINT_NOI on every impound that matches SQLWhereClause and records a notice-of-impound
    ''' history row for each one. The clause is appended verbatim after "FROM tbl_IMPOUNDS ", so it
    ''' must carry its own keyword such as WHERE.
    ''' </summary>
    Private Sub UpdateImpoundNOI()

        Dim SQLSelect As String
        Dim lInvoice As String = ""
        Dim liRecord As Integer = 0

        ' With empty criteria nothing is loaded, flagged or saved.
        If SQLWhereClause <> "" Then

            'GET IMPOUNDS RECORD FROM SELECT CRITERIA SELECTED
            SQLSelect = "SELECT INVOICE_NUMBER, PRINT_NOI, PRINT_NOCAS, PRINT_AVR, ABANDONED, AVR_RETURNED FROM tbl_IMPOUNDS " & SQLWhereClause
            DA_Print_Update_Impounds.SelectCommand.CommandText = SQLSelect

            Try
                ' Clearing first keeps rows from an earlier call out of this loop and out of the
                ' save after it.
                DS_Print_Update_Impounds1.Clear()
                DA_Print_Update_Impounds.Fill(DS_Print_Update_Impounds1)
            Catch exc As Exception
                ' The number in brackets tells which step failed in the log. After a failed fill,
                ' execution goes on with whatever rows the dataset holds, and the final save still
                ' runs.
                AppendSB(Me.Name.ToString & ": UpdateImpoundNOI (1)")
                AppendSB("Message: " & exc.Message)
                AppendSB("Stack: " & exc.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' The currency manager's Count equals the number of loaded tbl_IMPOUNDS rows. For
            ' example, three matching impounds are visited at indices 0, 1 and 2.
            Dim PrintUpdateImpoundsCount As Integer = Me.BindingContext(DS_Print_Update_Impounds1, "tbl_IMPOUNDS").Count

            While liRecord < PrintUpdateImpoundsCount

                If SQLWhereClause <> "" Then
                    lInvoice = DS_Print_Update_Impounds1.tbl_IMPOUNDS(liRecord).INVOICE_NUMBER
                    ' The flag is changed only in memory. It reaches the database through the save
                    ' after the loop, and setting it before the history save lets it be reverted
                    ' if that save fails.
                    DS_Print_Update_Impounds1.tbl_IMPOUNDS(liRecord).PRINT_NOI = True

                    ' This query matches only rows whose invoice number is the literal 'X'.
                    ' Refilling with it leaves the history dataset holding at most those rows, so
                    ' the row added below is the only pending change that GetChanges sends.
                    DA_tbl_PRINT_NOTICE_OF_IMPOUND.SelectCommand.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_IMPOUND WHERE INVOICE_NUMBER = 'X'"

                    Try

                        Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1.Clear()
                        Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.Fill(Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1)

                    Catch exc As Exception
                        ' If this refill fails, the history row is still added and saved below.
                        AppendSB(Me.Name.ToString & ": UpdateImpoundNOI (2)")
                        AppendSB("Message: " & exc.Message)
                        AppendSB("Stack: " & exc.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try

                    Try
                        '==================================
                        '=== tbl_PRINT_NOTICE_OF_IMPOUND ===
                        '==================================
                        'INVOICE_NUMBER
                        'PRINT_DATE
                        'PRINT_ID
                        DS_tbl_PRINT_NOTICE_OF_IMPOUND1.tbl_PRINT_NOTICE_OF_IMPOUND.Addtbl_PRINT_NOTICE_OF_IMPOUNDRow(lInvoice, Now())

                        ' The save blocks this loop while it retries and may prompt the user. It
                        ' reports failure through DBLockedFail rather than by throwing, because it
                        ' catches its own exceptions.
                        Save_tbl_PRINT_NOTICE_OF_IMPOUND()
                        ' When the history row could not be saved, this impound's mark is undone.
                        If DBLockedFail = True Then DS_Print_Update_Impounds1.tbl_IMPOUNDS(liRecord).RejectChanges()

                    Catch exc As Exception
                        ' Reached when adding the row throws. The PRINT_NOI change made above is
                        ' then kept.
                        AppendSB(Me.Name.ToString & ": UpdateImpoundNOI (4)")
                        AppendSB("Message: " & exc.Message)
                        AppendSB("Stack: " & exc.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try

                End If

                ' Each loaded impound is visited once, whether or not its history save succeeded.
                liRecord = liRecord + 1

            End While

            If SQLWhereClause <> "" Then
                'UPDATE IMPOUNDS TABLE
                Try
                    ' Runs once after the loop, so all remaining flag changes go out together. It
                    ' also runs when no rows were loaded.
                    Save_Print_Update_Impounds()

                Catch exc As Exception
                    AppendSB(Me.Name.ToString & ": UpdateImpoundNOI (5)")
                    AppendSB("Message: " & exc.Message)
                    AppendSB("Stack: " & exc.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

            End If

        End If

    End Sub
    ''' <summary>
    ''' Sends pending notice-of-impound history rows to the database and retries while DBException
    ''' classifies the error as a lock. When it returns, DBLockedFail is False on success and True
    ''' when the user stopped waiting or a non-lock error occurred.
    ''' </summary>
    Private Sub Save_tbl_PRINT_NOTICE_OF_IMPOUND()
        Try
            ' All lock state is reset so that a previous save's outcome cannot leak into this one.
            ' Setting DBLocked to True makes the loop run at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked

                Try

                    ''============================================================================
                    '' Get only changes, verify no errors, Send changes to Database and save changes to dataset.
                    ''============================================================================
                    Me.BindingContext(DS_tbl_PRINT_NOTICE_OF_IMPOUND1, "tbl_PRINT_NOTICE_OF_IMPOUND").EndCurrentEdit()
                    Dim myImpounds As DS_tbl_PRINT_NOTICE_OF_IMPOUND = New DS_tbl_PRINT_NOTICE_OF_IMPOUND
                    myImpounds = DS_tbl_PRINT_NOTICE_OF_IMPOUND1.GetChanges()
                    ' GetChanges returns only added, changed or deleted rows, or Nothing when
                    ' there are none. In that case nothing is sent and the attempt counts as a
                    ' success.
                    If myImpounds IsNot Nothing Then
                        Try
                            ' The connection is opened only around Update and closed in Finally.
                            ' The outer Finally closes it again, which has no effect on an already
                            ' closed OleDbConnection.
                            OleDbConnection1.Open()

                            Me.DA_tbl_PRINT_NOTICE_OF_IMPOUND.Update(myImpounds)

                            ' Merging brings values set during the update back into the bound
                            ' dataset. AcceptChanges then marks the rows unchanged, so a later
                            ' GetChanges does not send them again.
                            Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1.Merge(myImpounds)
                            Me.DS_tbl_PRINT_NOTICE_OF_IMPOUND1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrown so the outer handler can decide whether this was a lock.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    ' "Lock Resolved" is logged only when at least one retry came before this
                    ' success.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    ' Clearing DBLocked ends the loop after a successful pass.
                    DBLocked = False

                Catch exc As Exception

                    ' DBException decides from the message text alone whether the failure is a
                    ' lock that is worth retrying.
                    If DBException(exc.Message.ToString) Then

                        ' The first five lock failures log "Retry 1 of 5" through "Retry 5 of 5"
                        ' and raise DBLockedRetry from 0 to 5. The sixth failure finds it at 5 and
                        ' asks the user.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim result As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            ' "No" ends the loop with DBLockedFail set. "Yes" resets the counter,
                            ' so five more retries happen before the next prompt.
                            If result = MsgBoxResult.No Then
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

                        If DBLockedProceed Then
                            ' The message shows DBLockedRetry + 1 because the counter is raised
                            ' just after. A counter of 0 prints "Retry 1 of 5".
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins for as long as DBLockedPause stays True, and then re-arms it
                            ' for the next retry.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error marks the save as failed and is rethrown to the outer
                        ' handler, which logs and shows it. The resets after the loop are then
                        ' skipped.
                        AppendSB(Me.Name.ToString & ": SaveNOI (1)")
                        AppendSB("Message: " & exc.Message)
                        AppendSB("Stack: " & exc.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exc
                    End If

                Finally
                    OleDbConnection1.Close()
                End Try

            Loop

            ' These restore DBLocked, DBLockedPause and DBLockedRetry to their armed values. This
            ' happens only when the loop ends normally, either on success or after the user
            ' answers "No".
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch exc As Exception
            ' Catching here means no exception ever reaches the caller, which must rely on
            ' DBLockedFail.
            AppendSB(Me.Name.ToString & ": SaveNOI (2)")
            AppendSB("Message: " & exc.Message)
            AppendSB("Stack: " & exc.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub
    ''' <summary>
    ''' Works like UpdateImpoundNOI, but sets PRINT_NOCAS and writes to tbl_PRINT_NOTICE_OF_CUSTODY.
    ''' Nothing happens when SQLWhereClause is empty.
    ''' </summary>
    Private Sub UpdateImpoundNOCAS()

        Dim SQLSelect As String
        Dim lInvoice As String = ""
        Dim liRecord As Integer = 0

        If SQLWhereClause <> "" Then

            'GET IMPOUNDS RECORD FROM SELECT CRITERIA SELECTED
            SQLSelect = "SELECT INVOICE_NUMBER, PRINT_NOI, PRINT_NOCAS, PRINT_AVR, ABANDONED, AVR_RETURNED FROM tbl_IMPOUNDS " & SQLWhereClause
            DA_Print_Update_Impounds.SelectCommand.CommandText = SQLSelect

            Try
                ' Clearing first keeps rows from an earlier call out of the loop and out of the
                ' final save.
                DS_Print_Update_Impounds1.Clear()
                DA_Print_Update_Impounds.Fill(DS_Print_Update_Impounds1)
            Catch exc As Exception
                AppendSB(Me.Name.ToString & ": UpdateImpoundNOCAS (1)")
                AppendSB("Message: " & exc.Message)
                AppendSB("Stack: " & exc.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            ' The loop visits indices 0 through Count - 1 of the loaded impounds.
            Dim PrintUpdateImpoundsCount As Integer = Me.BindingContext(DS_Print_Update_Impounds1, "tbl_IMPOUNDS").Count

            While liRecord < PrintUpdateImpoundsCount

                If SQLWhereClause <> "" Then
                    lInvoice = DS_Print_Update_Impounds1.tbl_IMPOUNDS(liRecord).INVOICE_NUMBER
                    ' The flag is set in memory before the history save so that RejectChanges can
                    ' revert it.
                    DS_Print_Update_Impounds1.tbl_IMPOUNDS(liRecord).PRINT_NOCAS = True

                    ' Only rows with the literal invoice 'X' are loaded, so the custody row added
                    ' below is the only pending change.
                    DA_tbl_PRINT_NOTICE_OF_CUSTODY.SelectCommand.CommandText = "SELECT INVOICE_NUMBER, PRINT_DATE, PRINT_ID FROM tbl_PRINT_NOTICE_OF_CUSTODY WHERE INVOICE_NUMBER = 'X'"

                    Try

                        Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1.Clear()
                        Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.Fill(Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1)

                    Catch exc As Exception
                        AppendSB(Me.Name.ToString & ": UpdateImpoundNOCAS (2)")
                        AppendSB("Message: " & exc.Message)
                        AppendSB("Stack: " & exc.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try

                    Try
                        '==================================
                        '=== tbl_PRINT_NOTICE_OF_CUSTODY ===
                        '==================================
                        'INVOICE_NUMBER
                        'PRINT_DATE
                        'PRINT_ID
                        DS_tbl_PRINT_NOTICE_OF_CUSTODY1.tbl_PRINT_NOTICE_OF_CUSTODY.Addtbl_PRINT_NOTICE_OF_CUSTODYRow(lInvoice, Now())

                        ' Blocks while retrying. A failure shows up only as DBLockedFail.
                        Save_tbl_PRINT_NOTICE_OF_CUSTODY()
                        ' When the history row could not be saved, this impound's mark is undone.
                        If DBLockedFail = True Then DS_Print_Update_Impounds1.tbl_IMPOUNDS(liRecord).RejectChanges()

                    Catch exc As Exception
                        ' If adding the custody row throws, the PRINT_NOCAS change is kept.
                        AppendSB(Me.Name.ToString & ": UpdateImpoundNOCAS (4)")
                        AppendSB("Message: " & exc.Message)
                        AppendSB("Stack: " & exc.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try

                End If

                liRecord = liRecord + 1

            End While

            If SQLWhereClause <> "" Then
                'UPDATE IMPOUNDS TABLE
                Try
                    ' Called once for all impounds, including when none were loaded.
                    Save_Print_Update_Impounds()

                Catch exc As Exception
                    AppendSB(Me.Name.ToString & ": UpdateImpoundNOCAS (5)")
                    AppendSB("Message: " & exc.Message)
                    AppendSB("Stack: " & exc.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

            End If

        End If

    End Sub
    ''' <summary>
    ''' Saves pending notice-of-custody history rows with the same lock retry, user prompt and
    ''' DBLockedFail contract as the impound save.
    ''' </summary>
    Private Sub Save_tbl_PRINT_NOTICE_OF_CUSTODY()
        Try
            ' Resetting the shared lock state stops a previous save's failure from being read as
            ' this one's.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked

                Try

                    ''============================================================================
                    '' Get only changes, verify no errors, Send changes to Database and save changes to dataset.
                    ''============================================================================
                    Me.BindingContext(DS_tbl_PRINT_NOTICE_OF_CUSTODY1, "tbl_PRINT_NOTICE_OF_CUSTODY").EndCurrentEdit()
                    Dim myImpounds As DS_tbl_PRINT_NOTICE_OF_CUSTODY = New DS_tbl_PRINT_NOTICE_OF_CUSTODY
                    myImpounds = DS_tbl_PRINT_NOTICE_OF_CUSTODY1.GetChanges()
                    ' Nothing is sent when GetChanges finds no pending rows.
                    If myImpounds IsNot Nothing Then
                        Try
                            OleDbConnection1.Open()

                            Me.DA_tbl_PRINT_NOTICE_OF_CUSTODY.Update(myImpounds)

                            ' AcceptChanges after the merge stops the saved custody row from being
                            ' sent again.
                            Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1.Merge(myImpounds)
                            Me.DS_tbl_PRINT_NOTICE_OF_CUSTODY1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch exc As Exception

                    ' Only lock-type messages are retried. Any other error ends the save as
                    ' failed.
                    If DBException(exc.Message.ToString) Then

                        ' After five logged retries the user chooses whether to keep waiting.
                        ' Answering "Yes" starts the count again at zero.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim result As Integer = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If result = MsgBoxResult.No Then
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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Waits while DBLockedPause is True, then sets it True again before
                            ' the next attempt.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error sets DBLockedFail and is rethrown, so the resets after
                        ' the loop do not run.
                        AppendSB(Me.Name.ToString & ": SaveNOCAS (1)")
                        AppendSB("Message: " & exc.Message)
                        AppendSB("Stack: " & exc.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw exc
                    End If

                Finally
                    OleDbConnection1.Close()
                End Try

            Loop

            ' These rearm the shared lock fields only after the loop exits normally.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch exc As Exception
            ' All failures end here, so the caller learns of them only through DBLockedFail.
            AppendSB(Me.Name.ToString & ": SaveNOCAS (2)")
            AppendSB("Message: " & exc.Message)
            AppendSB("Stack: " & exc.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + exc.Message + vbCrLf + exc.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
        End If

    End Sub

End Class
