' Handles input events on the impound payment form. Ticking the deposit box for WA can clear the
' invoice's three print flags in tbl_IMPOUNDS, using a retry loop that waits out database locks
' and asks the user whether to keep waiting. The amount and tax-included controls save the base
' and tax labels on entry and write a security log row for each one that differs on exit. For one
' named company, negative amounts are flipped when inventory removal is set, and payment dates are
' forced to today below security level 6. Each handler returns without acting while SubFormLoading
' is set.
Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region

#Region " Events "

	Private Sub chkDeposit_CheckedChanged(sender As Object, e As EventArgs) Handles chkDeposit.CheckedChanged

		' IMPOUND

		If SubFormLoading = True Then

			' Not Ready

		Else

			If chkDeposit.Checked = True And StateName = "WA" Then
				Dim varMsg As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Do you want to reset all print reminders for this invoice?", MsgBoxStyle.YesNo, "Reset Print Reminders")
				If varMsg = MsgBoxResult.Yes Then
					' XProcessCount counts nested processing calls, so only the outermost call
					' starts the splash and waits for it; inner calls skip straight to the work.
					Dim XWaiting As New ClassXProcessing(10)
					WorkingBit = True
					XProcessCount += 1
					If XProcessCount <= 1 Then
						XProcessCount = 1
						SplashProgressMax = 100
						SplashProgress = 1
						' Blocks the UI thread until the splash object reports ProcessComplete.
						XWaiting.Start()
						Do Until XWaiting.ProcessComplete = True
						Loop
					End If
					Try
						' Resets the lock state so the While loop below runs at least once and
						' starts with a retry count of zero.
						DBLockedRetry = 0
						DBLockedProceed = True
						DBLocked = True
						DBLockedFail = False

						While DBLocked
							Try
								OleDbSelectCommand4.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
								OleDbSelectCommand4.Parameters.Clear()
								OleDbSelectCommand4.Parameters.AddWithValue("INVOICE_NUMBER", If(varInvoiceNumber, String.Empty))
								' The Finally block closes the connection after every attempt, so
								' each retry has to reopen it here.
								If OleDbConnection1.State = ConnectionState.Closed Then
									OleDbConnection1.Open()
								End If
								DS_tbl_IMPOUNDS1.Clear()
								DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)

								' Only the first matching row is changed; if the invoice has no
								' row, nothing is edited and GetChanges may return Nothing.
								If BindingContext.Item(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
									DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_AVR = False
									DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_NOCAS = False
									DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PRINT_NOI = False
								End If

								BindingContext.Item(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").EndCurrentEdit()

								Dim XDS_tbl_IMPOUNDS As New DS_tbl_IMPOUNDS()
								' Only modified rows are sent to Update; merging them back and
								' calling AcceptChanges keeps the bound dataset in step with the
								' database.
								XDS_tbl_IMPOUNDS = DS_tbl_IMPOUNDS1.GetChanges()
								If XDS_tbl_IMPOUNDS Is Nothing Then
									' Skip Call
								Else
									Try
										DA_tbl_IMPOUNDS.Update(XDS_tbl_IMPOUNDS)
										DS_tbl_IMPOUNDS1.Merge(XDS_tbl_IMPOUNDS)
										DS_tbl_IMPOUNDS1.AcceptChanges()
									Catch ex As Exception
										AppendSB(Me.Name.ToString & ": Deposit CheckedChanged (1)")
										AppendSB("Message: " & ex.Message)
										AppendSB("Stack: " & ex.StackTrace)
										LogGSB()
										Throw ex
									End Try
								End If

								If DBLockedRetry > 0 Then
									AppendSB("Lock Resolved, Access Success")
								End If

								DBLocked = False
							Catch ex As Exception
								' Lock errors are retried, and any other error is logged and
								' rethrown to the outer handler. Example: the fifth lock shows
								' "Retry 5 of 5" and the count becomes 5, so the sixth lock asks
								' the user; Yes sets the count back to zero, and No ends the loop.
								If DBException(ex.Message.ToString) = True Then
									If DBLockedRetry >= 5 Then
										AppendSB("Continue to Wait?")
										ProcessingPause = True
										Dim varMsgWait As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
										If varMsgWait = MsgBoxResult.No Then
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
										DBLockedRetry += 1
										' Spins until DBLockedPause is false, then sets it again
										' so the next retry also waits.
										While DBLockedPause
										End While
										DBLockedPause = True
									End If
								Else
									AppendSB(Me.Name.ToString & ": Deposit CheckedChanged (2)")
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
								OleDbSelectCommand4.Parameters.Clear()
							End Try
						End While

						' Restores the lock flags to their starting values for the next database
						' operation on this form.
						DBLocked = True
						DBLockedPause = True
						DBLockedRetry = 0
					Catch ex As Exception
						AppendSB(Me.Name.ToString & ": Deposit CheckedChanged (3)")
						AppendSB("Message: " & ex.Message)
						AppendSB("Stack: " & ex.StackTrace)
						LogGSB()
						ProcessingPause = True
						SplashPause = True
						MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
						SplashPause = False
						ProcessingPause = False
					End Try
					' Pairs with the increment above; WorkingBit is cleared only when the
					' outermost call finishes.
					XProcessCount -= 1
					If XProcessCount <= 0 Then
						XProcessCount = 0
						WorkingBit = False
						XWaiting = Nothing
						GC.Collect()
					End If
				End If
			End If
		End If
	End Sub

	Private Sub chkCredit_CheckedChanged(sender As Object, e As EventArgs) Handles chkCredit.CheckedChanged

		If SubFormLoading = True Then

			' Not Ready

		Else

			If chkCredit.Checked = True Then
				' The credit type box is shown only while the credit box is checked.
				lblType.Visible = True
				txtCreditType.Visible = True

				' Focus on correct Text Box

				txtCreditType.Focus()
			Else
				lblType.Visible = False
				txtCreditType.Visible = False
			End If
		End If
	End Sub

	Private Sub txtAmountPaid_Enter(sender As Object, e As EventArgs) Handles txtAmountPaid.Enter

		' IMPOUND

		If SubFormLoading = True Then Exit Sub

		' Remember fields before changes

		SecurityOldValue2 = lblBaseData.Text
		' Saves the derived base and tax labels, not the typed amount, so the Leave handler logs
		' any change to either one.
		SecurityOldValue3 = lblTaxData.Text

	End Sub

	Private Sub txtAmountPaid_Leave(sender As Object, e As EventArgs) Handles txtAmountPaid.Leave

		' IMPOUND

		If SubFormLoading = True Then Exit Sub

		' Eliminate Negatives for Impounds if Remove Inventory is Checked

		If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
			If Me.BindingContext.Item(DS_IMP_Deposit1, "tbl_IMPOUNDS").Count > 0 Then
				If DS_IMP_Deposit1.tbl_IMPOUNDS(0).REMOVE_INVENTORY = True Then
					' IsNumeric is checked first so that CDbl never runs on text that is not a
					' number.
					If IsNumeric(txtAmountPaid.Text) AndAlso CDbl(txtAmountPaid.Text) < 0 Then
						ProcessingPause = True
						MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "CLB Business Rules")
						ProcessingPause = False
						' Negates the value, so -25 becomes 25.
						txtAmountPaid.Text = CDbl(txtAmountPaid.Text) * -1
					End If
				End If
			End If
		End If

		' Check for Change and Log

		If SecurityOldValue2 <> lblBaseData.Text Then
			SecurityNewValue = lblBaseData.Text
			' Base and tax are logged as separate tbl_SECLOG rows, and only the ones whose label
			' text changed are written.
			GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_IMPOUND", varInvoiceNumber)
		End If
		If SecurityOldValue3 <> lblTaxData.Text Then
			SecurityNewValue = lblTaxData.Text
			GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_IMPOUND", varInvoiceNumber)
		End If

	End Sub

	Private Sub chkTaxIncluded_GotFocus(sender As Object, e As EventArgs) Handles chkTaxIncluded.GotFocus

		' Security

		If SubFormLoading = True Then Exit Sub

		' Remember fields before changes

		SecurityOldValue2 = lblBaseData.Text
		' Same snapshot as on amount entry, so toggling tax inclusion is logged the same way.
		SecurityOldValue3 = lblTaxData.Text

	End Sub

	Private Sub chkTaxIncluded_LostFocus(sender As Object, e As EventArgs) Handles chkTaxIncluded.LostFocus

		' Security

		If SubFormLoading = True Then Exit Sub

		' Check for Change and Log

		If SecurityOldValue2 <> lblBaseData.Text Then
			SecurityNewValue = lblBaseData.Text
			GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_BASE_AMOUNT", SecurityNewValue, SecurityOldValue2, "tbl_PAYMENTS_IMPOUND", varInvoiceNumber)
		End If
		If SecurityOldValue3 <> lblTaxData.Text Then
			SecurityNewValue = lblTaxData.Text
			GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "PAYMENT_TAX_PAID", SecurityNewValue, SecurityOldValue3, "tbl_PAYMENTS_IMPOUND", varInvoiceNumber)
		End If

	End Sub

	Private Sub dtpDate_TextChanged(sender As Object, e As EventArgs) Handles dtpDate.TextChanged

		' IMPOUND

		If SubFormLoading = True Then Exit Sub
		' NoEvents guards against re-entry, because setting dtpDate.Text below raises TextChanged
		' again.
		If NoEvents = True Then
		Else
			If CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
				' Check for Blank - Will cause Error
				If dtpDate.Text = "01/01/1901 00:00" Then
				Else
					NoEvents = True
					' Both dates are reduced to short dates, so the time of day is ignored; a date
					' of yesterday at 10:00 differs from today and is reset to Now.
					Dim varDate As Date = FormatDateTime(dtpDate.Text, DateFormat.ShortDate)
					Dim varDateMin As Date = FormatDateTime(DateAdd(DateInterval.Day, -14, Now), DateFormat.ShortDate)
					Dim varDateMax As Date = FormatDateTime(Now, DateFormat.ShortDate)
					' Users at security level 6 or higher may keep any date.
					If Security_Level >= 6 Then
						' No Max Needed
					Else
						If varDate <> varDateMax Then
							ProcessingPause = True
							MsgBox("You can only use today's date", MsgBoxStyle.OkOnly, "CLB Business Rules")
							ProcessingPause = False
							dtpDate.Text = Now
						End If
					End If
					NoEvents = False
				End If
			End If
		End If

	End Sub

#End Region

End Class
