' Runs a staged database check whose depth is set by a scan level, showing modal dialogs one after
' another on this form. Level 1 and up shows the splash, runs Import40 for an "MDE" database,
' checks print setup, and runs a BulkUpdates pass in "CleanDBNoPurge" mode. Level 3 adds a
' "CleanDB+Purge" pass. Level 4, for CA only, walks the impound inventory, repairs each
' DMVReport.txt link and writes a text report. Level 2 and up ends with RepairDB, which runs after
' every other stage, and form-wide flags such as TAClosing, TemplateType, SplashPause and
' ProcessingPause are set around each stage.
Imports System.IO

Partial Public Class MainWindow

	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each stage checks the level with &gt;=, so higher levels include the lower ones. For
	''' example, level 3 runs the level 1 steps, both BulkUpdates passes and RepairDB, but not the
	''' linked-file scan. Level 0 or below only toggles the flags, logs and shows the completion
	''' box.
	''' </summary>
	Private Sub RunDBVerificationScan(ByVal parScanLevel As Integer)

		AppendSB("Verifying Tow Administrator Database")

		' TAClosing stays True through every stage up to the linked-file scan and is cleared just
		' before RepairDB.
		TAClosing = True
		' TimerBypass is set True here and again before the final message, and this method never
		' clears it.
		TimerBypass = True

		If parScanLevel >= 1 Then

			Using F As New SplashScreen
				Try
					F.ShowDialog(Me)
				Catch ex As ObjectDisposedException
					' Under Mono a dialog that closes itself in Load is gone before ShowDialog's loop.
				End Try
			End Using

			' Only the "MDE" type runs the Import40 dialog. Any exception from it is logged and
			' swallowed, so the remaining steps still run.
			If SQL_DatabaseType = "MDE" Then
				AppendSB("Database Type = Standard")

				Try
					Using CleanDB_Import40 As New Import40

						CleanDB_Import40.ShowDialog(Me)

					End Using
				Catch ex As Exception
					AppendSB("Error Cleaning DB")
				End Try
			Else
				AppendSB("Database Type = Non-Standard")
			End If

			' Print-config failures are logged but do not stop the scan.
			Try
				AppendSB("Verify Print Config")
				Using PrintConfig_Init As New PrintConfig
					PrintConfig_Init.ShowDialog(Me)
				End Using
			Catch ex As Exception
				AppendSB("Error Verifying Print Config")
			End Try

			AppendSB("Verifying Invoices")
			' The mode string is set just before the BulkUpdates dialog opens and is emptied after
			' it closes, so the value is only present while that dialog runs.
			TemplateType = "CleanDBNoPurge"
			Using CleanDB As New BulkUpdates
				CleanDB.ShowDialog(Me)
			End Using
			TemplateType = ""

		End If

		' At level 3 this second pass runs with purge mode, after the no-purge pass above has
		' already finished.
		If parScanLevel >= 3 Then

			AppendSB("Verifying Invoices")
			TemplateType = "CleanDB+Purge"
			Using CleanDB As New BulkUpdates
				CleanDB.ShowDialog(Me)
			End Using
			TemplateType = ""

		End If


		If parScanLevel >= 4 Then

			' The linked-file scan runs only when StateName is exactly "CA"; other states skip
			' straight to the RepairDB stage.
			If StateName = "CA" Then

				AppendSB("Verify Linked Files")

				' Only rows with REMOVE_INVENTORY = 0 are loaded, in ascending invoice order, and
				' the report lines follow that order.
				DA_Impound_Info.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = 0)" & " ORDER BY INVOICE_NUMBER ASC"

				' The dataset is cleared first so Fill does not add rows on top of an earlier
				' load.
				DS_Inventory1.Clear()

				Try
					' The connection is opened only if it is closed, and the Finally block closes
					' it whether the fill worked or not.
					If oConnTowAdmin.State = ConnectionState.Closed Then
						oConnTowAdmin.Open()
					End If

					DBLockedRetry = 0
					DBLockedProceed = True

					DBLocked = True
					DBLockedFail = False
					' Lock retry loop, worked through: each lock error logs "Retry n of 5" and
					' increments the counter, so after five failures it reads 5. On the sixth
					' failure the user is asked whether to keep waiting. Yes resets the counter to
					' 0 and the count starts again at 1. No ends the loop with DBLockedProceed
					' False and DBLockedFail True.
					While DBLocked = True
						Try
							DA_Impound_Info.Fill(DS_Inventory1)
							If DBLockedRetry > 0 Then
								AppendSB("Lock Resolved, Access Success")
							End If
							DBLocked = False
						Catch ex As Exception
							If DBException(ex.Message.ToString) = True Then
								If DBLockedRetry >= 5 Then
									AppendSB("Continue to Wait?")
									SplashPause = True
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
									SplashPause = False
								End If
								If DBLockedProceed = True Then
									AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
									DBLockedRetry = DBLockedRetry + 1
									' Spins until DBLockedPause is cleared outside this method,
									' then sets it again so the next retry also waits.
									While DBLockedPause = True
									End While
									DBLockedPause = True
								End If
							Else
								AppendSB(Me.Name.ToString & ": FillInventoryView")
								AppendSB("Message: " & ex.Message)
								AppendSB("Stack: " & ex.StackTrace)
								LogGSB()
								DBLockedProceed = False
								DBLocked = False
								DBLockedFail = True
							End If
						End Try
					End While
					' After the loop the lock flags return to their armed values and the retry
					' counter to 0, ready for the next database access.
					DBLocked = True
					DBLockedPause = True
					'set wait
					DBLockedRetry = 0
				Catch ex As Exception
					AppendSB(Me.Name.ToString & ": FillInventoryView")
					AppendSB("Message: " & ex.Message)
					AppendSB("Stack: " & ex.StackTrace)
					LogGSB()
					ProcessingPause = True
					SplashPause = True
					MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal, Me.Text.ToString & " Error")
					SplashPause = False
					ProcessingPause = False
				Finally
					oConnTowAdmin.Close()
				End Try

				Dim StrOutput As New System.Text.StringBuilder
				Dim CurRecord As Integer = 0
				' The count comes from the binding context of the loaded table. If the fill failed
				' it is 0, and the report lists no vehicles.
				Dim DSCount As Integer = Me.BindingContext(DS_Inventory1, "qry_IMPOUND_INFO").Count
				Dim AutoNumberMain As String = ""
				Dim AutoNumberMain2 As String
				Dim ImpoundInvoice As String
				StrOutput.Insert(0, "DMV Linked File Verification Report")
				StrOutput.Append(vbCrLf)
				StrOutput.Append("Scan Date: " & Now)
				StrOutput.Append(vbCrLf)
				StrOutput.Append(vbCrLf)
				StrOutput.Append(DSCount.ToString & " Vehicles in Inventory")
				StrOutput.Append(vbCrLf)
				StrOutput.Append(vbCrLf)
				' The maximum is three more than the row count. Progress is set to the row counter
				' after each record, so it ends at DSCount, not at the maximum.
				SplashProgressMax = DSCount + 3
				SplashProgress = 1
				While CurRecord < DSCount
					' Two folder keys are built from each record's IMPOUND_START so the fallback
					' searches below can try either folder layout.
					AutoNumberMain = AutoNumberGen(DS_Inventory1.qry_IMPOUND_INFO(CurRecord).IMPOUND_START, False)
					AutoNumberMain2 = TAFilesAutoNumberGen(DS_Inventory1.qry_IMPOUND_INFO(CurRecord).IMPOUND_START)
					ImpoundInvoice = DS_Inventory1.qry_IMPOUND_INFO(CurRecord).INVOICE_NUMBER
					StrOutput.Append(ImpoundInvoice & ": ")
					'Is there a Linked DMV Report?
					If Load_tbl_LINKED_FILES(ImpoundInvoice, True) Then
						'Is there a Linked DMV Report at the defined Location?
						If LinkedFileLoc = DBLocation Then
							' The stored LINKED_FILE_LOCATION is a relative path, here joined to
							' DBLocation.
							If File.Exists(DBLocation & DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION & "DMVReport.txt") Then 'look for file in DB
								' A record counts as OK only when the file exists both at its
								' stored link and at the expected TAFiles folder under the
								' AutoNumberMain2 key.
								Dim ImpoundPath As String = TAFiles(True, "IMPOUND", "", False, AutoNumberMain2) & ImpoundInvoice & "\DMVReport.txt"
								If File.Exists(ImpoundPath) Then
									StrOutput.Append(" OK     DMV Report Linked Properly")
									StrOutput.Append(vbCrLf)
								Else
									' The file is copied, not moved, so the old copy stays in
									' place. The link is then rewritten to the TAFiles form for
									' the new folder and saved at once.
									File.Copy(DBLocation & DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION & "DMVReport.txt", TAFiles(True, "IMPOUND", "", True, AutoNumberMain2 & "\" & ImpoundInvoice) & "DMVReport.txt")
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = TAFiles(False, "IMPOUND", "", False, AutoNumberMain2 & "\" & ImpoundInvoice)
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report in Incorrect Location, File Copied & Link Fixed")
									StrOutput.Append(vbCrLf)
								End If
							Else
								' Fallback search when the stored link is broken, tried in order
								' with the first hit winning: the flat IMPOUND folder, the
								' AutoNumberMain folder, the AutoNumberMain2 folder, then the same
								' three layouts under each year folder from 2008 to 2011. Only the
								' link is rewritten, as a relative path ending in a backslash; the
								' file is not moved.
								If File.Exists(DBLocation & "\TAFiles\IMPOUND\" & ImpoundInvoice & "\DMVReport.txt") Then 'look for a file in No_Autonumber sub 
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then 'look for a file in 10000 subs
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then 'look for a file in 25000 subs
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)

								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2008\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2008\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2008\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2008\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2008\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2008\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)

								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2009\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2009\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2009\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2009\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2009\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2009\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)

								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2010\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2010\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2010\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2010\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2010\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2010\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)

								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2011\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2011\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2011\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2011\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(DBLocation & "\TAFiles\IMPOUND\2011\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2011\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								Else
									StrOutput.Append(" ERROR  DMV REPORT MISSING")
									StrOutput.Append(vbCrLf)
								End If
							End If
						Else
							' When linked files live outside DBLocation, the same check runs
							' against LinkedFileLoc. The expected path and any copy target still
							' come from TAFiles.
							If File.Exists(LinkedFileLoc & DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION & "DMVReport.txt") Then ' check the Lan for the file 
								Dim ImpoundPath As String = TAFiles(True, "IMPOUND", "", False, AutoNumberMain2) & ImpoundInvoice & "\DMVReport.txt"
								If File.Exists(ImpoundPath) Then
									StrOutput.Append(" OK     DMV Report Linked Properly")
									StrOutput.Append(vbCrLf)
								Else
									File.Copy(LinkedFileLoc & DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION & "DMVReport.txt", TAFiles(True, "IMPOUND", "", True, AutoNumberMain2 & "\" & ImpoundInvoice) & "DMVReport.txt")
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = TAFiles(False, "IMPOUND", "", False, AutoNumberMain2 & "\" & ImpoundInvoice)
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report in Incorrect Location, File Copied & Link Fixed")
									StrOutput.Append(vbCrLf)
								End If
							Else
								' This fallback tries fewer places in a different order: 2010,
								' then 2011, each under both keys, then the flat IMPOUND folder.
								' It has no 2008 or 2009 folders and no top-level key folders.
								If File.Exists(LinkedFileLoc & "\TAFiles\IMPOUND\2010\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2010\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(LinkedFileLoc & "\TAFiles\IMPOUND\2010\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2010\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(LinkedFileLoc & "\TAFiles\IMPOUND\2011\" & AutoNumberMain & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2011\" & AutoNumberMain & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(LinkedFileLoc & "\TAFiles\IMPOUND\2011\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\DMVReport.txt") Then
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\2011\" & AutoNumberMain2 & "\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								ElseIf File.Exists(LinkedFileLoc & "\TAFiles\IMPOUND\" & ImpoundInvoice & "\DMVReport.txt") Then 'look for a file in No_Autonumber sub 
									DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION = "\TAFiles\IMPOUND\" & ImpoundInvoice & "\"
									Save_tbl_LINKED_FILES()
									StrOutput.Append(" FIXED  DMV Report Link Error Found, Link Fixed")
									StrOutput.Append(vbCrLf)
								Else
									StrOutput.Append(" ERROR  DMV REPORT MISSING")
									StrOutput.Append(vbCrLf)
								End If
							End If
						End If
						' Once DBLockedProceed is False, the counter jumps to DSCount so the loop
						' stops after this record.
						If DBLockedProceed = False Then
							CurRecord = DSCount
						End If
					Else
						StrOutput.Append(" OK     No Known DMV Report Linked")
						StrOutput.Append(vbCrLf)
					End If
					CurRecord = CurRecord + 1
					SplashProgress = CurRecord
				End While
				StrOutput.Append("Scan Complete")

				StrOutput.Append(vbCrLf)
				' The file name carries a value from AutoNumberGen(True), and each scan writes a
				' new report into the database folder.
				Dim AutoNumberTime As String = AutoNumberGen(True)
				Using myStream As New StreamWriter(DBLocation & "\DMVScan_" & AutoNumberTime & ".txt")
					myStream.Write(StrOutput.ToString)
					myStream.Close()
				End Using
				' Opens the finished report with the shell's default handler for .txt files.
				System.Diagnostics.Process.Start(DBLocation & "\DMVScan_" & AutoNumberTime & ".txt")
				StrOutput.Remove(0, StrOutput.Length)
				StrOutput = Nothing
			End If
		End If


		TAClosing = False

		' RepairDB runs only after every other stage, so at level 4 it follows the linked-file
		' scan even though its own threshold is 2.
		If parScanLevel >= 2 Then
			RepairDB(DBLocation, False, True)
		End If

		TimerBypass = True
		AppendSB("Database Verified")
		LogGSB()

		' Both pause flags are raised only while the modal box is open and are cleared afterward,
		' the same pattern used around the other message boxes in this method.
		SplashPause = True
		ProcessingPause = True
		MsgBox("Database Verification Complete", MsgBoxStyle.OkOnly, "Verify Database")
		ProcessingPause = False
		SplashPause = False

	End Sub

End Class
