Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' This form restores TowAdmin.mde in DBLocation from the last backup recorded in the registry or
''' from a file picked in the list. It keeps a time-stamped undo copy under BACKUP\UNDORSTR.
''' </summary>
Public Partial Class RestoreDB
    Private Sub RestoreDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPath As String

        ' This Sub handles the initial load of the window

        ' Indicate that we are loading this window
        SubFormLoading = True

        ' Set the radio buttons
        RESradLastKnown.Checked = True
        'Read the information from the registry and show it in the window
        ReadRegistry(CompanyName1 & CompanyName2)
        ' Create a backup directory if one doesn't exist
        strPath = TAFiles(True, "BACKUP\AUTO", "", True)
        If Directory.Exists(strPath) = False Then
            Directory.CreateDirectory(strPath)
        End If
        ' Create a backup directory if one doesn't exist
        strPath = TAFiles(True, "BACKUP\UNDORSTR", "", True)
        ' The undo folder must exist before Begin Restore copies into it, since File.Copy does not
        ' create folders.
        If Directory.Exists(strPath) = False Then
            Directory.CreateDirectory(strPath)
        End If
        ' Indicate that we are done loading this window
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' This Sub shows the last known backup from the BackupFileLoc and BackupFileName registry
    ''' values. With no key, no location or no file, it shows "No backup DB found", disables the
    ''' terms box and unchecks the last-known option.
    ''' </summary>
    Friend Sub ReadRegistry(ByVal CoName As String)
        ' This Sub reads the information from the registry and fills out on the window the date and time of the last known backup

        Dim objRegKey As Microsoft.Win32.RegistryKey = Nothing
        Dim strbackupfile() As String
        Dim strfilename As String
        Dim datefile As Date

        ' Open the registry key for this company.  Make it write-able
        Try
            ' The key is opened writable, so an account without write access to it raises an
            ' exception that ends in the Catch below. A missing key returns Nothing.
            objRegKey = Registry.LocalMachine.OpenSubKey("Software\TALVETIA\TowAdmin\" & CoName, True)

            If IsNothing(objRegKey) Then
                RESlblBackupDate.Text = "No backup DB found"
                RESchkTerms.Enabled = False
                RESradLastKnown.Checked = False
            Else
                ' If the key is missing or blank, show the user that we have no backup information
                If objRegKey.GetValue("BackupFileLoc") = Nothing Then
                    RESlblBackupDate.Text = "No backup DB found"
                    RESchkTerms.Enabled = False
                    RESradLastKnown.Checked = False
                End If
                ' Check for the existence of the backup file - if it has been deleted the user should be notified
                If File.Exists(CStr(objRegKey.GetValue("BackupFileLoc")) & "\" & CStr(objRegKey.GetValue("BackupFileName"))) Then
                    ' Read the file into an array
                    strbackupfile = Directory.GetFiles(CStr(objRegKey.GetValue("BackupFileLoc")), CStr(objRegKey.GetValue("BackupFileName")))
                    ' We are looking for the first file in the array
                    strfilename = strbackupfile.GetValue(0).ToString
                    ' Assign the date/time of the file creation to a date constant
                    datefile = File.GetCreationTime(CStr(objRegKey.GetValue("BackupFileLoc")) & "\" & CStr(objRegKey.GetValue("BackupFileName")))
                    ' We will show the file name in the list view as well as the ability to select the last known backup
                    RESlvwFileList.Items.Clear()
                    RESlvwFileList.Items.Add(strfilename)
                    RESlvwFileList.Items.Item(0).SubItems.Add(CStr(datefile))
                    ' Show the date of the last backup on the panel above the list
                    RESlblBackupDate.Text = CStr(datefile)
                Else
                    RESlblBackupDate.Text = "No backup DB found"
                    RESchkTerms.Enabled = False
                    RESradLastKnown.Checked = False
                End If
            End If
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": ReadRegistry")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            SplashPause = True
            RESlblBackupDate.Text = "No backup DB found"
            RESchkTerms.Enabled = False
            RESradLastKnown.Checked = False
            MsgBox("There was an error trying to load backup information:" & vbCrLf & vbCrLf & Ex.Message, , "Error Loading Information")
            SplashPause = False
        Finally
            If Not IsNothing(objRegKey) Then objRegKey.Close()
        End Try

    End Sub

    ''' <summary>
    ''' This Sub lists every file in the BackupFileLoc folder, whatever its extension, unlike Locate
    ''' File, which lists only .mde files. Subfolders are not searched.
    ''' </summary>
    Friend Sub FillKnownBackups(ByVal CoName As String)
        ' This sub will load all of the files backup files in to the list view show the file name and time

        Dim objRegKey As Microsoft.Win32.RegistryKey = Nothing
        Dim strbackupfile() As String
        Dim strfilename As String
        Dim intfilenumber As Integer = 0

        ' At this point we want to show all of the know backup files
        Try
            objRegKey = Registry.LocalMachine.OpenSubKey("Software\TALVETIA\TowAdmin\" & CoName, True)

            If IsNothing(objRegKey) Then
                RESlblBackupDate.Text = "No backup DB found"
                RESchkTerms.Enabled = False
                RESradLastKnown.Checked = False
                RESlvwFileList.Items.Clear()
                RESlvwFileList.Items.Add("No backup DB found")
            Else
                ' If the key is missing or blank, show the user that we have no backup information
                If objRegKey.GetValue("BackupFileLoc") = Nothing Then
                    RESlblBackupDate.Text = "No backup DB found"
                    RESchkTerms.Enabled = False
                    RESradLastKnown.Checked = False
                    RESlvwFileList.Items.Clear()
                    RESlvwFileList.Items.Add("No backup DB found")
                Else
                    ' Read the backup location - if it cannot be read the user should be notified
                    Try
                        ' Read the file into an array
                        strbackupfile = Directory.GetFiles(CStr(objRegKey.GetValue("BackupFileLoc")))
                        ' Interate through each file and add the name and creation date to the list
                        RESlvwFileList.Items.Clear()
                        ' intfilenumber follows the loop position. The list was just cleared, so
                        ' item index and array index stay equal.
                        For Each strfilename In strbackupfile
                            RESlvwFileList.Items.Add(strbackupfile.GetValue(intfilenumber).ToString)
                            RESlvwFileList.Items(intfilenumber).SubItems.Add(CStr(File.GetCreationTime(strbackupfile.GetValue(intfilenumber).ToString)))
                            intfilenumber += 1
                        Next
                    Catch Ex As Exception
                        AppendSB(Me.Name.ToString & ": FillKnownBackups (1)")
                        AppendSB("Message: " & Ex.Message)
                        AppendSB("Stack: " & Ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try
                End If
            End If
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": FillKnownBackups (2)")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            SplashPause = True
            RESlblBackupDate.Text = "No backup DB found"
            RESchkTerms.Enabled = False
            RESradLastKnown.Checked = False
            RESlvwFileList.Items.Clear()
            RESlvwFileList.Items.Add("No backup DB found")
            MsgBox("There was an error trying to load backup information:" & vbCrLf & vbCrLf & Ex.Message, , "Error Loading Information")
            SplashPause = False
        Finally
            If Not IsNothing(objRegKey) Then objRegKey.Close()
        End Try
    End Sub

    ''' <summary>
    ''' SetFileLoc puts the chosen folder into REStxtBackupLoc and refuses the automatic backup
    ''' folder.
    ''' </summary>
    Friend Function SetFileLoc(ByVal CoName As String, ByVal FileLocation As String) As Boolean
        ' Set the file location manually

        Dim objFBrowser As New FolderBrowserDialog
        Dim strPath As String

        ' We will show the choose a folder dialog.  Default to My Computer - allow creation of new folder
        objFBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        ' Creating a new folder is allowed here, unlike in Locate File.
        objFBrowser.ShowNewFolderButton = True
        objFBrowser.Description = "Locate Backup Directory"
        ' Show the location dialog - if the user selects a folder
        If objFBrowser.ShowDialog(Me) = DialogResult.OK Then
            strPath = TAFiles(True, "BACKUP\AUTO", "", True)
            ' Warn that the folder selected is the automatic backup folder and cannot be selected
            If objFBrowser.SelectedPath & "\" = strPath Then
                MsgBox("This directory is restricted - manual backups in this directory will be deleted! Please choose another backup location.", , "Directory Restricted")
            Else
                'Save backup location into the text box
                REStxtBackupLoc.Text = objFBrowser.SelectedPath
            End If
        End If

    End Function

    ''' <summary>
    ''' BackupFileLoc comes from REStxtBackupLoc, so the box must hold the folder, not a file path,
    ''' when this is called. ReadRegistry joins the two values with a backslash.
    ''' </summary>
    Friend Function SetRegistry(ByVal CoName As String, ByVal FileName As String) As Boolean
        ' This sub sets the registry for the pointer to the location of the backup DB

        Dim objRegKey As Microsoft.Win32.RegistryKey

        objRegKey = Registry.LocalMachine.OpenSubKey("Software\TALVETIA\TowAdmin\" & CoName, True)
        ' Set the key values on the registry to record the name and the location of the backup file
        objRegKey.SetValue("BackupFileName", FileName)
        objRegKey = Nothing
        objRegKey = Registry.LocalMachine.OpenSubKey("Software\TALVETIA\TowAdmin\" & CoName, True)
        objRegKey.SetValue("BackupFileLoc", REStxtBackupLoc.Text)

    End Function

    Private Sub RESbtnKnownBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESbtnKnownBackup.Click
        ' This button is used to show all known backups

        ' Show all of the backups in the backup location
        RESradLastKnown.Checked = False
        ' Both options are left unchecked until a row in the refreshed list is clicked.
        RESradSpecificFile.Enabled = False
        RESradSpecificFile.Checked = False
        FillKnownBackups(CompanyName1 & CompanyName2)
        REStxtBackupLoc.Text = ""

    End Sub

    Private Sub RESbtnLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESbtnLocate.Click
        'This Sub allows the user to select a folder on the system to search for DB's for restoring

        Dim strFind() As String
        Dim strfilename As String
        Dim intfilenumber As Integer = 0

        ' Clear out the backup location and disable the restore specific file button until we find out if there is a 
        ' file there or not
        REStxtBackupLoc.Text = ""
        RESradSpecificFile.Checked = False
        ' The specific-file option stays disabled until a row in the list is clicked.
        RESradSpecificFile.Enabled = False
        Dim objFBrowser As New FolderBrowserDialog
        ' We will show the choose a folder dialog.  Default to My Computer - do not allow creation of new folder
        objFBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        objFBrowser.ShowNewFolderButton = False
        objFBrowser.Description = "Locate Backup Directory"
        ' Show the location dialog - if the user selects a folder
        If objFBrowser.ShowDialog(Me) = DialogResult.OK Then
            ' Indicate that we are using a specific file, not the last known backup
            RESradLastKnown.Checked = False
            Try
                'Read the files in the selected directory into the array
                strFind = Directory.GetFiles(objFBrowser.SelectedPath, "*.mde")

                ' The list is cleared only after GetFiles succeeds, so a folder that cannot be
                ' read leaves the previous list showing.
                RESlvwFileList.Items.Clear()
                ' Add the files to the list view
                For Each strfilename In strFind
                    ' A three-letter extension pattern such as "*.mde" also matches longer
                    ' extensions that start with .mde.
                    RESlvwFileList.Items.Add(strFind.GetValue(intfilenumber).ToString)
                    RESlvwFileList.Items(intfilenumber).SubItems.Add(CStr(File.GetCreationTime(strFind.GetValue(intfilenumber).ToString)))
                    intfilenumber += 1
                Next
            Catch Ex As Exception
                AppendSB(Me.Name.ToString & ": RES Locate")
                AppendSB("Message: " & Ex.Message)
                AppendSB("Stack: " & Ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This Sub restores the database in three steps: copy the current DB to the undo folder,
    ''' delete it, then copy the backup in its place. Each step runs only while boolContinue is
    ''' True, so the first failure skips the rest.
    ''' </summary>
    Private Sub RESbtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESbtnStart.Click

        Dim objRegKey As Microsoft.Win32.RegistryKey = Nothing
        Dim strUndoFile As String
        Dim strfullUndoFile As String
        Dim boolContinue As Boolean = True

        ' This Sub will start the process to restore the database

        Try
            ' Check which radio button is checked
            If RESradLastKnown.Checked Then
                Dim sb As New System.Text.StringBuilder
                Dim datedisplay As Date = Now
                ' Build the undo file name - TowAdmin_yymmddhhmmss.mde - we will append the date/time to the DB name - start with YY
                sb.Insert(0, Format(datedisplay, "yy"))
                sb.Append(Format(datedisplay, "MM"))
                sb.Append(Format(datedisplay, "dd"))
                sb.Append(Format(datedisplay, "HH"))
                sb.Append(Format(datedisplay, "mm"))
                sb.Append(Format(datedisplay, "ss"))
                strUndoFile = "TowAdmin_" & sb.ToString & ".mde"
                ' The undo name is joined with no separator, so the TAFiles path is expected to
                ' end in a backslash, as the comparison in SetFileLoc also assumes.
                strfullUndoFile = TAFiles(True, "BACKUP\UNDORSTR", "", True) & strUndoFile
                ' Get registry value
                objRegKey = Registry.LocalMachine.OpenSubKey("Software\TALVETIA\TowAdmin\" & CompanyName1 & CompanyName2, True)
                ' This is the same key as in ReadRegistry, opened writable. A missing key stops
                ' the restore before any file is touched.
                If IsNothing(objRegKey) Then
                    boolContinue = False
                    ' There is no file to restore from - inform the user
                    MsgBox("There was an error trying to load backup information:" & vbCrLf & vbCrLf & "Unable to read registry key.", , "Error Loading Information")
                Else
                    ' If the key is missing or blank, inform the user
                    If objRegKey.GetValue("BackupFileLoc") = Nothing Then
                        boolContinue = False
                        ' There is no file to restore from - inform the user
                        MsgBox("There was an error trying to load backup information:" & vbCrLf & vbCrLf & "Unable to read registry key.", , "Error Loading Information")
                    Else
                        ' Check for the existence of the backup file - if it has been deleted, inform the user
                        If File.Exists(CStr(objRegKey.GetValue("BackupFileLoc")) & "\" & CStr(objRegKey.GetValue("BackupFileName"))) Then
                            ' Since we will create an undo file, make a copy of the current DB file
                            If boolContinue Then
                                Try
                                    ' The undo copy must succeed before anything is deleted. A
                                    ' failure here stops the restore with the current DB still in
                                    ' place.
                                    File.Copy(DBLocation & "\TowAdmin.mde", strfullUndoFile)
                                Catch Ex As Exception
                                    AppendSB(Me.Name.ToString & ": RES Start")
                                    AppendSB("Message: " & Ex.Message)
                                    AppendSB("Stack: " & Ex.StackTrace)
                                    LogGSB()
                                    boolContinue = False
                                    MsgBox("Unable to create Undo DB - Step 1", , "Restore DB Failed")
                                End Try
                            End If
                            ' Delete the current DB
                            If boolContinue Then
                                Try
                                    ' The current DB has to be removed before the copy, because
                                    ' File.Copy without an overwrite flag fails when the target
                                    ' already exists. If this delete fails, the current DB is
                                    ' untouched and the undo copy is not put back.
                                    File.Delete(DBLocation & "\TowAdmin.mde")
                                Catch Ex As Exception
                                    AppendSB(Me.Name.ToString & ": RES Start (2)")
                                    AppendSB("Message: " & Ex.Message)
                                    AppendSB("Stack: " & Ex.StackTrace)
                                    LogGSB()
                                    boolContinue = False
                                    MsgBox("Unable to create Undo DB - Step 2", , "Restore DB Failed")
                                End Try
                            End If
                            ' Copy the last backup to the application folder
                            If boolContinue Then
                                Try
                                    File.Copy(CStr(objRegKey.GetValue("BackupFileLoc")) & "\" & CStr(objRegKey.GetValue("BackupFileName")), DBLocation & "\TowAdmin.mde")
                                    ' RestartRequired is set only once the backup file is in
                                    ' place.
                                    RestartRequired = True
                                    MsgBox("Restore Complete!", , "Restore Database")
                                Catch Ex As Exception
                                    AppendSB(Me.Name.ToString & ": RES Start (3)")
                                    AppendSB("Message: " & Ex.Message)
                                    AppendSB("Stack: " & Ex.StackTrace)
                                    LogGSB()
                                    boolContinue = False
                                    MsgBox("Unable to create Undo DB - Step 3", , "Restore DB Failed")
                                    ' This first attempt to put the undo copy back is outside any
                                    ' inner Try. If it throws, the Finally still runs its retries,
                                    ' and the exception then reaches the outer Catch of this Sub.
                                    File.Copy(strfullUndoFile, DBLocation & "\TowAdmin.mde", True)
                                    boolContinue = True
                                Finally
                                    Dim intCounter As Integer = 0
                                    ' Since we already copied over the DB and then deleted it, we should put it back!
                                    While boolContinue = False And intCounter < 100
                                        Try
                                            File.Copy(strfullUndoFile, DBLocation & "\TowAdmin.mde", True)
                                            boolContinue = True
                                            ' Setting the counter past the limit ends the loop.
                                            ' The message below is shown only on the hundredth
                                            ' failed attempt.
                                            intCounter = 101
                                        Catch Ex As Exception
                                            AppendSB(Me.Name.ToString & ": RES Start (4)")
                                            AppendSB("Message: " & Ex.Message)
                                            AppendSB("Stack: " & Ex.StackTrace)
                                            LogGSB()
                                            intCounter = intCounter + 1
                                            If intCounter >= 100 Then
                                                MsgBox("Unable to restore undo database. Please write this file name down: " & vbCrLf & vbCrLf & strfullUndoFile & vbCrLf & vbCrLf & "Please call TALVETIA to assist retoring this file.", , "Unable to Restore Undo File")
                                            End If
                                        End Try
                                    End While
                                End Try
                            End If
                        Else
                            ' There is no file to restore from - inform the user
                            boolContinue = False
                            MsgBox("There was an error trying to load backup information:" & vbCrLf & vbCrLf & "Unable to find file to restore.", , "Error Loading Information")
                        End If
                    End If
                End If
            ElseIf RESradSpecificFile.Checked Then
                ' Check to see if there is a database in the screen
                If File.Exists(REStxtBackupLoc.Text) Then
                    Dim sb As New System.Text.StringBuilder
                    Dim datedisplay As Date = Now
                    ' Build the undo file name - TowAdmin_yymmddhhmmss.mde - we will append the date/time to the DB name - start with YY
                    sb.Insert(0, Format(datedisplay, "yy"))
                    sb.Append(Format(datedisplay, "MM"))
                    sb.Append(Format(datedisplay, "dd"))
                    sb.Append(Format(datedisplay, "HH"))
                    sb.Append(Format(datedisplay, "mm"))
                    sb.Append(Format(datedisplay, "ss"))
                    strUndoFile = "TowAdmin_" & sb.ToString & ".mde"
                    strfullUndoFile = TAFiles(True, "BACKUP\UNDORSTR", "", True) & strUndoFile

                    ' Since we will create an undo file, make a copy of the current DB file
                    If boolContinue Then
                        Try
                            File.Copy(DBLocation & "\TowAdmin.mde", strfullUndoFile)
                        Catch Ex As Exception
                            AppendSB(Me.Name.ToString & ": RES Start (5)")
                            AppendSB("Message: " & Ex.Message)
                            AppendSB("Stack: " & Ex.StackTrace)
                            LogGSB()
                            boolContinue = False
                            MsgBox("Unable to create Undo DB - Step 1", , "Restore DB Failed")
                        End Try
                    End If
                    ' Delete the current DB
                    If boolContinue Then
                        Try
                            File.Delete(DBLocation & "\TowAdmin.mde")
                        Catch Ex As Exception
                            AppendSB(Me.Name.ToString & ": RES Start (6)")
                            AppendSB("Message: " & Ex.Message)
                            AppendSB("Stack: " & Ex.StackTrace)
                            LogGSB()
                            boolContinue = False
                            MsgBox("Unable to create Undo DB - Step 2", , "Restore DB Failed")
                        End Try
                    End If
                    ' Copy the selected backup to the application folder
                    If boolContinue Then
                        Try
                            ' REStxtBackupLoc must hold a full file path here, as placed by
                            ' clicking a row in the list.
                            File.Copy(REStxtBackupLoc.Text, DBLocation & "\TowAdmin.mde")
                            RestartRequired = True
                            MsgBox("Restore Complete!", , "Restore Database")
                        Catch Ex As Exception
                            AppendSB(Me.Name.ToString & ": RES Start (7)")
                            AppendSB("Message: " & Ex.Message)
                            AppendSB("Stack: " & Ex.StackTrace)
                            LogGSB()
                            boolContinue = False
                            MsgBox("Unable to create Undo DB - Step 3", , "Restore DB Failed")
                            File.Copy(strfullUndoFile, DBLocation & "\TowAdmin.mde", True)
                            boolContinue = True
                        Finally
                            Dim intCounter As Integer = 0
                            ' Since we already copied over the DB and then deleted it, we should put it back!
                            While boolContinue = False And intCounter < 100
                                Try
                                    File.Copy(strfullUndoFile, DBLocation & "\TowAdmin.mde", True)
                                    boolContinue = True
                                    intCounter = 101
                                Catch Ex As Exception
                                    AppendSB(Me.Name.ToString & ": RES Start (8)")
                                    AppendSB("Message: " & Ex.Message)
                                    AppendSB("Stack: " & Ex.StackTrace)
                                    LogGSB()
                                    intCounter = intCounter + 1
                                    If intCounter >= 100 Then
                                        MsgBox("Unable to restore undo database. Please write this file name down: " & vbCrLf & vbCrLf & strfullUndoFile & vbCrLf & vbCrLf & "Please call TALVETIA to assist retoring this file.", , "Unable to Restore Undo File")
                                    End If
                                End Try
                            End While
                        End Try
                    End If
                Else
                    ' There is no file to restore from - inform the user
                    boolContinue = False
                    MsgBox("There was an error trying to load backup information:" & vbCrLf & vbCrLf & "Unable to find file to restore.", , "Error Loading Information")
                End If
            Else
                ' Nothing has been selected to restore from
                boolContinue = False
                MsgBox("Please select a file to restore", , "No DB Selected")
            End If

        Catch Ex As Exception
            ' Errors outside the step-level Try blocks, such as those from TAFiles or the
            ' registry, end up here.
            boolContinue = False
            AppendSB(Me.Name.ToString & ": RES Start")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            If Not IsNothing(objRegKey) Then objRegKey.Close()
        End Try

    End Sub

    Private Sub RESbtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESbtnClose.Click
        ' Close the form

        Me.Close()
    End Sub

    Private Sub RESradLastKnown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESradLastKnown.CheckedChanged
        ' This sub keeps track of the radio button for last known backup

        If SubFormLoading = False Then
            ' Load checks this button while SubFormLoading is True, so this handler skips
            ' ReadRegistry at that point and Load calls it itself.
            If RESradLastKnown.Checked = True Then
                'Read the information from the registry and show it in the window
                ReadRegistry(CompanyName1 & CompanyName2)
                RESradSpecificFile.Enabled = False
                RESradSpecificFile.Checked = False
                REStxtBackupLoc.Text = ""
            End If
        End If

    End Sub

    Private Sub RESlvwFileList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESlvwFileList.Click
        ' This Sub fills in the backup location when the file is clicked on in the list view

        If SubFormLoading = False Then
            ' MultiSelect is off, so at most one item is selected. The "No backup DB found"
            ' placeholder row can also be clicked. Its text then goes into the box, and Begin
            ' Restore reports that the file cannot be found.
            REStxtBackupLoc.Text = RESlvwFileList.SelectedItems.Item(0).Text
            RESradSpecificFile.Enabled = True
            RESradSpecificFile.Checked = True

        End If

    End Sub

    Private Sub RESchkTerms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESchkTerms.CheckedChanged
        ' This Sub handles the enabling of the Start Restore Button

        'Disable/enable the start button based on the check box
        If RESchkTerms.Checked = True Then
            ' Disabling RESchkTerms does not clear its check, so the Start button stays enabled if
            ' the box was already checked.
            RESbtnStart.Enabled = True
        Else
            RESbtnStart.Enabled = False
        End If
    End Sub

    Private Sub RESlnkTerms_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RESlnkTerms.LinkClicked
        ' This is the event for terms and conditions

        MsgBox("TALVETIA highly encourages everyone to perform regular backups of your data. Backing up and restoring your data is an integral part of any company's disaster recovery plan. The Tow Administrator Backup Feature ('Feature') is designed to assist you with making local copies of your database. However, it is your responsibility to ensure the data is backed up reguarly, stored in a safe place and can be restored back to normal operating conditions with no data loss." & vbCrLf & vbCrLf & "TALVETIA is not responsible for the use or inability to use the Feature and makes no warranty or guarantees, expressed or implied. In no event shall TALVETIA be liable for damages whatsoever (including, without limitation, damages for loss of business profits, business interruption, loss of business information, or other pecuniary loss) arising out of the use of or inability to use the Feature, even if TALVETIA has been advised of the possibility of such damages.", , "Terms of Responsibility - Legal Disclaimer")
        ' Viewing the terms is the only thing on this form that enables the check box again after
        ' ReadRegistry or FillKnownBackups has disabled it.
        RESchkTerms.Enabled = True
    End Sub

End Class
