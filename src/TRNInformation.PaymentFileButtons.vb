' Handlers for the payment and attached-file buttons of the transport invoice form. The payment
' Add, Edit and Delete handlers share one pattern. Each raises the XProcessCount/WorkingBit busy
' state, saves the dataset (Add and Edit log a security event first), and opens the matching
' payment dialog only when DBLockedProceed is still True. After the dialog closes, each reloads
' the invoice data and rebuilds the payment list. The attachment Add handler copies a chosen file
' into the invoice's folder and adds a tbl_LINKED_FILES row, retrying on database locks. The Open
' handler looks for an attached file in up to three candidate folders and launches it.
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports TowAPI
Imports TowAdmin.TARoundDown
Imports System.Text
Imports TowAdmin.TowAdminGlobal
Imports TowAdmin.TowAdminData
Imports System.IO
Imports Telerik.WinControls.UI

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds a payment. Security logging and saving run before the TRNPaymentsAdd dialog opens, and
    ''' the dialog is skipped when DBLockedProceed is False afterwards.
    ''' </summary>
    Private Sub BILbtnPaymentAdd_Click(sender As System.Object, e As System.EventArgs) Handles BILbtnPaymentAdd.Click
        WorkingBit = True
        ' XProcessCount counts nested busy operations. Only the outermost one (count 1 after
        ' increment) resets the splash progress and starts XPTrans. A nested call still builds an
        ' XPTrans but never starts it.
        XProcessCount += 1
        Dim XPTrans As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XPTrans.Start()
        End If
        Try
            'Log Security Event
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "STD TOW PAYMENT", "ATTMEPT TO ADD", "NOTHING", "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
            'Update Security Database
            Save_tbl_SECLOG()
            ' Saving here, before the dialog opens, is what sets up the DBLockedProceed check
            ' below. If this throws, the catch only logs and reports, and the method carries on.
            SaveDataSet()

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": BIL PaymentAdd")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed is not reset in this method. Its value is whatever the preceding save
        ' steps left.
        If DBLockedProceed = True Then
            'PROCEED
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        ' Undo the busy count. Only when it drops back to zero are WorkingBit cleared and XPTrans
        ' released. Clamping to zero keeps an unbalanced decrement from going negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XPTrans = Nothing
            GC.Collect()
        End If
        If DBLockedProceed = True Then
            ' SubFormLoading and NoEvents are saved and forced True while the modal dialog runs,
            ' then restored to their prior values once it closes.
            Dim SubFormLoadingTemp As Boolean = SubFormLoading
            Dim NoEventsTemp As Boolean = NoEvents
            SubFormLoading = True
            NoEvents = True
            Dim MyChild As New TRNPaymentsAdd(IMPlblCompanyNameData.Text)
            MyChild.ShowDialog(Me)
            SubFormLoading = SubFormLoadingTemp
            NoEvents = NoEventsTemp
            ReloadDataSet()
            ' Single quotes in the invoice number are doubled so the value stays inside the SQL
            ' literal. For example, O'NEIL becomes O''NEIL.
            Load_qry_TRANSPORT_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
            ' NoEventsTemp is reused to hold the already-restored NoEvents. This keeps FieldPrep
            ' running with NoEvents True while the caller's value comes back afterwards.
            NoEventsTemp = NoEvents
            NoEvents = True
            FieldPrep()
            NoEvents = NoEventsTemp
            ' The list is cleared before refilling so rows from before the dialog are not
            ' duplicated.
            BILlvwPayments.Items.Clear()
            FillPaymentListView()
        End If
        LogGSB()
    End Sub


    ''' <summary>
    ''' Edit follows the same sequence as Add, but it requires a selected payment, whose text is
    ''' logged as the ID.
    ''' </summary>
    Private Sub BILbtnPaymentEdit_Click(sender As System.Object, e As System.EventArgs) Handles BILbtnPaymentEdit.Click
        ' With nothing selected, the handler only shows a message and touches no busy state.
        If BILlvwPayments.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to edit", MsgBoxStyle.OkOnly, "No payment selected")
        Else
            WorkingBit = True
            XProcessCount += 1
            Dim XPTrans As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XPTrans.Start()
            End If
            Try
                'Log Security Event
                GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "STD TOW PAYMENT", "ATTEMPT TO EDIT", "ID:" & BILlvwPayments.SelectedItems(0).Text, "tbl_PAYMENTS_TRANSPORT", TRNSQLCriteria)
                'Update Security Database
                Save_tbl_SECLOG()
                SaveDataSet()

            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": BIL PaymentEdit")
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
                'PROCEED
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XPTrans = Nothing
                GC.Collect()
            End If
            If DBLockedProceed = True Then
                Dim SubFormLoadingTemp As Boolean = SubFormLoading
                Dim NoEventsTemp As Boolean = NoEvents
                SubFormLoading = True
                NoEvents = True
                ' RowID is set from the selected list item's text before the TRNPaymentsEdit
                ' dialog is constructed.
                RowID = BILlvwPayments.SelectedItems(0).Text
                Dim MyChild As New TRNPaymentsEdit
                MyChild.ShowDialog(Me)
                SubFormLoading = SubFormLoadingTemp
                NoEvents = NoEventsTemp
                ReloadDataSet()
                Load_qry_TRANSPORT_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
                NoEventsTemp = NoEvents
                NoEvents = True
                FieldPrep()
                NoEvents = NoEventsTemp
                BILlvwPayments.Items.Clear()
                FillPaymentListView()
            End If
            LogGSB()
        End If
    End Sub

    ''' <summary>
    ''' Delete follows the Add/Edit sequence. Unlike those two, it writes no security log entry of
    ''' its own before saving, and it does not save or force SubFormLoading around its dialog.
    ''' </summary>
    Private Sub BILbtnPaymentDelete_Click(sender As System.Object, e As System.EventArgs) Handles BILbtnPaymentDelete.Click
        If BILlvwPayments.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "No payment selected")
        Else
            WorkingBit = True
            XProcessCount += 1
            Dim XPTrans As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XPTrans.Start()
            End If
            Try
                'Update Security Database
                Save_tbl_SECLOG()
                SaveDataSet()
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": BIL PaymentDelete")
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
                'PROCEED
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XPTrans = Nothing
                GC.Collect()
            End If
            If DBLockedProceed = True Then
                ' The selected item is read again after the save, so the ID passed through RowID
                ' is the one still selected at this point.
                RowID = BILlvwPayments.SelectedItems(0).Text
                Dim MyChild As New TRNPaymentsDelete
                MyChild.ShowDialog(Me)
                ReloadDataSet()
                Load_qry_TRANSPORT_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
                ' NoEvents is forced True only around FieldPrep here, not around the dialog.
                Dim NoEventsTemp As Boolean = NoEvents
                NoEvents = True
                FieldPrep()
                NoEvents = NoEventsTemp
                BILlvwPayments.Items.Clear()
                FillPaymentListView()
            End If
            LogGSB()
        End If
    End Sub
    ''' <summary>
    ''' Links a file to this invoice. The user picks one file, the handler copies it into the
    ''' invoice's transport folder (renaming it on a name clash), then writes a tbl_LINKED_FILES row
    ''' with lock retries and refreshes the file list.
    ''' </summary>
    Private Sub MSCbtnAdd_Click(sender As System.Object, e As System.EventArgs) Handles MSCbtnAdd.Click
        Dim openFile1 = New OpenFileDialog()
        openFile1.RestoreDirectory = True
        openFile1.CheckFileExists = True
        openFile1.CheckPathExists = True
        openFile1.InitialDirectory = "c:\"
        openFile1.Multiselect = False
        openFile1.ShowHelp = False
        openFile1.Title = "Locate File to Link"
        ' Cancelling the file dialog skips everything, including the busy counter.
        If openFile1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            WorkingBit = True
            XProcessCount += 1
            Dim XPTrans As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XPTrans.Start()
            End If
            AppendSB("Begin Open Attachment")
            Try
                ' Any pending edit is committed, then AddNew starts a fresh tbl_LINKED_FILES row.
                ' That row is cancelled in the copy-failure catch below.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": MSC Add")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' The folder key comes from TOW_START of the first tbl_TRANSPORTS row, so at least one
            ' row must be loaded.
            Dim AutoNumberResult As String = TAFilesAutoNumberGen(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START)
            ' Called before any copy into the invoice folder.
            CheckInvoiceDir("TRANSPORT", TRNSQLCriteria, AutoNumberResult)
            Try
                ' The destination is the TAFiles base path, then the invoice number, then the
                ' selected file's name.
                If File.Exists(TAFiles(True, "TRANSPORT", "", True, AutoNumberResult) & TRNSQLCriteria & "\" & GetFileName(openFile1.FileName)) Then
                    ' The path built with the fourth argument False is compared to the selected
                    ' file's own directory. When they match, the user picked the file that is
                    ' already in the invoice folder, so it is linked without copying.
                    If TAFiles(True, "TRANSPORT", "", False, AutoNumberResult) & TRNSQLCriteria & "\" = GetDir(openFile1.FileName) Then
                        FileSelect = GetFileName(openFile1.FileName)
                        MSClblLinkedFileNameData.Text = FileSelect
                    Else
                        'another file already has the same name
                        Dim AutoNumberTime As New StringBuilder
                        ' The clash prefix is the current time as HHmmss. For example, report.pdf
                        ' picked at 14:05:09 is copied as 140509_report.pdf. Two clashes within
                        ' the same second would produce the same name, and File.Copy would throw.
                        AutoNumberTime.Insert(0, Format(Now(), "HH"))
                        AutoNumberTime.Append(Format(Now(), "mm"))
                        AutoNumberTime.Append(Format(Now(), "ss"))
                        FileSelect = AutoNumberTime.ToString & "_" & GetFileName(openFile1.FileName)
                        ' File.Copy is called without overwrite, so an existing target raises an
                        ' exception that is handled by the catch below.
                        File.Copy(openFile1.FileName, TAFiles(True, "TRANSPORT", "", True, AutoNumberResult) & TRNSQLCriteria & "\" & AutoNumberTime.ToString & "_" & GetFileName(openFile1.FileName))
                        MSClblLinkedFileNameData.Text = AutoNumberTime.ToString & "_" & GetFileName(openFile1.FileName)
                    End If
                Else
                    'file name is not already in use
                    FileSelect = GetFileName(openFile1.FileName)
                    File.Copy(openFile1.FileName, TAFiles(True, "TRANSPORT", "", True, AutoNumberResult) & TRNSQLCriteria & "\" & GetFileName(openFile1.FileName))
                    MSClblLinkedFileNameData.Text = FileSelect
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": MSC Add (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
                ' On a copy failure, the new linked-file row is cancelled and the busy count is
                ' undone before leaving. Nothing is written to the database.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").CancelCurrentEdit()
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    XPTrans = Nothing
                    GC.Collect()
                End If
                Exit Sub
            End Try
            ' The location label is built with TAFiles' first argument False, whereas the copy
            ' destination above uses True.
            MSClblLinkedFileLocationData.Text = TAFiles(False, "TRANSPORT", "", True, AutoNumberResult) & TRNSQLCriteria & "\"
            MSClblLinkedFileInvoiceNumberData.Text = TRNSQLCriteria
            MSClblLinkedFileTypeData.Text = "TRANSPORT"

            Try

                ' These four flags drive the retry loop. DBLocked keeps looping, DBLockedProceed
                ' records overall success, DBLockedFail marks a give-up, and DBLockedRetry counts
                ' attempts since the last prompt.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked = True
                    Try
                        UpdateLinkedFilesDataSet()
                        ' After the update succeeds, the dataset is cleared and refilled from
                        ' DA_Linked_Files, so the list shows what the database holds.
                        DS_Linked_Files1.Clear()
                        DA_Linked_Files.Fill(DS_Linked_Files1)
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        ' Only exceptions that DBException classifies as lock-related are retried.
                        ' Any other error ends the loop at once, with DBLockedProceed False.
                        If DBException(ex.Message.ToString) = True Then
                            ' After five lock failures the user is asked whether to keep waiting.
                            ' Yes resets the count to 0, so the messages start again at "Retry 1
                            ' of 5". No stops the loop.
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Busy-waits until DBLockedPause turns False, then sets it True
                                ' again for the next attempt.
                                While DBLockedPause = True
                                    'do nothing
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString + ": MSC Add (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                End While
                ' The flags are restored to their idle values after the loop, whatever its
                ' outcome. DBLockedProceed is left as set.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": MSC Add (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' The file list is refreshed only when the save went through. Otherwise the user is
            ' warned that changes may not be saved.
            If DBLockedProceed = True Then
                FillFileListView()
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If

            AppendSB("End Open Attachment")
            LogGSB()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XPTrans = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the selected attachment with the system's default handler. Column 1 of the selected
    ''' list item is taken as the file name.
    ''' </summary>
    Private Sub MSCbtnOpen_Click(sender As System.Object, e As System.EventArgs) Handles MSCbtnOpen.Click
        If MSClvwFileNameLoc.SelectedItems.Count > 0 Then
            Dim FilePath As String
            ' Two folder keys are derived from the same TOW_START, one from AutoNumberGen and one
            ' from TAFilesAutoNumberGen, so a file can be found under either naming scheme.
            Dim AutoNumberResult As String = AutoNumberGen(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START, False)
            Dim AutoNumberResultFiles As String = TAFilesAutoNumberGen(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START)
            ' Candidates are tried in order: the AutoNumberGen folder, then the
            ' TAFilesAutoNumberGen folder, then the TAFiles path built without a fifth argument.
            ' The first existing path wins.
            If File.Exists(TAFiles(True, "TRANSPORT", "", True, AutoNumberResult) & TRNSQLCriteria & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) Then
                FilePath = TAFiles(True, "TRANSPORT", "", True, AutoNumberResult) & TRNSQLCriteria & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            ElseIf File.Exists(TAFiles(True, "TRANSPORT", "", True, AutoNumberResultFiles) & TRNSQLCriteria & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) Then
                FilePath = TAFiles(True, "TRANSPORT", "", True, AutoNumberResultFiles) & TRNSQLCriteria & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            ElseIf File.Exists(TAFiles(True, "TRANSPORT", "", True) & TRNSQLCriteria & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) Then
                FilePath = TAFiles(True, "TRANSPORT", "", True) & TRNSQLCriteria & "\" & MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            Else
                ' An empty path makes the File.Exists check below False, which leads to the "File
                ' Not Found" message.
                FilePath = ""
            End If
            If File.Exists(FilePath) Then
                Try
                    ' Process.Start hands the path to the shell, so any launch failure (such as no
                    ' associated program) is caught and reported rather than crashing the form.
                    System.Diagnostics.Process.Start(FilePath)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": MSC Open")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Else
                ProcessingPause = True
                MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
                ProcessingPause = False
            End If
        Else
            MsgBox("Please select a file to open.", MsgBoxStyle.OkOnly, "Nothing Selected")
        End If
    End Sub
End Class
