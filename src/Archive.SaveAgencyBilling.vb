' Writes pending edits from the form's bound DataSets back to the database for four tables, one
' function per table. Each function can save either of two in-memory copies of its table, chosen
' by parDSID. A save ends the current binding edit, takes the changed rows with GetChanges, sends
' them through the table's data adapter on OleDbConnection1, then merges them back and accepts
' them. All four wrap this in a retry loop driven by the form-level flags DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedPause and DBLockedFail, which each call resets and restores, so two
' saves running at once would overwrite each other's state. Errors are logged through AppendSB and
' LogGSB and shown in a message box rather than passed to the caller, who sees only the Boolean
' result.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions
Imports System.Web
Imports System.Threading

Partial Public Class Archive
  Inherits System.Windows.Forms.Form

#Region "2nd Window Datasets and DataAdapters"

#End Region

#Region "IsDirty Handling"
  ''' <summary>
  ''' Saves the chosen copy of tbl_RC_DATA: parDSID 1 uses DS_tbl_RC_DATA1 and 2 uses
  ''' DS_tbl_RC_DATA2. Any other value matches no case, so nothing is written and the result is
  ''' True. The function returns False when the user stops waiting on a lock or when another error
  ''' is logged and shown.
  ''' </summary>
  Private Function Save_tbl_RC_DATA(parDSID As Integer) As Boolean
    Try
      ' Resets the shared lock state for this call; DBLocked starts True only so the While loop
      ' makes its first attempt, and it is cleared on success or on giving up.
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      ' NoEvents is forced True during the save and restored from this copy after the loop and
      ' before a non-lock error is rethrown; the other three save functions leave NoEvents alone.
      Dim saveNoEvents As Boolean = NoEvents
      NoEvents = True
      While DBLocked = True
        Try
          Select Case parDSID
            Case 1
              ' EndCurrentEdit pushes any edit still open in the bound controls into the DataSet
              ' first; without it the row being typed in would not show up in GetChanges and would
              ' be left unsaved.
              Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_RC_DATA
              ' GetChanges returns only added, modified and deleted rows, or Nothing when there
              ' are none, in which case no connection is opened and the attempt counts as a
              ' success.
              tblChanges = DS_tbl_RC_DATA1.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  ' The connection is opened only when closed, so one kept open under
                  ' KeepDBConnectionOpen is reused; Update runs the adapter's insert, update and
                  ' delete commands for the changed rows.
                  DA_tbl_RC_DATA.Update(tblChanges)
                  ' Merging the saved copy back brings any values the adapter refreshed during
                  ' Update into the bound DataSet, and AcceptChanges then marks its rows unchanged
                  ' so the same edits are not sent again on the next save.
                  DS_tbl_RC_DATA1.Merge(tblChanges)
                  DS_tbl_RC_DATA1.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  ' Rethrowing hands the error to the retry handler below, which decides between
                  ' retrying and giving up; for non-lock errors the same details get logged a
                  ' second time there.
                  Throw ex
                Finally
                  ' Close is skipped when the program keeps one connection open; closing an
                  ' already closed OleDbConnection raises no error, so the repeated closes in the
                  ' outer Finally blocks add nothing harmful.
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
            ' Same steps as case 1 against the second copy of the table, sharing the one adapter
            ' and connection.
            Case 2
              Me.BindingContext(DS_tbl_RC_DATA2, "tbl_RC_DATA").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_RC_DATA
              tblChanges = DS_tbl_RC_DATA2.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  DA_tbl_RC_DATA.Update(tblChanges)
                  DS_tbl_RC_DATA2.Merge(tblChanges)
                  DS_tbl_RC_DATA2.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
          End Select
          ' Reached only when the attempt threw nothing; a nonzero count means an earlier attempt
          ' hit a lock, so the recovery is logged.
          If DBLockedRetry > 0 Then
            AppendSB("Lock Resolved, Access Success")
          End If
          ' Clearing DBLocked ends the While loop after a successful attempt.
          DBLocked = False
        Catch ex As Exception
          ' DBException judges the message text; a True result takes the lock-retry branch,
          ' anything else ends the loop through the Else branch.
          If DBException(ex.Message.ToString) Then
            ' Worked count: DBLockedRetry starts at 0 and rises by one per lock failure, logging
            ' Retry 1 of 5 through Retry 5 of 5, so the sixth consecutive failure finds it at 5
            ' and prompts the user. Yes resets it to 0, that failure logs Retry 1 of 5, and the
            ' next prompt comes on the fifth failure after that.
            If DBLockedRetry >= 5 Then
              AppendSB("Continue to Wait?")
              ProcessingPause = True
              ' Answering No clears DBLocked so the loop exits with no further attempt, and clears
              ' DBLockedProceed so the retry step below is skipped and the function returns False.
              If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                AppendSB("No")
                DBLockedProceed = False
                DBLocked = False
                DBLockedFail = True
              Else
                AppendSB("Yes")
              End If
              ' The count is reset for either answer; after No this only tidies the shared state
              ' before the loop ends, and the calling thread then blocks for one second.
              DBLockedRetry = 0
              ProcessingPause = False
              Threading.Thread.Sleep(1000)
            End If
            ' While still proceeding, control falls back to the While test with DBLocked True, so
            ' the whole save, including EndCurrentEdit and GetChanges, runs again from the start.
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
              DBLockedRetry += 1
              ' Spins without yielding until other code sets DBLockedPause to False; it is set
              ' True again right after, so the next retry waits for another release.
              While DBLockedPause
                'wait for user to unpause (Application.DoEvents not working for some reason
              End While
              DBLockedPause = True
            End If
          Else
            ' Non-lock errors are logged, the call is marked failed and the error rethrown into
            ' the outer Catch, which shows it and lets the function return False.
            AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False
            DBLockedFail = True
            ' Restored here because the rethrow skips the restore that follows the loop.
            NoEvents = saveNoEvents
            Throw ex
          End If
        Finally
          ' Runs after every attempt, successful or not, so unless KeepDBConnectionOpen is set the
          ' connection is closed between retries.
          If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
      End While
      ' After a normal loop exit the shared flags go back to their resting values, DBLocked and
      ' DBLockedPause True and the count 0, so the next save function starts from the same state.
      NoEvents = saveNoEvents
      DBLocked = True
      DBLockedPause = True
      DBLockedRetry = 0
    Catch ex As Exception
      ' Catches rethrown non-lock errors and anything thrown outside the inner attempt; the error
      ' is logged and shown, and the function then returns normally instead of passing it on.
      AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ' ProcessingPause and SplashPause are raised only while the modal message box is open and
      ' lowered as soon as it closes.
      ProcessingPause = True
      SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False
      ProcessingPause = False
      Thread.Sleep(1000)
    Finally
      If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
    End Try
    ' The name assignment is overridden by the explicit Return below, so the result rests only on
    ' DBLockedProceed, which stays True on success and on an empty change set.
    Save_tbl_RC_DATA = False
    If DBLockedProceed Then Return True Else Return False
  End Function

  ''' <summary>
  ''' Saves tbl_AGENCY from DS_tbl_AGENCY1 or DS_tbl_AGENCY2 with the same retry protocol and return
  ''' rule as Save_tbl_RC_DATA, but leaves NoEvents as the caller set it.
  ''' </summary>
  Private Function Save_tbl_AGENCY(parDSID As Integer) As Boolean
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      ' Repeats the full save after each lock failure and stops on success, on the user's No, or
      ' on a non-lock error.
      While DBLocked = True
        Try
          Select Case parDSID
            Case 1
              Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_AGENCY
              tblChanges = DS_tbl_AGENCY1.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  DA_tbl_AGENCY.Update(tblChanges)
                  DS_tbl_AGENCY1.Merge(tblChanges)
                  DS_tbl_AGENCY1.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
            ' Differs from case 1 only in using the second DataSet copy; both copies go through
            ' DA_tbl_AGENCY.
            Case 2
              Me.BindingContext(DS_tbl_AGENCY2, "tbl_AGENCY").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_AGENCY
              tblChanges = DS_tbl_AGENCY2.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  DA_tbl_AGENCY.Update(tblChanges)
                  DS_tbl_AGENCY2.Merge(tblChanges)
                  DS_tbl_AGENCY2.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
          End Select
          If DBLockedRetry > 0 Then
            AppendSB("Lock Resolved, Access Success")
          End If
          DBLocked = False
        Catch ex As Exception
          ' Lock failures are retried as in Save_tbl_RC_DATA, prompting on the sixth consecutive
          ' failure and then on every fifth one after a Yes.
          If DBException(ex.Message.ToString) Then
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
              Threading.Thread.Sleep(1000)
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
              DBLockedRetry += 1
              While DBLockedPause
                'wait for user to unpause (Application.DoEvents not working for some reason
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": Save_tbl_AGENCY")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False
            DBLockedFail = True
            ' No NoEvents restore is needed before this rethrow, because this function never
            ' changed it.
            Throw ex
          End If
        Finally
          If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
      End While
      ' Resting values restored for the next save call.
      DBLocked = True
      DBLockedPause = True
      DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": Save_tbl_AGENCY")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True
      SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False
      ProcessingPause = False
      Thread.Sleep(1000)
    Finally
      If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
    End Try
    Save_tbl_AGENCY = False
    ' True on success or when there was nothing to save; False after the user declines to wait or
    ' after a logged non-lock error.
    If DBLockedProceed Then Return True Else Return False
  End Function

  ''' <summary>
  ''' Saves tbl_BILLING from DS_tbl_BILLING1 or DS_tbl_BILLING2; as in the other save functions, a
  ''' parDSID other than 1 or 2 saves nothing and returns True.
  ''' </summary>
  Private Function Save_tbl_BILLING(parDSID As Integer) As Boolean
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          Select Case parDSID
            Case 1
              ' EndCurrentEdit on the chosen copy's tbl_BILLING binding must come before
              ' GetChanges, or the row still being edited is missed.
              Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_BILLING
              tblChanges = DS_tbl_BILLING1.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  ' If Update throws, Merge and AcceptChanges are skipped, so the bound DataSet
                  ' keeps its row states and the same changes are picked up again on the next
                  ' retry.
                  DA_tbl_BILLING.Update(tblChanges)
                  DS_tbl_BILLING1.Merge(tblChanges)
                  DS_tbl_BILLING1.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
            Case 2
              Me.BindingContext(DS_tbl_BILLING2, "tbl_BILLING").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_BILLING
              tblChanges = DS_tbl_BILLING2.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  DA_tbl_BILLING.Update(tblChanges)
                  DS_tbl_BILLING2.Merge(tblChanges)
                  DS_tbl_BILLING2.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
          End Select
          If DBLockedRetry > 0 Then
            AppendSB("Lock Resolved, Access Success")
          End If
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            ' With five retries already logged, the user chooses whether to keep waiting;
            ' ProcessingPause is raised while the dialog is open.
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
              Threading.Thread.Sleep(1000)
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
              DBLockedRetry += 1
              ' This thread does nothing else until DBLockedPause is cleared elsewhere.
              While DBLockedPause
                'wait for user to unpause (Application.DoEvents not working for some reason
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": Save_tbl_BILLING")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False
            DBLockedFail = True
            ' The rethrow lands in this function's own outer Catch, so callers of Save_tbl_BILLING
            ' receive False, not the exception.
            Throw ex
          End If
        Finally
          If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
      End While
      DBLocked = True
      DBLockedPause = True
      DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": Save_tbl_BILLING")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True
      SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False
      ProcessingPause = False
      Thread.Sleep(1000)
    Finally
      If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
    End Try
    Save_tbl_BILLING = False
    If DBLockedProceed Then Return True Else Return False
  End Function

  ''' <summary>
  ''' Saves tbl_CHARGES from DS_tbl_CHARGES1 or DS_tbl_CHARGES2 through DA_tbl_CHARGES, using the
  ''' same lock retry loop and shared flags as the other save functions.
  ''' </summary>
  Private Function Save_tbl_CHARGES(parDSID As Integer) As Boolean
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          Select Case parDSID
            Case 1
              ' Commit the open edit before collecting changes, as in the other saves.
              Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_CHARGES
              tblChanges = DS_tbl_CHARGES1.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  DA_tbl_CHARGES.Update(tblChanges)
                  DS_tbl_CHARGES1.Merge(tblChanges)
                  DS_tbl_CHARGES1.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
            Case 2
              Me.BindingContext(DS_tbl_CHARGES2, "tbl_CHARGES").EndCurrentEdit()
              Dim tblChanges As New DS_tbl_CHARGES
              tblChanges = DS_tbl_CHARGES2.GetChanges
              If Not tblChanges Is Nothing Then
                Try
                  If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                  ' Update runs before the merge back into DS_tbl_CHARGES2; a failure here leaves
                  ' that DataSet's pending changes in place for the retry.
                  DA_tbl_CHARGES.Update(tblChanges)
                  DS_tbl_CHARGES2.Merge(tblChanges)
                  DS_tbl_CHARGES2.AcceptChanges()
                Catch ex As Exception
                  AppendSB(Me.Name.ToString & ": Save ")
                  AppendSB("Message: " & ex.Message)
                  AppendSB("Stack: " & ex.StackTrace)
                  LogGSB()
                  Throw ex
                Finally
                  If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
                End Try
              End If
          End Select
          If DBLockedRetry > 0 Then
            AppendSB("Lock Resolved, Access Success")
          End If
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            ' The count check and the user prompt match Save_tbl_RC_DATA, so the timing of prompts
            ' is the same across all four tables.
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
              Threading.Thread.Sleep(1000)
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
              DBLockedRetry += 1
              ' The retry only starts once DBLockedPause is cleared elsewhere.
              While DBLockedPause
                'wait for user to unpause (Application.DoEvents not working for some reason
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": Save_tbl_CHARGES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False
            DBLockedFail = True
            Throw ex
          End If
        Finally
          If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
        End Try
      End While
      DBLocked = True
      DBLockedPause = True
      DBLockedRetry = 0
    Catch ex As Exception
      ' Final handler for this save: log, show the error and fall through to a False result.
      AppendSB(Me.Name.ToString & ": Save_tbl_CHARGES")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True
      SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False
      ProcessingPause = False
      Thread.Sleep(1000)
    Finally
      If Not KeepDBConnectionOpen Then OleDbConnection1.Close()
    End Try
    Save_tbl_CHARGES = False
    ' DBLockedProceed alone sets the result: True after a completed or empty save, False after
    ' giving up.
    If DBLockedProceed Then Return True Else Return False
  End Function

#End Region

End Class
