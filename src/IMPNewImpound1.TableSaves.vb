' Writes pending edits from the form's bound datasets for impounds, their charges and the security
' log to the database through their data adapters, and clears the shared security-log buffer. Each
' save runs the same loop: commit the binding edit, take the changes, check the connection,
' update, merge back and accept. A failure whose message DBException accepts is retried until the
' user declines. All the saves share the DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail
' and DBLockedPause fields and OleDbConnection1, so they must not overlap. Save_tbl_IMPOUNDS ends
' by calling Save_tbl_SECLOG, which resets those fields again.
Imports System.Collections
Imports System.Math
Imports Telerik.WinControls.UI

Partial Public Class IMPNewImpound1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Saves impound edits, then adds a security-log row and flushes the log buffer. Duplicate
	''' invoice numbers are rejected, lock errors are retried, and any other error is reported to
	''' the user.
	''' </summary>
	Private Sub Save_tbl_IMPOUNDS()

		Try

			' DBLocked keeps the loop running until a save succeeds or is abandoned.
			' DBLockedProceed, read after the loop, decides whether the security log is written.
			DBLockedRetry = 0
			DBLockedProceed = True
			DBLocked = True
			DBLockedFail = False
			While (DBLocked = True)
				Try
					' Pushes the bound controls' pending edit into the dataset, so GetChanges
					' includes it.
					Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()
					Dim myDS_tbl_IMPOUNDS = New DS_tbl_IMPOUNDS
					' GetChanges returns Nothing when no row changed; the update is then skipped,
					' but the pass still counts as a success.
					myDS_tbl_IMPOUNDS = DS_tbl_IMPOUNDS1.GetChanges
					If Not myDS_tbl_IMPOUNDS Is Nothing Then
						Try
							'106
							If CheckDBConnection(True) Then
								If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
								' Only the change set is sent. Merging it back and calling
								' AcceptChanges marks the rows unchanged, so a later save does not
								' resend them.
								DA_tbl_IMPOUNDS.Update(myDS_tbl_IMPOUNDS)
								DS_tbl_IMPOUNDS1.Merge(myDS_tbl_IMPOUNDS)
								DS_tbl_IMPOUNDS1.AcceptChanges()
							Else
								' The outer catch hands this message to DBException, which decides
								' whether the failure is retried as a lock.
								Dim lastException = New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
								Throw lastException
							End If
						Catch ex As Exception
							' Logs here and rethrows, so the outer catch still decides between
							' duplicate, lock retry and fatal error.
							AppendSB(Me.Name.ToString & ": Save Impound (1)")
							AppendSB("Message: " & ex.Message)
							AppendSB("Stack: " & ex.StackTrace)
							LogGSB()
							Throw ex
						Finally
							'101
							OleDbConnection1.Close()
						End Try

					End If

					' ShowNext is set True only after a pass with no exception, and False in the
					' duplicate branch.
					ShowNext = True
					If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
					DBLocked = False

				Catch ex As Exception
					' The duplicate key is detected by message text alone. The loop ends without a
					' retry, and the pending edit is discarded.
					If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then

						TowAdminGlobal.ProcessingPause = True
						MsgBox("This Invoice Number already exists in the Database", 64, "Duplicate Invoice Number")
						TowAdminGlobal.ProcessingPause = False
						DBLockedProceed = False
						DBLocked = False

						ShowNext = False
						Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").CancelCurrentEdit()

					ElseIf DBException(ex.Message.ToString) Then

						' Example: failures one to five each show "Retry n of 5" and raise
						' DBLockedRetry to 5. The sixth failure asks the user; Yes resets the
						' count to 0, so "Retry 1 of 5" appears again.
						If DBLockedRetry >= 5 Then

							AppendSB("Continue to Wait?")

							ProcessingPause = True
							If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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

							' Spins until DBLockedPause becomes False. None of these methods set
							' it False, so other code must release each retry. It is set back to
							' True so the next retry waits as well.
							While DBLockedPause

							End While

							DBLockedPause = True

						End If


					Else
						' Any other error ends the loop. DBLockedProceed is False, so the security
						' log is skipped, and the rethrow reaches the outer catch, which shows it.
						AppendSB(Me.Name.ToString & ": Save Impound (2)")
						AppendSB("Message: " & ex.Message)
						AppendSB("Stack: " & ex.StackTrace)
						LogGSB()
						DBLockedProceed = False
						DBLocked = False
						DBLockedFail = True
						Throw ex
					End If

				Finally
					'101
					OleDbConnection1.Close()
				End Try

			End While

			'Always Wait for Next or Further Processing
			DBLocked = True
			' Resets the fields after the loop, so the next save starts with a fresh retry count
			' and paused.
			DBLockedPause = True
			DBLockedRetry = 0


		Catch ex As Exception
			AppendSB(Me.Name.ToString & ": Save Impound (3)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
			ProcessingPause = True
			SplashPause = True
			' 16 is the critical-icon message-box style; the 64 used above is the information
			' style.
			MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 16, Me.Text.ToString & " Error")
			SplashPause = False
			ProcessingPause = False


		End Try

		'1.0675 Change
		If DBLockedProceed Then

			' A log row is added only outside subform loading and when events are enabled, but the
			' buffer is flushed either way.
			If SubFormLoading = False Then
				If NoEvents = False Then
					GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IMPOUND INVOICE", "CREATE NEW", "NOTHING", "tbl_IMPOUNDS", txtInvoiceNumber.Text) 'common.bas/TowAdminData.vb
				End If
			End If

			' Save_tbl_SECLOG resets the shared lock fields, so it must run after this method has
			' finished using them.
			Save_tbl_SECLOG()
			' Clears even when Save_tbl_SECLOG failed and kept its buffer, so rows that did not
			' save are dropped here.
			GDS_tbl_SECLOG.tbl_SECLOG.Clear()

		Else
		End If

	End Sub

	''' <summary>
	''' Follows the same save loop for charges. It has no duplicate-key branch, does not touch
	''' ShowNext and writes no log row.
	''' </summary>
	Private Sub Save_tbl_CHARGES_IMPOUND()

		Try
			DBLockedRetry = 0
			DBLockedProceed = True
			DBLocked = True
			DBLockedFail = False
			While (DBLocked = True)
				Try
					Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
					Dim myDS_tbl_CHARGES_IMPOUND As New DS_tbl_CHARGES_IMPOUND
					myDS_tbl_CHARGES_IMPOUND = DS_tbl_CHARGES_IMPOUND1.GetChanges
					If Not myDS_tbl_CHARGES_IMPOUND Is Nothing Then
						Try
							'106
							If CheckDBConnection(True) Then
								If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
								DA_tbl_CHARGES_IMPOUND.Update(myDS_tbl_CHARGES_IMPOUND)
								DS_tbl_CHARGES_IMPOUND1.Merge(myDS_tbl_CHARGES_IMPOUND)
								DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
							Else
								Dim lastException = New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
								Throw lastException
							End If
						Catch ex As Exception
							AppendSB(Me.Name.ToString & ": Save Impound Charges (1)")
							AppendSB("Message: " & ex.Message)
							AppendSB("Stack: " & ex.StackTrace)
							LogGSB()
							Throw ex
						Finally
							'101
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
							If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
						AppendSB(Me.Name.ToString & ": Save Impound Charges (2)")
						AppendSB("Message: " & ex.Message)
						AppendSB("Stack: " & ex.StackTrace)
						LogGSB()
						DBLockedProceed = False
						DBLocked = False
						DBLockedFail = True
						Throw ex
					End If
				Finally
					'101
					OleDbConnection1.Close()
				End Try

			End While

			'Always Wait for Next or Further Processing
			DBLocked = True
			DBLockedPause = True
			DBLockedRetry = 0

		Catch ex As Exception
			AppendSB(Me.Name.ToString & ": Save Impound Charges (3)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
			ProcessingPause = True
			SplashPause = True
			MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 16, Me.Text.ToString & " Error")
			SplashPause = False
			ProcessingPause = False

		End Try

		If DBLockedProceed = True Then

		Else
		End If

	End Sub

	''' <summary>
	''' Merges the global log buffer into the form's dataset and saves it. When the buffer is empty,
	''' nothing is written and the pass counts as a success.
	''' </summary>
	Private Sub Save_tbl_SECLOG() 'SECLOG

		Try

			DBLockedRetry = 0
			DBLockedProceed = True
			DBLocked = True
			DBLockedFail = False
			While (DBLocked = True)
				Try

					'Add Changes from Global DS
					If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then

						' Merge carries over the buffered rows' states, so added rows show up in
						' GetChanges below.
						DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)

						Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
						Dim myDS_tbl_SECLOG As New DS_tbl_SECLOG
						myDS_tbl_SECLOG = DS_tbl_SECLOG1.GetChanges
						If Not myDS_tbl_SECLOG Is Nothing Then
							Try

								'106
								If CheckDBConnection(True) Then
									If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
									DA_tbl_SECLOG.Update(myDS_tbl_SECLOG)
									DS_tbl_SECLOG1.Merge(myDS_tbl_SECLOG)
									DS_tbl_SECLOG1.AcceptChanges()
								Else
									Dim lastException = New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
									Throw lastException
								End If

							Catch ex As Exception
								' Rethrows without logging, unlike the other saves; the outer
								' catch logs it if it is not a lock.
								Throw ex
							Finally
								'101
								If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
							End Try
						End If

					End If

					If DBLockedRetry > 0 Then
						AppendSB("Lock Resolved, Access Success")
					End If
					DBLocked = False

				Catch ex As Exception
					If DBException(ex.Message.ToString) Then

						If DBLockedRetry >= 5 Then

							AppendSB("Continue to Wait?")

							ProcessingPause = True
							If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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
						AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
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

			'Always Wait for Next or Further Processing
			DBLocked = True
			DBLockedPause = True
			DBLockedRetry = 0

		Catch ex As Exception
			AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
			ProcessingPause = True
			SplashPause = True
			MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 16, Me.Text.ToString & " Error")
			SplashPause = False
			ProcessingPause = False

		End Try

		' The buffer is cleared only after a successful save; otherwise it keeps its rows.
		If DBLockedProceed Then
			'1.0617 Changes
			GDS_tbl_SECLOG.tbl_SECLOG.Clear()
		Else
		End If

	End Sub

	''' <summary>
	''' Discards buffered log rows without writing them.
	''' </summary>
	Private Sub Clear_tbl_SECLOG() 'SECLOG
		'Due to Server Changes
		GDS_tbl_SECLOG.tbl_SECLOG.Clear()
	End Sub


End Class
