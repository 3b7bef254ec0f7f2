' Loads, saves and deletes rows of the DLS data table and the charges table through OleDb data
' adapters, wrapping every database call in the same lock-retry loop. Each method resets the
' shared form fields DBLockedRetry, DBLockedProceed, DBLocked and DBLockedFail, then repeats its
' work while DBLocked stays True. Success clears DBLocked. An error that DBException treats as a
' lock adds a retry and waits until DBLockedPause is False, and after five retries the user is
' asked whether to keep waiting. Saves send only GetChanges() through the adapter's Update, merge
' the result back and accept it, and errors are recorded through AppendSB and LogGSB.
Partial Public Class LienManagement
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Commits pending edits of DS_DLSData1 to tbl_DLSDATA, retrying while the database reports a
  ''' lock. Unlike the other methods here, both a non-lock error and a No at the wait prompt are
  ''' rethrown to the caller, after the outer handler logs them a second time.
  ''' </summary>
  Private Sub SaveDLSDataDS()
    Try
      ' Resets the shared lock state for this call; DBLocked True keeps the loop running until a
      ' pass succeeds or the method gives up.
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          ' EndCurrentEdit pushes a value still being edited in a bound control into its row, so
          ' that GetChanges below includes it.
          Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()

          Dim dsChanges As New DS_DLSData
          ' GetChanges returns Nothing when no row is added, modified or deleted; the database
          ' step is then skipped and the pass still counts as a success.
          dsChanges = CType(DS_DLSData1.GetChanges(), DS_DLSData)

          If Not dsChanges Is Nothing Then
            Try
              OleDbConnection1.Open()
              DA_DLSData.Update(dsChanges)
              ' Merge copies the saved rows back into the bound dataset, and AcceptChanges then
              ' marks every row unchanged so the next GetChanges does not send them again.
              DS_DLSData1.Merge(dsChanges)
              DS_DLSData1.AcceptChanges()
            Catch ex As Exception
              AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
              AppendSB("Message: " & ex.Message)
              AppendSB("Stack: " & ex.StackTrace)
              LogGSB()
              ' The rethrow reaches the loop's Catch below, where DBException decides whether the
              ' failure is a lock to retry or a real error.
              Throw ex
            Finally
              OleDbConnection1.Close()
            End Try
          End If
          If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            ' Retries are counted from 0 to 4, so the sixth consecutive lock failure shows the
            ' prompt. A Yes resets the counter to 0, which allows five more retries before the
            ' user is asked again.
            If DBLockedRetry >= 5 Then
              AppendSB("Continue to Wait?")
              ProcessingPause = True
              Dim holdMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
              If holdMsg = MsgBoxResult.No Then
                AppendSB("No")
                DBLockedProceed = False
                DBLocked = False : DBLockedFail = True
                ' Declining to wait ends the loop and rethrows, so the caller of this save
                ' receives the lock exception.
                Throw ex
              Else
                AppendSB("Yes")
              End If
              DBLockedRetry = 0
              ProcessingPause = False
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
              DBLockedRetry += 1
              ' Busy-waits with no sleep until DBLockedPause becomes False, and only then is the
              ' retry attempted.
              While DBLockedPause
              End While
              ' Re-arms the pause so the next lock failure waits again.
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False : DBLockedFail = True
            Throw ex
          End If
        Finally
          ' Runs on every pass, including passes where the inner Finally has already closed the
          ' connection.
          OleDbConnection1.Close()
        End Try
      End While
      ' Restores the lock fields after a successful loop so that DBLockedPause is armed for the
      ' next lock wait.
      DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' Unlike SaveDLSDataDS, this function never rethrows: a No at the prompt or a non-lock error
  ''' ends the loop, and the function returns 0 because rslt is assigned only after Fill succeeds.
  ''' </summary>
  Private Function LoadDLSDataDS2() As Integer
    '*****************************************************************************************************
    '*    Function:	LoadDLSDataDS2()
    '*	 Description:	Fills the dataset DS_DLSData2 from the Access Database by a SELECT SQL 
    '*					Overriden Statement and dataadapter Fill function
    '*
    '*  Params:	
    '*		none	
    '*			
    '*  Returns:	
    '*    The record count of the DataSet Table
    '*
    '*  Date Created:	01-02-2023
    '*
    '*  Date Modified:
    '*		01-02-2023 - Created sub
    '*****************************************************************************************************
    TowAdminGlobal.WorkingBit = True
    ' XProcessCount tracks nested calls. Only the outermost call, where the count reaches 1,
    ' resets the splash progress to 1 of 100 and calls X.Start.
    XProcessCount += 1
    ' X is created on every call, but it is started only by the outermost one.
    Dim X As ClassXProcessing = New ClassXProcessing(10)
    If XProcessCount <= 1 Then
      XProcessCount = 1
      SplashProgressMax = 100 : SplashProgress = 1
      X.Start()
    End If

    Dim rslt As Integer = 0
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          ' SELECT all of the Parent Records
          DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA"
          OleDbConnection1.Open()
          ' Clearing first makes DS_DLSData2 hold only the rows from this load rather than adding
          ' them to earlier results.
          DS_DLSData2.Clear()
          DA_DLSData.Fill(DS_DLSData2)
          OleDbConnection1.Close()
          ' The result is the row count of the currency manager bound to tbl_DLSDATA, which means
          ' the rows visible through the form's binding.
          rslt = Me.BindingContext(DS_DLSData2, "tbl_DLSDATA").Count
          If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            If DBLockedRetry >= 5 Then
              AppendSB("Continue to Wait?")
              ProcessingPause = True
              Dim holdMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
              If holdMsg = MsgBoxResult.No Then
                AppendSB("No")
                DBLockedProceed = False
                ' Here a No only ends the loop; nothing is thrown, and the function goes on to
                ' return 0.
                DBLocked = False : DBLockedFail = True
              Else
                AppendSB("Yes")
              End If
              DBLockedRetry = 0
              ProcessingPause = False
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
              DBLockedRetry += 1
              While DBLockedPause
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": LoadDLSDataDS2")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            ' A non-lock error is logged and ends the loop without being rethrown, so the caller
            ' sees only the returned 0.
            DBLocked = False : DBLockedFail = True
          End If
        Finally
          OleDbConnection1.Close()
        End Try
      End While
      DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": LoadDLSDataDS2")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True : SplashPause = True
      ' Only exceptions raised outside the retry loop's own handling reach this point; they are
      ' shown to the user and not rethrown.
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False : ProcessingPause = False
    End Try
    ' Balances the increment at entry. When the count returns to 0, WorkingBit is cleared, X is
    ' dropped and a garbage collection is forced.
    XProcessCount -= 1
    If XProcessCount <= 0 Then
      XProcessCount = 0
      WorkingBit = False
      X = Nothing
      GC.Collect()
    End If
    Return rslt
  End Function

  Private Sub DeleteDLSDataDS()
    '*****************************************************************************************************
    '*    Function:	DeleteDLSDataDS()
    '*	 Description:	Performs a delete on the first row of the table. It commits the deletion
    '*
    '*  Params:	
    '*		none
    '*			
    '*  Returns:	
    '*    none
    '*
    '*  Date Created:	12-31-2022
    '*
    '*  Date Modified:
    '*		12-31-2022 - Created Sub
    '*****************************************************************************************************
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          ' Marks the row at index 0 as Deleted. If the table has no rows, the indexer throws, and
          ' that exception is classified by DBException like any other. On a retry pass this line
          ' runs again before the save is attempted.
          DS_DLSData1.tbl_DLSDATA(0).Delete()

          Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()

          Dim dsChanges As New DS_DLSData
          ' When the Delete has succeeded, the change set contains at least that deleted row, and
          ' Update issues the DELETE for it.
          dsChanges = CType(DS_DLSData1.GetChanges(), DS_DLSData)


          If Not dsChanges Is Nothing Then
            Try
              OleDbConnection1.Open()
              DA_DLSData.Update(dsChanges)
              DS_DLSData1.Merge(dsChanges)
              DS_DLSData1.AcceptChanges()
            Catch ex As Exception
              AppendSB(Me.Name.ToString & ": DeleteDLSDataDS (0)")
              AppendSB("Message: " & ex.Message)
              AppendSB("Stack: " & ex.StackTrace)
              LogGSB()
              Throw ex
            Finally
              OleDbConnection1.Close()
            End Try
          End If
          If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            If DBLockedRetry >= 5 Then
              AppendSB("Continue to Wait?")
              ProcessingPause = True
              Dim holdMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
              If holdMsg = MsgBoxResult.No Then
                AppendSB("No")
                DBLockedProceed = False
                ' A No ends the loop without throwing, and the row stays marked Deleted in
                ' DS_DLSData1 until a later save sends it.
                DBLocked = False : DBLockedFail = True
              Else
                AppendSB("Yes")
              End If
              DBLockedRetry = 0
              ProcessingPause = False
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
              DBLockedRetry += 1
              While DBLockedPause
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": DeleteDLSDataDS (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False : DBLockedFail = True
            ' This rethrow is caught by the outer handler, which shows a message box, so errors
            ' never reach the caller of this Sub.
            Throw ex
          End If
        Finally
          OleDbConnection1.Close()
        End Try
      End While
      DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": (3)")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True : SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False : ProcessingPause = False
    End Try
  End Sub


  Private Function Load_tbl_CHARGES(parSQLWhereClause As String) As Integer
    '*****************************************************************************************************
    '*    Function:      Load_tbl_CHARGES()
    '*	 Description:	Fills the dataset DS_tbl_CHARGES1 from the Access Database by a SELECT SQL 
    '*					Overriden Statement and dataadapter Fill function
    '*
    '*  Params:	
    '*		parSQLWhereClause As String = The clause appended to the SELECT statement
    '*			
    '*  Returns:	
    '*    The record count of the DataSet Table
    '*
    '*  Date Created:	12-31-2022
    '*
    '*  Date Modified:
    '*		12-31-2022 - Created sub
    '*****************************************************************************************************
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          ' SELECT all of the Parent Records
          DA_tbl_CHARGES.SelectCommand.CommandText = "SELECT CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX FROM tbl_CHARGES" & parSQLWhereClause
          ' Opens the connection only if it is closed; the Finally below closes it after every
          ' pass.
          If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
          ' Clears previous results so the table holds only rows that match this clause.
          DS_tbl_CHARGES1.Clear()
          DA_tbl_CHARGES.Fill(DS_tbl_CHARGES1)
          If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            If DBLockedRetry >= 5 Then
              AppendSB("Continue to Wait?")
              ProcessingPause = True
              Dim holdMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
              If holdMsg = MsgBoxResult.No Then
                AppendSB("No")
                DBLockedProceed = False
                DBLocked = False : DBLockedFail = True
              Else
                AppendSB("Yes")
              End If
              DBLockedRetry = 0
              ProcessingPause = False
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
              DBLockedRetry += 1
              While DBLockedPause
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": LoadCharges (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False : DBLockedFail = True
            ' The outer handler catches this rethrow and shows it in a message box; by then
            ' DBLockedProceed is False, so the function returns 0.
            Throw ex
          End If
        Finally
          OleDbConnection1.Close()
        End Try
      End While
      DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": LoadCharges (2)")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True : SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False : ProcessingPause = False
    End Try

    ' DBLockedProceed is False after a No at the prompt or a non-lock error, and the function
    ' returns 0 in those cases. Otherwise it returns the row count of the bound tbl_CHARGES.
    If DBLockedProceed Then
      Return Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Count
    Else
      Return 0
    End If
  End Function

  Private Sub Save_tbl_CHARGES()
    '*****************************************************************************************************
    '*
    '*    Function:	Save_tbl_CHARGES()
    '*	Description:	Persists data to the Database file. This is done my grabbing only the 
    '*					changes to the table dataset and then using the OleDbDataAdapter Update
    '*					function. The DataAdapter.Update function LOOPS through each changed
    '*					row of data and determines if an INSERT, UPDATE or DELETE must be done. 
    '*					This is the reason for the multiple SQL statements that were added to the 
    '*					OleDbDataAdapter in that the DataAdapter.Update does not work unless 
    '*					these are supplied. With the changes merged then the dataset can accept
    '*					the changes now that they are saved. 
    '*
    '*****************************************************************************************************
    Try
      DBLockedRetry = 0
      DBLockedProceed = True
      DBLocked = True
      DBLockedFail = False
      While DBLocked = True
        Try
          Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").EndCurrentEdit()
          Dim dsChanges As New DS_tbl_CHARGES
          dsChanges = CType(DS_tbl_CHARGES1.GetChanges(), DS_tbl_CHARGES)
          If Not dsChanges Is Nothing Then
            Try
              OleDbConnection1.Open()
              DA_tbl_CHARGES.Update(dsChanges)
              DS_tbl_CHARGES1.Merge(dsChanges)
              DS_tbl_CHARGES1.AcceptChanges()
            Catch ex As Exception
              ' The inner handler only rethrows, so logging is left to the loop's Catch and to the
              ' outer Catch.
              Throw ex
            Finally
              OleDbConnection1.Close()
            End Try
          End If
          If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
          DBLocked = False
        Catch ex As Exception
          If DBException(ex.Message.ToString) Then
            If DBLockedRetry >= 5 Then
              AppendSB("Continue to Wait?")
              ProcessingPause = True
              Dim holdMsg As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
              ' Declining to wait ends the loop silently; the unsaved changes stay in
              ' DS_tbl_CHARGES1 and a later call can send them.
              If holdMsg = MsgBoxResult.No Then
                AppendSB("No")
                DBLockedProceed = False
                DBLocked = False : DBLockedFail = True
              Else
                AppendSB("Yes")
              End If
              DBLockedRetry = 0
              ProcessingPause = False
            End If
            If DBLockedProceed Then
              AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
              DBLockedRetry += 1
              While DBLockedPause
              End While
              DBLockedPause = True
            End If
          Else
            AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
            DBLocked = False : DBLockedFail = True
            ' This rethrow reaches the outer handler, which shows a message box, so the caller of
            ' this Sub never receives the exception.
            Throw ex
          End If
        Finally
          OleDbConnection1.Close()
        End Try
      End While
      ' Leaves DBLockedPause armed and the retry count at zero for the next database call that
      ' uses these shared fields.
      DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
    Catch ex As Exception
      AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
      AppendSB("Message: " & ex.Message)
      AppendSB("Stack: " & ex.StackTrace)
      LogGSB()
      ProcessingPause = True : SplashPause = True
      MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
      SplashPause = False : ProcessingPause = False
    End Try
  End Sub

End Class
