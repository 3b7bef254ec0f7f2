' Handles the dispatch form's buttons for five jobs: the mileage calculator, reactivating a
' completed dispatch, saving a dispatch as a template, and adding, opening, removing and importing
' files linked to the dispatch. Most long-running handlers set WorkingBit and increment the shared
' XProcessCount. Only the call that brings the count to 1 starts its ClassXProcessing, so nested
' work shares one progress display, and the matching decrement clears WorkingBit when the count
' returns to zero. Dialogs exchange data through shared variables that are set before ShowDialog
' and read or reset after it returns. Linked-file writes run inside a retry loop driven by
' DBLocked, DBLockedRetry and DBLockedProceed, and later steps check DBLockedProceed before
' refreshing the list.
Partial Public Class DSPInformation
    Inherits System.Windows.Forms.Form

#Region " Dispatch: Billing "

    ''' <summary>
    ''' Copies the shown dispatch's pickup and drop address, the distance and rate text boxes and
    ''' EXTRA_MILES into the gvGPS shared variables, opens CalculatorMileage modally, then writes
    ''' the results back only if the dialog accepted them.
    ''' </summary>
    Private Sub BILbtnMileageCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BILbtnMileageCalc.Click

        ' Every read indexes the table by the binding context's Position, so the values come from
        ' the row the form currently shows rather than from row 0.
        gvGPSStartStreet = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).PICKUP_ADDRESS
        gvGPSStartCity = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).PICKUP_CITY
        gvGPSStartZip = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).PICKUP_ZIP
        gvGPSEndStreet = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).DROP_ADDRESS
        gvGPSEndCity = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).DROP_CITY
        gvGPSEndZip = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).DROP_ZIP

        ' The text box strings are passed as they are, with no numeric check at this point.
        gvGPSDistUnloaded = BILtxtPickupDist.Text
        gvGPSDistLoaded = BILtxtDropDist.Text
        gvGPSDistTotal = DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).EXTRA_MILES

        gvGPSRateUnloaded = BILtxtPickupRate.Text
        gvGPSRateLoaded = BILtxtDropRate.Text
        gvGPSRateFlat = BILtxtDailyRate.Text

        Dim oGps As New CalculatorMileage
        With oGps
            .ShowDialog(Me)
            ' Acceptance is signalled by gvGPSStartStreet holding "SAVE" when the dialog closes;
            ' any other value counts as a cancel and nothing on the form or row changes.
            If gvGPSStartStreet = "SAVE" Then
                ' The single gvGPSDistTotal value goes into both EXTRA_MILES and TOTAL_DISTANCE,
                ' so after a save the two fields are equal.
                DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).EXTRA_MILES = gvGPSDistTotal
                DS_tbl_DISPATCH1.tbl_DISPATCH.Item(BindingContext.Item(DS_tbl_DISPATCH1, "tbl_DISPATCH").Position).TOTAL_DISTANCE = gvGPSDistTotal
                BILtxtPickupDist.Text = gvGPSDistUnloaded
                BILtxtDropDist.Text = gvGPSDistLoaded
                BILtxtPickupRate.Text = gvGPSRateUnloaded
                BILtxtDropRate.Text = gvGPSRateLoaded
                BILtxtDailyRate.Text = gvGPSRateFlat
                gvGPSStartStreet = ""
            End If
            ' This reset runs after both save and cancel, so the next opening of the calculator
            ' starts without stale addresses; text values go back to empty and numeric values to
            ' "0".
            gvGPSStartStreet = ""
            gvGPSStartCity = ""
            gvGPSStartZip = ""
            gvGPSEndStreet = ""
            gvGPSEndCity = ""
            gvGPSEndZip = ""
            gvGPSDistUnloaded = "0"
            gvGPSDistLoaded = "0"
            gvGPSDistTotal = "0"
            gvGPSRateUnloaded = "0"
            gvGPSRateLoaded = "0"
            gvGPSRateFlat = "0"
        End With
    End Sub

#End Region

#Region " Dispatch: General/Reactivates a completed Dispatch "

    ''' <summary>
    ''' Clears the completion flag on the dispatch, saves it and closes the form.
    ''' </summary>
    Private Sub btnReactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReactivate.Click

        WorkingBit = True

        XProcessCount = XProcessCount + 1
        Dim XProcessing As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1

            XProcessing.Start()
        End If

        ' Every branch, including Case Else, clears DISPATCH_COMPLETE on row 0 of tbl_DISPATCH, so
        ' the outcome is the same for any SQL_DatabaseType.
        Select Case SQL_DatabaseType
            Case "MDE"
                DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = False
            Case "SQL"
                DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = False
            Case Else
                DS_tbl_DISPATCH1.tbl_DISPATCH(0).DISPATCH_COMPLETE = False
        End Select
        ' Save_tbl_DISPATCH is called with no Try block in this handler.
        Save_tbl_DISPATCH()

        XProcessCount = XProcessCount - 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            XProcessing = Nothing
            GC.Collect()
        End If

        ' The form closes after the save whether or not the progress counter reached zero.
        Me.Close()

    End Sub

