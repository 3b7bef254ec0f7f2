' Loads and saves the tbl_DLSDATA, tbl_DLSCONFIG and tbl_CHARGES tables through the form's shared
' OleDbConnection1 and typed datasets. Each method wraps its database work in the same retry loop:
' DBException sorts each failure into a lock or some other error. Locks are retried, with a prompt
' to the user after five attempts, and any other error ends the loop as a failure. The form-level
' flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause are shared by
' every method here, reset at the start of each call and partly restored at the end. Loads return
' a row count; saves either rethrow to the caller or show a message box, depending on the method.
Imports System.Data.OleDb
Imports System.Math
Imports System.Environment

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

#Region "Functions"

	''' <summary>
	''' Fills DS_DLSData2 from tbl_DLSDATA and returns the row count seen through the form's
	''' BindingContext. It returns 0 when the load fails or the user stops waiting on a lock.
	''' </summary>
	Private Function LoadDLSDataDS2() As Integer
		WorkingBit = True
		' XProcessCount counts calls in progress. Only the outermost call, which brings it to 1,
		' runs the progress setup and Start; a nested call that raises it from 1 to 2 skips them.
		XProcessCount += 1
		Dim PrgOpn As New ClassXProcessing(10)
		If XProcessCount <= 1 Then
			' Clamps a count that had fallen to zero or below back to 1, so the decrement at the
			' end brings it back to 0.
			XProcessCount = 1
			SplashProgressMax = 100
            SplashProgress = 1
            PrgOpn.Start()
		End If

		' Default result. It changes only when the fill completes, so a declined lock wait or a
		' non-lock error returns 0.
		LoadDLSDataDS2 = 0

		Try
			' Resets the shared lock flags before the loop. The loop runs while DBLocked is True,
			' and success, the user declining and a non-lock error all set it False.
			DBLockedRetry = 0
			DBLockedProceed = True
			DBLocked = True
			DBLockedFail = False
			While DBLocked
				Try
					' DA_DLSData also serves the Update calls in the other methods, so its select
					' text is set again on each attempt.
					DA_DLSData.SelectCommand.CommandText = "SELECT DLSDATA_FILENAMELOC, DLSDATA_INVOICE, DLSDATA_LICENSE, DLSDATA_MAKE, DLSDATA_MODEL, DLSDATA_ROWID, DLSDATA_SEARCHID, DLSDATA_STATUS, DLSDATA_VIN, DLSDATA_YEAR, DLSDATA_DATE_DOWNLOAD, DLSDATA_DATE_PROCESSED, DLSDATA_DATE_UPLOAD, DLSDATA_PRIORITYTYPE, DLSDATA_PLATETYPE FROM tbl_DLSDATA"
					OleDbConnection1.Open()
					' Clearing before Fill makes the load replace the earlier rows instead of
					' merging with them.
					DS_DLSData2.Clear()
					DA_DLSData.Fill(DS_DLSData2)
					OleDbConnection1.Close()

					' The count comes from the currency manager bound to the table, so it is the
					' number of rows the bound controls see.
					LoadDLSDataDS2 = Me.BindingContext(DS_DLSData2, "tbl_DLSDATA").Count

					If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
					DBLocked = False
				Catch ex As Exception
					' DBException judges only the message text. A lock leads to a retry, and
					' anything else is logged and ends the loop with DBLockedFail set.
					If DBException(ex.Message.ToString) = True Then
						' Trace: locks one to five log "Retry 1 of 5" through "Retry 5 of 5" and
						' leave DBLockedRetry at 5, so the sixth lock reaches this prompt.
						If DBLockedRetry >= 5 Then
							AppendSB("Continue to Wait?")
							ProcessingPause = True
							If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
								AppendSB("No")
								DBLockedProceed = False
								DBLocked = False
								DBLockedFail = True
							Else
								AppendSB("Yes")
							End If
							' The counter is reset after either answer. After Yes, the next
							' message reads "Retry 1 of 5" and five more attempts pass before the
							' user is asked again.
							DBLockedRetry = 0
							ProcessingPause = False
						End If
						' After No, DBLockedProceed is False and DBLocked is already False, so
						' this is skipped and the loop exits without waiting.
						If DBLockedProceed Then
							AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
							DBLockedRetry += 1
							' Empty busy-wait that spins until DBLockedPause becomes False.
							' Nothing in this method clears it, so the wait ends only when another
							' thread or handler does; the flag is then set again for the next
							' wait.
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
						DBLocked = False
						DBLockedFail = True
					End If
				Finally
					' Runs after every attempt, including one where Open or Fill failed, so each
					' retry and each later method starts with a closed connection. On success it
					' repeats the earlier Close, which an OleDbConnection accepts.
					OleDbConnection1.Close()
				End Try
			End While
			' Restores DBLocked, DBLockedPause and the counter for the next method. DBLockedFail
			' and DBLockedProceed keep their values, so the outcome can still be read after
			' return.
			DBLocked = True
			DBLockedPause = True
			DBLockedRetry = 0
		Catch ex As Exception
			AppendSB(Me.Name.ToString & ": LoadDLSDataDS2")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
			' ProcessingPause and SplashPause stay raised while the modal message box is open and
			' are lowered once it is dismissed.
			ProcessingPause = True
			SplashPause = True
			MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
			SplashPause = False
			ProcessingPause = False
		End Try

		' Balances the increment at entry. Only the last active call clears WorkingBit and drops
		' the progress object.
		XProcessCount -= 1
		If XProcessCount <= 0 Then
			XProcessCount = 0
			WorkingBit = False
			PrgOpn = Nothing
			GC.Collect()
		End If
	End Function

	''' <summary>
	''' Writes pending edits in DS_DLSData2 back to tbl_DLSDATA. A declined lock wait or any
	''' non-lock error is logged and rethrown to the caller.
	''' </summary>
	Private Sub SaveDLSDataDS2()
		Try
            DBLockedRetry = 0
            DBLockedProceed = True
			DBLocked = True
			DBLockedFail = False
			While DBLocked
				Try
                    ' Commits the edit in progress on the bound row first; otherwise that row's
                    ' changes would not appear in GetChanges.
                    Me.BindingContext(DS_DLSData2, "tbl_DLSDATA").EndCurrentEdit()
                    Dim DS_Changes As New DS_DLSData
                    ' GetChanges returns Nothing when no row was added, changed or deleted.
                    ' Nothing is then sent, and the attempt still counts as a success.
                    DS_Changes = DS_DLSData2.GetChanges()
					If Not DS_Changes Is Nothing Then
						Try
							OleDbConnection1.Open()
							' Update runs on the copy of the changes. Merge then brings values set
							' during the update back into DS_DLSData2, and AcceptChanges marks
							' every row unchanged so the same edits are not sent twice.
							DA_DLSData.Update(DS_Changes)
							DS_DLSData2.Merge(DS_Changes)
							DS_DLSData2.AcceptChanges()
						Catch ex As Exception
							AppendSB(Me.Name.ToString & ": SaveDLSDataDS")
							AppendSB("Message: " & ex.Message)
							AppendSB("Stack: " & ex.StackTrace)
							LogGSB()
							' This handler only logs and rethrows; the handler below decides
							' whether the error is a lock to retry.
							Throw ex 'This isn't good.
						Finally
							OleDbConnection1.Close()
						End Try
					End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False

                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Same five-attempt prompt as the load, but here only the Yes answer
                        ' resets the counter and clears ProcessingPause.
                        If DBLockedRetry >= 5 Then
							AppendSB("Continue to Wait?")
							ProcessingPause = True
							If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
								AppendSB("No")
								DBLockedProceed = False
								DBLocked = False
								DBLockedFail = True
								' Declining rethrows. The Finally closes the connection, and the
								' outermost Catch logs again and rethrows to the caller.
								Throw ex
							Else
								AppendSB("Yes")
								DBLockedRetry = 0
								ProcessingPause = False
							End If
						End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveDLSDataDS2")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Reached only on success, because every failure path in this method throws past it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveDLSDataDS2")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same save sequence for DS_DLSConfig1 and tbl_DLSCONFIG through DA_DLSConfig. Errors and a
    ''' declined lock wait reach the caller as exceptions.
    ''' </summary>
    Private Sub SaveDLSConfig()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_DLSConfig1, "tbl_DLSCONFIG").EndCurrentEdit()
                    Dim DS_Changes As New DS_DLSConfig
                    DS_Changes = DS_DLSConfig1.GetChanges()
                    If Not DS_Changes Is Nothing Then
                        Try
                            ' Opens only a closed connection, so an already open one does not make
                            ' Open throw and count as a failure.
                            If OleDbConnection1.State = ConnectionState.Closed Then
                                OleDbConnection1.Open()
                            End If
                            DA_DLSConfig.Update(DS_Changes)
                            DS_DLSConfig1.Merge(DS_Changes)
                            DS_DLSConfig1.AcceptChanges()
                        Catch ex As Exception
                            ' The log labels (0), (1) and (3) show which of the three handlers
                            ' recorded the error.
                            AppendSB(Me.Name.ToString & ": SaveDLSConfig (0)")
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                Throw ex
                            Else
                                AppendSB("Yes")
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveDLSConfig (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveDLSConfig (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the first row of DS_DLSData1.tbl_DLSDATA and sends that deletion to the database.
    ''' With an empty table the indexer throws; that is not a lock, so the error is logged and shown
    ''' in a message box instead of being thrown to the caller.
    ''' </summary>
    Private Sub DeleteDLSDataDS()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Runs on every pass of the loop, so a lock retry calls Delete again on the
                    ' same first row.
                    DS_DLSData1.tbl_DLSDATA(0).Delete()
                    Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").EndCurrentEdit()
                    Dim DS_Changes As New DS_DLSData
                    DS_Changes = DS_DLSData1.GetChanges()
                    If Not DS_Changes Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_DLSData.Update(DS_Changes)
                            DS_DLSData1.Merge(DS_Changes)
                            ' After AcceptChanges the deleted row is removed from DS_DLSData1, so
                            ' the next row becomes row 0.
                            DS_DLSData1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": DeleteDLSDataDS (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex 'This isn't good.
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' As in the load, the counter resets after either answer. A No ends
                            ' the loop with DBLockedFail set and shows no error.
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
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Shows the error to the user instead of rethrowing, so callers return normally after
            ' a failure.
            AppendSB(Me.Name.ToString & ": (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_CHARGES1 from tbl_CHARGES using the caller's filter and returns the bound row
    ''' count. It returns 0 after a declined lock wait or a non-lock error.
    ''' </summary>
    Private Function Load_tbl_CHARGES(ByVal parSQLWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' parSQLWhereClause is appended right after the table name with no separator,
                    ' so it must begin with a space, as in " WHERE ...". An empty string loads
                    ' every row.
                    DA_tbl_CHARGES.SelectCommand.CommandText = "SELECT CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX FROM tbl_CHARGES" + parSQLWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    DS_tbl_CHARGES1.Clear()
                    ' The connection stays open after Fill until the Finally below closes it.
                    DA_tbl_CHARGES.Fill(DS_tbl_CHARGES1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                        DBLocked = False
                        DBLockedFail = True
                        ' A non-lock error has already cleared DBLockedProceed before this
                        ' rethrow, so after the outer handler shows the message the function
                        ' returns 0.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadCharges (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed decides the result: still True after a successful fill, it returns the
        ' count; False after No or a non-lock error, it returns 0.
        If DBLockedProceed Then
            Return Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Saves pending edits in DS_tbl_CHARGES1 to tbl_CHARGES with the same commit, GetChanges,
    ''' Update, Merge and AcceptChanges steps as the other saves. Like the delete, it reports
    ''' failures in a message box instead of rethrowing.
    ''' </summary>
    Private Sub Save_tbl_CHARGES()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").EndCurrentEdit()
                    Dim DS_Changes As New DS_tbl_CHARGES
                    DS_Changes = DS_tbl_CHARGES1.GetChanges()
                    If Not DS_Changes Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            DA_tbl_CHARGES.Update(DS_Changes)
                            DS_tbl_CHARGES1.Merge(DS_Changes)
                            DS_tbl_CHARGES1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrows without logging. The handler below logs only non-lock
                            ' errors, so a lock here leaves just the retry messages.
                            Throw ex 'This isn't good.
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
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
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
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' The log labels in this method read "SaveLienIN", not this method's name,
                        ' so charge-save errors appear under that label.
                        AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
#End Region

End Class
