' Handles the buttons on the impound form's miscellaneous tab: attaching, opening, viewing and
' removing linked files, saving commission settings, and adding or editing notes. Each long
' handler increments XProcessCount, starts the progress splash only on the first nesting level,
' and on exit decrements the count, clearing WorkingBit and collecting garbage when it drops to
' zero. Database work in the attach and remove handlers runs inside a retry loop driven by the
' shared DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause fields. Message
' boxes are wrapped in ProcessingPause and SplashPause so other processing holds while the user
' answers.
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Attaches a file picked by the user to the current impound. It adds a new linked-file row,
    ''' copies the file into the impound's invoice folder (renaming it if a file of that name
    ''' already exists there), fills the detail labels, then saves and reloads the linked-files
    ''' dataset and refreshes the list. If the copy fails, the new row is cancelled and the handler
    ''' leaves early.
    ''' </summary>
    Private Sub MSCbtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCbtnAdd.Click
        'See Open Dialog has been opened..

        Using MSCudlgOpen As New OpenFileDialog
            'Open File Dialog
            'open to current directory, check file(s) exists

            MSCudlgOpen.RestoreDirectory = True
            MSCudlgOpen.CheckFileExists = True
            MSCudlgOpen.CheckPathExists = True
            MSCudlgOpen.InitialDirectory = "c:\"
            MSCudlgOpen.Multiselect = False
            MSCudlgOpen.ShowHelp = False
            MSCudlgOpen.Title = "Locate File to Link"

            If MSCudlgOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' XProcessCount counts nested long operations. Only the caller that raises it to 1
                ' starts the splash, and only the one that brings it back to 0 clears WorkingBit.
                WorkingBit = True
                XProcessCount += 1
                Dim USplash As New ClassXProcessing(10)
                If XProcessCount = 1 Then
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    USplash.Start()
                End If

                AppendSB("Begin Open Attachment")

                'Save the FileName to Incode Database after Successful Open
                Dim InvoiceString As String
                Try
                    'new record
                    Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                    ' EndCurrentEdit commits any pending edit on the current row before AddNew
                    ' creates the row that this attachment fills.
                    Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
                Catch ex As System.Exception
                    'not sure how this happened..
                    AppendSB(Me.Name.ToString & ": MSC Add")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

                ' InvoiceString names the invoice folder derived from IMPOUND_START;
                ' CheckInvoiceDir is called next so the target folder exists before any copy.
                InvoiceString = TAFilesAutoNumberGen(Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START)
                'get directory to invoice.IMPOUND_START value, if inv folder not found then create one..
                CheckInvoiceDir("IMPOUND", IMPSQLCriteria, InvoiceString)
                Try
                ' Checks whether a file with the chosen file's name is already in this impound's
                ' folder under IMPSQLCriteria.
                If System.IO.File.Exists(TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & GetFileName(MSCudlgOpen.FileName)) Then ' check for existing file

                    ' If the user picked the file that is already in the target folder, nothing is
                    ' copied and only the label is set. The comparison uses a different fourth
                    ' argument to TAFiles than the existence check above.
                    If TAFiles(True, "IMPOUND", "", False, InvoiceString) & IMPSQLCriteria & "\" = GetDir(MSCudlgOpen.FileName) Then 'if the file is in the right location, don't copy just update the data
                        Me.MSClblLinkedFileNameData.Text = GetFileName(MSCudlgOpen.FileName)
                    Else
                        'create unique filename
                        Dim dupfilestring As New System.Text.StringBuilder
                        ' Builds a time prefix for a name clash. Picked at 14:05:09, "report.pdf"
                        ' is copied as "140509_report.pdf". HH is the 24-hour clock, so no AM/PM
                        ' text appears.
                        Dim PPDateNow As Date = Now 'for some reason when you feed Now to the format adds the am/or pm to the seconds string
                        dupfilestring.Insert(0, Format(PPDateNow, "HH"))
                        dupfilestring.Append(Format(PPDateNow, "mm"))
                        dupfilestring.Append(Format(PPDateNow, "ss"))
                        System.IO.File.Copy(MSCudlgOpen.FileName, TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & dupfilestring.ToString & "_" & GetFileName(MSCudlgOpen.FileName))
                        Me.MSClblLinkedFileNameData.Text = dupfilestring.ToString & "_" & GetFileName(MSCudlgOpen.FileName)
                        ' The StringBuilder is emptied and released after its text has been used
                        ' for both the copy target and the label.
                        dupfilestring.Remove(0, dupfilestring.Length)
                        dupfilestring = Nothing
                    End If
                Else
                    ' With no clash, the file is copied under its own name. File.Copy throws if
                    ' the target exists, which the check above rules out unless the folder changes
                    ' in between.
                    System.IO.File.Copy(MSCudlgOpen.FileName, TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & GetFileName(MSCudlgOpen.FileName))
                    Me.MSClblLinkedFileNameData.Text = GetFileName(MSCudlgOpen.FileName)
                End If
                Catch ex As System.Exception
                    AppendSB(Me.Name.ToString & ": MSC Add (copy)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ' Cancels the row added by AddNew, so a failed copy does not leave an empty
                    ' linked-file record behind.
                    Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").CancelCurrentEdit()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                    ' Exit Sub skips the shared cleanup at the end, so the nesting counter and
                    ' WorkingBit are undone here instead.
                    XProcessCount -= 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        USplash = Nothing
                    End If
                    Exit Sub
                End Try

                ' Location, invoice number and type are written to the detail labels once the file
                ' is in place. The location passes False as TAFiles' first argument, unlike the
                ' copy target.
                Me.MSClblLinkedFileLocationData.Text = TAFiles(False, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\"
                Me.MSClblLinkedFileInvoiceNumberData.Text = IMPSQLCriteria
                Me.MSClblLinkedFileTypeData.Text = "IMPOUND"

                ' Retry loop: each pass saves pending linked-file changes and reloads the dataset.
                ' A lock error waits and retries, any other error ends the loop with
                ' DBLockedProceed False.
                Try
                    'Read Database attachment information
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False
                    While DBLocked
                        Try

                            ' The save runs before Clear and Fill. In the other order, unsaved
                            ' rows in DS_Linked_Files1, including the one added above, would be
                            ' discarded.
                            UpdateLinkedFilesDataSet() 'ClientItem Changes, save them
                            Me.DS_Linked_Files1.Clear()
                            Me.DA_Linked_Files.Fill(Me.DS_Linked_Files1)
                            If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                            DBLocked = False

                        Catch ex As System.Exception
                            ' DBException decides from the message text whether the failure is a
                            ' lock that is worth retrying.
                            If DBException(ex.Message.ToString) Then
                                If DBLockedRetry >= 5 Then
                                    'this is all the retrying we will do.. ASK
                                    AppendSB("Continue to Wait?")
                                    ProcessingPause = True
                                    ' Retry trace: passes one to five log "Retry 1 of 5" through
                                    ' "Retry 5 of 5" and raise DBLockedRetry to 5. The next lock
                                    ' error asks the user. Yes resets the count so another five
                                    ' retries follow, and No stops the loop.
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
                                If DBLockedProceed Then
                                    AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                    ' Before the next attempt the code busy-waits until
                                    ' DBLockedPause becomes False.
                                    DBLockedRetry += 1
                                    'wait DBLOCKCYCLELIMIT Seconds..
                                    While DBLockedPause
                                    End While
                                    ' Setting the pause flag back to True makes the next failed
                                    ' pass wait again.
                                    DBLockedPause = True
                                End If
                            Else
                                AppendSB(Me.Name.ToString & ": MSC Add (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            End If
                        End Try
                    End While
                    'reset
                    DBLocked = True
                    ' These lines restore the lock fields to their starting values so the next
                    ' database operation starts fresh.
                    DBLockedPause = True
                    DBLockedRetry = 0
                Catch ex As System.Exception
                    AppendSB(Me.Name.ToString & ": MSC Add (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

                ' The list is refreshed only when the reload got through. After a refused or
                ' failed retry the user is told changes may not have been saved.
                If DBLockedProceed Then
                    FillFileListView()
                Else
                    ProcessingPause = True
                    MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed")
                End If

                AppendSB("End Open Attachment")
                LogGSB()
                ' Shared exit path, reached on success or after a caught database error. It undoes
                ' the nesting counter set at the start.
                XProcessCount -= 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    USplash = Nothing
                    'refresh the memory from the previous trash
                    GC.Collect()
                End If


            End If

        End Using

    End Sub

    ''' <summary>
    ''' Opens the selected linked file in its default application. It does nothing unless a row is selected:
    ''' SubItems(1) is the file name and SubItems(2) the stored location. Locations are tried in
    ''' order and the first existing file wins.
    ''' </summary>
    Private Sub MSCbtnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCbtnOpen.Click
        ' Open File in Default Application
        If Me.MSClvwFileNameLoc.SelectedItems.Count = 0 Then Exit Sub

        Dim StrFileToOpen As String
        Dim InvoiceString As String = AutoNumberGen(Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START, False)
        If System.IO.File.Exists(DBLocation & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(2).Text & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
            StrFileToOpen = DBLocation & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(2).Text & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
        ElseIf File.Exists(TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
            StrFileToOpen = TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
        ElseIf File.Exists(TAFiles(True, "IMPOUND", "", True) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
            StrFileToOpen = TAFiles(True, "IMPOUND", "", True) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
        Else
            InvoiceString = TAFilesAutoNumberGen(Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START)
            If File.Exists(TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
                StrFileToOpen = TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            Else
                StrFileToOpen = ""
            End If

        End If

        If File.Exists(StrFileToOpen) Then
            Try
                OpenFileForViewing(StrFileToOpen)

            Catch ex As System.Exception
                AppendSB(Me.Name.ToString & ": MSC Open")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
            ProcessingPause = False

        End If

    End Sub

    ''' <summary>
    ''' Removes a linked file. The deletion itself happens in the LinkedFileDelete dialog.
    ''' Afterwards the handler reloads the linked-files dataset under the same lock-retry scheme and
    ''' rebuilds the list.
    ''' </summary>
    Private Sub MSCbtnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCbtnRemove.Click

        ' With no row selected, the user is told and nothing else runs, so the splash and counters
        ' are never touched.
        If Me.MSClvwFileNameLoc.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "Nothing Selected")
            ProcessingPause = False
            Exit Sub
        End If


        ' SubFormLoading and NoEvents are saved, forced True while the dialog is open, then
        ' restored to their earlier values rather than to False.
        Dim vSubFormLoadingHold As Boolean = SubFormLoading
        Dim vNoEventsHold As Boolean = NoEvents
        SubFormLoading = True
        NoEvents = True


        ' RowID takes the text of the selected row's first column and is assigned before the
        ' delete dialog opens.
        RowID = Me.MSClvwFileNameLoc.SelectedItems(0).Text

        Using LinkedFileDelete As New LinkedFileDelete

            LinkedFileDelete.ShowDialog(Me)

        End Using

        SubFormLoading = vSubFormLoadingHold
        NoEvents = vNoEventsHold


        ' The splash and counter start only after the dialog closes, so they cover just the
        ' reload.
        WorkingBit = True
        XProcessCount += 1
        Dim USplash As New ClassXProcessing(10)
        If XProcessCount = 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            USplash.Start()
        End If

        AppendSB("Begin Remove Attachment")
        Try 'to get connection closing

            Try
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                While DBLocked
                    Try

                        ' CheckDBConnection must succeed before the connection is opened and the
                        ' dataset refilled. Otherwise the thrown exception goes to the catch below
                        ' as a database error.
                        If CheckDBConnection(True) = True Then
                            ' The connection is opened only if it is closed, so a connection that
                            ' is kept open is reused.
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            Me.DS_Linked_Files1.Clear()
                            Me.DA_Linked_Files.Fill(Me.DS_Linked_Files1)
                        Else
                            'there is a problem with the DB Connection!
                            Dim DBE As New System.Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                            Throw DBE
                        End If

                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False

                    Catch ex As System.Exception
                        ' A lock error retries as in the attach handler. Any other error is logged
                        ' and rethrown to the outer catch, which shows it to the user.
                        If DBException(ex.Message.ToString) Then
                            If DBLockedRetry >= 5 Then
                                'this is all the retrying we will do.. ASK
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
                            If DBLockedProceed Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                'wait DBLOCKCYCLELIMIT Seconds..
                                While DBLockedPause
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": MSC Remove")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            Throw ex
                        End If
                    Finally
                        ' Runs after every pass, including retries and the rethrow, and closes the
                        ' connection unless KeepDBConnectionOpen asks for it to stay open.
                        If Not KeepDBConnectionOpen Then
                            OleDbConnection1.Close()
                        End If
                    End Try
                End While
                'reset
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As System.Exception
                AppendSB(Me.Name.ToString & ": MSC Remove")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Finally
        End Try

        ' The list view is cleared before refilling so rows for the deleted file do not remain.
        If DBLockedProceed Then
            Me.MSClvwFileNameLoc.Items.Clear()
            FillFileListView()
        Else

        End If

        AppendSB("End Remove Attachment")
        LogGSB()
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            USplash = Nothing
            'refresh the memory from the previous trash
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Saves commission changes. It deletes, adds and saves the commission rows, saves the security
    ''' log and the main dataset, reloads, and then locks the commission controls again.
    ''' </summary>
    Private Sub MSCbtnCommissionSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCbtnCommissionSave.Click


        WorkingBit = True
        XProcessCount += 1
        Dim USplash As New ClassXProcessing(10)
        ' This check uses <= 1, so a count left at 0 or below also starts the splash and
        ' normalises the count to 1.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            USplash.Start()
        End If

        AppendSB("Begin Save Commission")

        Try
            AppendSB("Saving Changes...")
            ' The order matters: old commission rows are deleted before the new ones are added and
            ' saved, and only then is the whole dataset saved and reloaded.
            Delete_tbl_COMMISSION()
            Add_tbl_COMMISSION()
            Save_tbl_COMMISSION()

            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            ' Reload, ComboSelect and DataFill run after saving so the form shows the stored
            ' values, not the edited ones.
            ReloadDataSet()
            ComboSelect()
            DataFill()

            ' If any save step throws, execution jumps to the catch, so these controls stay
            ' enabled and the user can retry.
            MSCtxtCommissionBase.Enabled = False
            MSCtxtCommissionMileage.Enabled = False
            MSCbtnCommissionSave.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False
            ' The custom-rate label is hidden only when the rate-select option is checked.
            ' Otherwise its visibility is left unchanged.
            If MSCradRateSelect.Checked Then
                MSClblCustomRate.Visible = False
            End If

            ' NoEvents is raised only while the modify checkbox is cleared and then restored to
            ' its prior value, so a caller that already had it set keeps it set.
            Dim vNoEventsHold As Boolean = NoEvents
            NoEvents = True
            MSCchkCommissionModify.Checked = False
            NoEvents = vNoEventsHold


        Catch ex As System.Exception
            AppendSB(Me.Name.ToString & ": Save_Commission (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        AppendSB("End Save Commission")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            USplash = Nothing
            'refresh the memory from the previous trash
            GC.Collect()
        End If



    End Sub

    ''' <summary>
    ''' Enables the comments box for typing. Nothing is saved here.
    ''' </summary>
    Private Sub MSCbtnEditComments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCbtnEditComments.Click
        MSCtxtComments.Enabled = True
    End Sub

    ''' <summary>
    ''' Passes the impound key, type "IMP" and action "NEW" through the shared gvNotes fields, opens
    ''' the note editor, then re-reads the notes so the new note appears.
    ''' </summary>
    Private Sub MSCbtnAddNote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MSCbtnAddNote.Click
        'ADD A NOTE!
        gvNotesInvoice = IMPSQLCriteria
        gvNotesType = "IMP"
        gvNotesAction = "NEW"
        Using NewNotes As New NotesAddEdit

            NewNotes.ShowDialog(Me)

        End Using

        ' ParseNotes rebuilds the notes text from IMPSQLCriteria and "IMP" after the dialog
        ' closes, so edits made in it show up here.
        MSCtxtNotes.Text = ParseNotes(IMPSQLCriteria, "IMP")

    End Sub

    ''' <summary>
    ''' Opens the notes list for this impound. Unlike Add Note it sets no gvNotesAction, so whatever
    ''' value was last stored is still there when the dialog opens.
    ''' </summary>
    Private Sub MSCbtnEditNotes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MSCbtnEditNotes.Click
        gvNotesInvoice = IMPSQLCriteria
        gvNotesType = "IMP"
        ' The notes text is re-read after the dialog closes so changes show up here.
        Using EditNotes As New Notes

            EditNotes.ShowDialog(Me)

        End Using
        MSCtxtNotes.Text = ParseNotes(IMPSQLCriteria, "IMP")
    End Sub


    ''' <summary>
    ''' Shows a linked .txt file inside the note editor in its "TXT" mode. Its file search follows
    ''' the same order as the Open button. Any other extension only gets a message.
    ''' </summary>
    Private Sub MSCbtnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCbtnView.Click

        If Me.MSClvwFileNameLoc.SelectedItems.Count = 0 Then Exit Sub
        ' Like compares case-sensitively under the default Option Compare Binary, so "A.TXT" does
        ' not match. Returns first when no row is selected.
        If Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text Like "*.txt" Then

            Dim StrFileToOpen As String
            ' The first attempt uses AutoNumberGen's form of the invoice number. The last fallback
            ' below switches to TAFilesAutoNumberGen's form.
            Dim InvoiceString As String = AutoNumberGen(Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START, False)
            If System.IO.File.Exists(DBLocation & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(2).Text & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
                StrFileToOpen = DBLocation & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(2).Text & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            ElseIf System.IO.File.Exists(TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then

                StrFileToOpen = TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            ElseIf System.IO.File.Exists(TAFiles(True, "IMPOUND", "", True) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
                StrFileToOpen = TAFiles(True, "IMPOUND", "", True) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
            Else
                ' Last fallback: rebuilds InvoiceString with TAFilesAutoNumberGen and looks there.
                ' If it is still not found, the path is left empty.
                InvoiceString = TAFilesAutoNumberGen(Me.DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START)
                If File.Exists(TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text) = True Then
                    StrFileToOpen = TAFiles(True, "IMPOUND", "", True, InvoiceString) & IMPSQLCriteria & "\" & Me.MSClvwFileNameLoc.SelectedItems(0).SubItems(1).Text
                Else
                    StrFileToOpen = ""
                End If

            End If


            ' The mode and the file path are handed to NotesAddEdit through shared fields before
            ' it opens. Unlike Open, no existence check is made here, so an empty path can be
            ' passed.
            gvNotesAction = "TXT"

            gvTempFileURL = StrFileToOpen
            Using ViewTextFile As New NotesAddEdit

                ViewTextFile.ShowDialog(Me)

            End Using

        Else
            ' display message: You can only view text files from within the Tow Administrator. To view other file types, please use the Open button.
            MsgBox("You can only view text files from within the Tow Administrator. To view other file types, please use the Open button.", MsgBoxStyle.OkOnly, "View Text File")

        End If

    End Sub

End Class