#End Region

#Region " Template: Save "

    ''' <summary>
    ''' Saves the dispatch, its RC data and runs TDSync. When DBLockedProceed is True it then asks
    ''' for a template name and opens BulkUpdates in template mode.
    ''' </summary>
    Private Sub TRNbtnSaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTemplate.Click

        WorkingBit = True

        XProcessCount = XProcessCount + 1
        Dim XProcessing As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1

            XProcessing.Start()
        End If

        ' The steps run in the order dispatch table, RC data, TDSync; an exception at any step
        ' skips the remaining ones and is logged and shown.
        Try

            Save_tbl_DISPATCH()
            Save_tbl_RC_DATA()
            TDSync()

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": DSP SaveTemplate")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are True only while the modal error box is open and
            ' are cleared as soon as it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is not set in this handler, so this check relies on the value left by
        ' the save routines or earlier code.
        If DBLockedProceed Then
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        XProcessCount = XProcessCount - 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            XProcessing = Nothing
            GC.Collect()
        End If

        ' Template creation runs only after the progress counter has been released, so the input
        ' box and BulkUpdates open outside the busy state.
        If DBLockedProceed Then
            TemplateName = ""
            ' InputBox returns an empty string both when the user cancels and when nothing is
            ' typed, so both cases end at the "No name" message.
            TemplateName = InputBox("Please enter a name for the new template:", "New Template From Invoice")

            If TemplateName = "" Then
                MsgBox("No name was entered, template not created.", MsgBoxStyle.OkOnly, "Missing Template Name")
            Else
                ' CreateTemplate, TemplateType "DSP" and TemplateBUSQL (this dispatch's criteria)
                ' are set before BulkUpdates opens; afterwards CreateTemplate and TemplateType are
                ' cleared, while TemplateBUSQL keeps its value.
                CreateTemplate = True
                TemplateType = "DSP"
                TemplateBUSQL = DSPSQLCriteria

                With New BulkUpdates
                    .ShowDialog(Me)
                    SubFormLoading = False
                    CreateTemplate = False
                    TemplateType = ""
                End With
            End If

        End If


        ' LogGSB runs at the end of every path through this handler.
        LogGSB()
    End Sub

#End Region

#Region " TOW: File Locations Tab "

    ''' <summary>
    ''' Lets the user pick one file, copies it into this dispatch's folder, adds a tbl_LINKED_FILES
    ''' row for it, saves with lock retries and refreshes the file list.
    ''' </summary>
    Private Sub TOWbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOWbtnAdd.Click

        Dim fdFileToLink As New OpenFileDialog
        With fdFileToLink
            ' Set the dialog box property.
            .RestoreDirectory = True
            .CheckFileExists = True
            .CheckPathExists = True
            ' RestoreDirectory set to True puts the process's current directory back after the
            ' dialog, so choosing a file here does not change relative paths elsewhere.
            .InitialDirectory = "c:\"
            .Multiselect = False
            .ShowHelp = False
            .Title = "Locate File to Link"
            ' Call ShowDialog()
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' The busy state starts only after the user confirms a file; cancelling the dialog
                ' leaves WorkingBit and XProcessCount untouched.
                WorkingBit = True

                XProcessCount = XProcessCount + 1
                Dim XProcessing As New ClassXProcessing(10)

                If XProcessCount <= 1 Then
                    XProcessCount = 1

                    SplashProgressMax = 100
                    SplashProgress = 1

                    XProcessing.Start()
                End If

                ' SupportID comes from PICKUP_TIME_ACTUAL on row 0 and is passed to both
                ' CheckInvoiceDir and TAFiles, so the folder check and the copy target use the
                ' same value.
                Dim SupportID As String = TAFilesAutoNumberGen(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_TIME_ACTUAL)
                CheckInvoiceDir("DSP", DSPSQLCriteria, SupportID)

                Dim uploadfile As String
                ' On a name clash the copy gets an HHmmss_ prefix. For example, report.pdf added
                ' at 14:05:09 becomes 140509_report.pdf. A second clash within the same second
                ' still collides, and File.Copy without overwrite throws then.
                Try
                ' The copy target is TAFiles(True, ...) followed by DSPSQLCriteria as a subfolder,
                ' so each dispatch's files sit in their own folder named by its criteria.
                If System.IO.File.Exists(TAFiles(True, "DSP", "", True, SupportID) & DSPSQLCriteria & "\" & GetFileName(.FileName)) Then
                    Dim sbTimeString As New System.Text.StringBuilder
                    Dim dtDate As System.DateTime = Now
                    ' Inserting at index 0 of the empty builder acts like an append, giving six
                    ' digits of hours, minutes and seconds.
                    sbTimeString.Insert(0, Format(dtDate, "HH"))
                    sbTimeString.Append(Format(dtDate, "mm"))
                    sbTimeString.Append(Format(dtDate, "ss"))
                    System.IO.File.Copy(.FileName, TAFiles(True, "DSP", "", True, SupportID) & DSPSQLCriteria & "\" & sbTimeString.ToString & "_" & GetFileName(.FileName))
                    uploadfile = sbTimeString.ToString & "_" & GetFileName(.FileName)
                Else
                    System.IO.File.Copy(.FileName, TAFiles(True, "DSP", "", True, SupportID) & DSPSQLCriteria & "\" & GetFileName(.FileName))
                    uploadfile = GetFileName(.FileName)
                End If
                Catch ex As Exception
                    ' On a failed copy the handler logs, shows the error, releases the progress
                    ' counter and exits before any row is added.
                    AppendSB(Me.Name.ToString + ": MSC Add (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False

                    XProcessCount = XProcessCount - 1

                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False

                        XProcessing = Nothing
                        GC.Collect()
                    End If
                    Exit Sub
                End Try

                ' The row stores the folder from TAFiles(False, ...) plus the criteria and a
                ' trailing backslash separately from the file name, so the prefixed name is
                ' recorded when a clash occurred.
                DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(DSPSQLCriteria, TAFiles(False, "DSP", "", True, SupportID) & DSPSQLCriteria & "\", uploadfile, "DSP")

                ' All lock flags are reset before the loop; DBLocked stays True until a save and
                ' reload succeed or the loop is abandoned.
                Try
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False

                    Do While DBLocked

                        Try
                            ' The reload follows the save so the in-memory table matches what the
                            ' database now holds.
                            Save_tbl_LINKED_FILES()

                            Load_tbl_LINKED_FILES()

                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If

                            DBLocked = False
                        Catch ex As Exception

                            ' Only errors that DBException classes as lock errors are retried; any
                            ' other error ends the loop at once with DBLockedProceed False.
                            If DBException(ex.Message.ToString) Then
                                ' Example: lock errors bump DBLockedRetry from 0 to 5 over five
                                ' attempts; the sixth lock error, seen with DBLockedRetry at 5,
                                ' asks the user. Yes resets the count to 0 for five more tries, No
                                ' ends the loop.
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
                                    AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                    DBLockedRetry = DBLockedRetry + 1
                                    ' This loop keeps running until DBLockedPause becomes False;
                                    ' nothing in this handler clears it, so the wait ends only
                                    ' when other code does.
                                    Do While DBLockedPause
                                        'Wait
                                    Loop
                                    ' The pause flag is raised again so the next retry waits as
                                    ' well.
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
                    Loop
                    ' The flags go back to their idle values so the next retry loop starts from a
                    ' known state.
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
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

                ' The list is refreshed only when the save went through; otherwise the user is
                ' told updates may not be saved, while the copied file stays in the folder.
                If DBLockedProceed Then
                    FillFileListView()
                Else
                    ProcessingPause = True
                    MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", vbOKOnly, "Update Database Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed")
                End If

                XProcessCount = XProcessCount - 1

                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False

                    XProcessing = Nothing
                    GC.Collect()
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds the path from LinkedFileLoc, subitem 2 and subitem 1 of the selection.
    ''' SelectedItems(0) needs an item selected; the handler exits with a message when none is.
    ''' </summary>
    Private Sub TOWbtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOWbtnOpen.Click

        If TOWlvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to open", MsgBoxStyle.OkOnly, "Nothing Selected")
            Exit Sub
        End If

        ' For example, LinkedFileLoc "D:\Files", subitem 2 "Folder" and subitem 1 "a.pdf" give
        ' D:\Files\Folder\a.pdf.
        Dim Location As String = LinkedFileLoc & "\" & _
                                 TOWlvwFileNameLoc.SelectedItems(0).SubItems(2).Text & "\" & _
                                 TOWlvwFileNameLoc.SelectedItems(0).SubItems(1).Text
        ' A missing file only prompts the user to re-link it; errors from OpenFileForViewing are
        ' logged and shown without closing anything.
        If System.IO.File.Exists(Location) Then
            Try
                OpenFileForViewing(Location)
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": MSC Open")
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
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", vbOKOnly, "File Not Found")
            ProcessingPause = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared RowID from the first column of the selected item and opens LinkedFileDelete;
    ''' this handler itself only reloads tbl_LINKED_FILES and refreshes the list after the dialog
    ''' closes.
    ''' </summary>
    Private Sub TOWbtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOWbtnRemove.Click

        If TOWlvwFileNameLoc.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "Nothing Selected")
            Exit Sub
        End If

        'Delete Linked File
        RowID = TOWlvwFileNameLoc.SelectedItems(0).Text

        With New LinkedFileDelete
            .ShowDialog(Me)
            SubFormLoading = False

            ' The busy state starts after the dialog closes, whatever the user chose in it.
            WorkingBit = True

            XProcessCount = XProcessCount + 1
            Dim XProcessing As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1

                SplashProgressMax = 100
                SplashProgress = 1

                XProcessing.Start()
            End If

            Try
                Try
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False

                    '  Open the connection.
                    If OleDbConnection1.State <> System.Data.ConnectionState.Open Then OleDbConnection1.Open()

                    Do While DBLocked

                        Try

                            Load_tbl_LINKED_FILES()

                            If DBLockedRetry > 0 Then
                                AppendSB("Lock Resolved, Access Success")
                            End If

                            DBLocked = False
                        Catch ex As Exception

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
                                End If

                                If DBLockedProceed = True Then
                                    AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                    DBLockedRetry = DBLockedRetry + 1
                                    Do While DBLockedPause
                                        'Wait
                                    Loop
                                    DBLockedPause = True
                                End If
                            Else
                                AppendSB(Me.Name.ToString + ": MSC Remove (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                                ' Unlike the add handler, a non-lock error is rethrown here so the
                                ' outer Catch shows it to the user.
                                Throw ex
                            End If
                        End Try
                    Loop
                    DBLocked = True
                    DBLockedPause = True
                    DBLockedRetry = 0
                Catch ex As Exception
                    AppendSB(Me.Name.ToString + ": MSC Remove (2)")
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
                ' Because this sits in Finally, the close also happens after errors shown by the
                ' inner Catch.
                If Not KeepDBConnectionOpen Then
                    OleDbConnection1.Close()
                End If
            End Try

            ' The list view is emptied before refilling so removed entries disappear from it.
            If DBLockedProceed Then
                TOWlvwFileNameLoc.Items.Clear()
                FillFileListView()
            End If

            XProcessCount = XProcessCount - 1

            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False

                XProcessing = Nothing
                GC.Collect()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies linked-file rows from a chosen billing account and/or property account onto this
    ''' dispatch, then saves, reloads and refreshes the list.
    ''' </summary>
    Private Sub TOWbtnLoadLF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOWbtnLoadLF.Click
        ' The handler does nothing while SubFormLoading is True.
        If SubFormLoading Then
            Exit Sub
        End If

        WorkingBit = True

        XProcessCount = XProcessCount + 1
        Dim XProcessing As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1

            SplashProgressMax = 100
            SplashProgress = 1

            XProcessing.Start()
        End If

        Dim NewRow As Integer
        Dim Loop1 As Integer
        Dim resultsbit As Boolean = False
        Try

            If TOWchkLoadCAM.Checked And TOWcboLoadCAM.Text <> "" Then
                ' Single quotes are doubled so a name such as Joe's becomes Joe''s and stays a
                ' valid SQL string literal.
                Call Load_CAMPAM_tbl_BILLING("SELECT " + FieldList_tbl_BILLING() + " FROM tbl_BILLING WHERE BILLING_NAME = '" + Replace(TOWcboLoadCAM.Text, "'", "''") + "'")
                If Me.BindingContext.Item(DS_tbl_BILLING3, "tbl_BILLING").Count > 0 Then
                    resultsbit = True
                    ' Only the first matching billing row's BILLING_CODE is used, and files are
                    ' found by matching it against LINKED_FILE_INVOICE_NUMBER.
                    Call Load_CAMPAM_tbl_LINKED_FILES("SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" + Replace(DS_tbl_BILLING3.tbl_BILLING(0).BILLING_CODE.ToString, "'", "''") + "'")

                    NewRow = Me.BindingContext.Item(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count
                    Loop1 = 0
                    Do While Loop1 < NewRow
                        ' Each found row is re-added under this dispatch's criteria with type
                        ' "DSP", keeping the same location and file name, so the new rows point at
                        ' the existing files rather than copying them.
                        DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(DSPSQLCriteria, DS_tbl_LINKED_FILES2.tbl_LINKED_FILES(Loop1).LINKED_FILE_LOCATION, DS_tbl_LINKED_FILES2.tbl_LINKED_FILES(Loop1).LINKED_FILE_NAME, "DSP")
                        Loop1 = Loop1 + 1
                    Loop
                End If
            End If
            ' This check is independent of the billing one; with both boxes ticked, both sets of
            ' rows are added, and DS_tbl_LINKED_FILES2 is reloaded in between.
            If TOWchkLoadPAM.Checked And TOWcboLoadPAM.Text <> "" Then
                Call Load_CAMPAM_tbl_PROPERTY("SELECT " + FieldList_tbl_PROPERTY() + " FROM tbl_PROPERTY WHERE PROPERTY_NAME = '" + Replace(TOWcboLoadPAM.Text, "'", "''") + "'")
                If Me.BindingContext.Item(DS_tbl_PROPERTY3, "tbl_PROPERTY").Count > 0 Then
                    resultsbit = True
                    Call Load_CAMPAM_tbl_LINKED_FILES("SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" + Replace(DS_tbl_PROPERTY3.tbl_PROPERTY(0).PROPERTY_ACCOUNT_NUMBER.ToString, "'", "''") + "'")

                    NewRow = Me.BindingContext.Item(DS_tbl_LINKED_FILES2, "tbl_LINKED_FILES").Count
                    Loop1 = 0
                    Do While Loop1 < NewRow
                        DS_tbl_LINKED_FILES1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(DSPSQLCriteria, DS_tbl_LINKED_FILES2.tbl_LINKED_FILES(Loop1).LINKED_FILE_LOCATION, DS_tbl_LINKED_FILES2.tbl_LINKED_FILES(Loop1).LINKED_FILE_NAME, "DSP")
                        Loop1 = Loop1 + 1
                    Loop
                End If
            End If

            ' resultsbit is True once any account was found, even one with no files; the save here
            ' runs without the lock retry loop used by the add and remove handlers.
            If resultsbit = True Then
                Call Save_tbl_LINKED_FILES()
                Call Load_tbl_LINKED_FILES()
                FillFileListView()
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": LoadFiles")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("The files you requested could not be retrieved.", MsgBoxStyle.OkOnly, "Load Files from Account Managers")
            SplashPause = False
            ProcessingPause = False
        End Try

        XProcessCount = XProcessCount - 1

        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            XProcessing = Nothing
            GC.Collect()
        End If

        ' NoEvents is cleared at the end of every run that gets past the SubFormLoading check.
        NoEvents = False

    End Sub

#End Region

End Class
