' Repairs the local Access database file, builds the connection string for each database mode,
' waits for the database lock to clear, supplies the boolean literals used in SQL text, and reads
' and writes registry values. RepairDB works as a chain of stages that share one result flag: it
' copies the file, runs JETCOMP.exe, waits for the output to settle, clears the live location and
' moves the repaired file into place. SetConnectionString chooses between live, test and archive
' targets and between the MDE and SQL back ends. GenericRegistryAccess returns an open key, so
' callers such as GetOSVersion must close it.
Imports System.IO
Imports Microsoft.Win32

Partial Module TowAdminGlobal
#Region "Global-Constant-Variables"
    'Use these for definition of what database you want to use
    'Microsoft Access; Provider=Microsoft.Jet.OLEDB.4.0; Data source='.
    'Microsoft SQL Server; DSN=xxx Conn String:  trusted_connection=yes; OR Conn String:  uid=yourname;pwd=pass;database=TowAdmin;server=YourSQL Server
    'NOTE*** If using SQL then ALL BOOLEAN references need to be handled by SQLFalse and SQLTrue
    'New Variables

#End Region

#Region "Global-Functions"

    ''' <summary>
    ''' Runs only when SQL_DatabaseType is "MDE". Each stage starts only if every earlier stage
    ''' succeeded. A stage resets RepairDB to False, sets it to True only after its last step, and
    ''' on failure logs the exception and shows a message with SplashPause and ProcessingPause held
    ''' True around the MsgBox. The return value is True only if the repaired file reached
    ''' parDBFolderLoc. parArchiveDB chooses between TowAdmin.mde and TowAdmin_Archive.mde.
    ''' </summary>
    Friend Function RepairDB(ByVal parDBFolderLoc As String, ByVal parArchiveDB As Boolean, ByVal parSuppressMSG As Boolean) As Boolean
        AppendSB("Begin Repair Database Procedures")
        RepairDB = False

        ' Any other database type skips every stage and returns True (see the Else branch at the
        ' end).
        If SQL_DatabaseType = "MDE" Then 'only run if using an MDE, not for SQLServer
            Dim RePath As String, RepairSB As New System.Text.StringBuilder
            Dim RePathTemp As String
            Dim DateSQLString As String
            Dim parArchiveString As String

            ' The suffixes build every file name used in this run. For example, with parArchiveDB
            ' True and AutoNumberGen returning 123, the damaged copy is
            ' TowAdmin_Archive_123_Error.mde and the output is TowAdmin_Archive_123_Repaired.mde.
            If parArchiveDB Then parArchiveString = "_Archive" Else parArchiveString = ""
            DateSQLString = "_" & AutoNumberGen(True).ToString

            ' Both files sit under the current directory's TAFiles\BACKUP\REPAIR folder. The
            ' _Error copy is the repair source, and the _Repaired file is what JETCOMP writes.
            RePathTemp = CurDir.ToString & "\TAFiles\BACKUP\REPAIR\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde"
            RePath = CurDir.ToString & "\TAFiles\BACKUP\REPAIR\TowAdmin" & parArchiveString & DateSQLString & "_Repaired.mde"

            ' Builds the JETCOMP argument line in this order: quoted source path, quoted
            ' destination path, the System.mdw workgroup file from the current directory, then the
            ' database password.
            RepairSB.Insert(0, "-src: """)
            RepairSB.Append(RePathTemp)
            RepairSB.Append(""" -dest: """)
            RepairSB.Append(RePath)
            RepairSB.Append(""" -y """)
            RepairSB.Append(CurDir.ToString)
            RepairSB.Append("\System.mdw"" -w YOUR_DB_PASSWORD")
            Dim RepairSQLString As String = RepairSB.ToString

            Try
                AppendSB("Verify Repair Directory")
                ' Both folders must exist before the copies in the next stage, because File.Copy
                ' does not create directories.
                If Not Directory.Exists(CurDir.ToString & "\TAFiles\BACKUP\REPAIR") Then Directory.CreateDirectory(CurDir.ToString & "\TAFiles\BACKUP\REPAIR")
                If Not Directory.Exists("c:\XTemp") Then Directory.CreateDirectory("c:\XTemp")
                RepairDB = True
            Catch e As Exception
                RepairDB = False
                AppendSB(e.Message)
                AppendSB(e.StackTrace)
                SplashPause = True
                ProcessingPause = True
                MsgBox("Unable to create the repair directory, you must be an Administrator in order to repair the Database.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                ProcessingPause = False
                SplashPause = False
                System.Threading.Thread.Sleep(1000)
            End Try

            ' Stage two works on copies, so the live file is not changed yet.
            If RepairDB Then
                RepairDB = False
                Try
                    AppendSB("Backup and Move the Database")
                    ' Makes two copies: one in the repair folder as the JETCOMP source, and one in
                    ' c:\XTemp as the fallback the restore stage moves back if it fails. File.Copy
                    ' throws if either target already exists.
                    File.Copy(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde", RePathTemp)
                    File.Copy(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde", "c:\XTemp\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde")
                    ' Deletes the .ldb lock file that sits beside the database, if there is one.
                    If File.Exists(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".ldb") Then File.Delete(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".ldb")
                    RepairDB = True
                Catch e As Exception
                    RepairDB = False
                    AppendSB(e.Message)
                    AppendSB(e.StackTrace)
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("Unable to copy the database for repair. Please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                    ProcessingPause = False
                    SplashPause = False
                    System.Threading.Thread.Sleep(1000)
                End Try
            End If

            If RepairDB Then
                RepairDB = False
                Try
                    Dim jetEng As New JRO.JetEngine

                    ' JETCOMP.exe is started from the current directory with the argument line
                    ' built above. This thread then polls instead of waiting on the process.
                    AppendSB("Begin Repair Database Operations")
                    AppendSB("This may take a couple minutes, one moment please...")
                    'True execution of the repair
                    Dim jetProc As Process = Process.Start(CurDir.ToString & "\JETCOMP.exe", RepairSQLString)

                    'Monitor the creation of the file stopping until it appears
                    Dim exists As Boolean = File.Exists(RePath)
                    ' No time limit applies here; the loop ends once RePath exists, or throws if JETCOMP exits without creating it.
                    Do While Not exists
                        GSBTickTock(False) 'prevent timeout
                        System.Threading.Thread.Sleep(1000)
                        ' HasExited is checked before File.Exists. A process that finishes writing
                        ' between the two checks is still seen as successful, because the file is
                        ' found.
                        Dim procDone As Boolean = jetProc IsNot Nothing AndAlso jetProc.HasExited
                        exists = File.Exists(RePath)
                        If Not exists AndAlso procDone Then Throw New IOException("JETCOMP ended without creating the repaired database.")
                    Loop

                    'Wait until the file has not been written for 20 seconds to ensure the file is complete before proceeding.
                    Dim filetime As Date = File.GetLastWriteTime(RePath)
                    ' The repaired file counts as finished once its last write time is at least 20
                    ' seconds old. Example: written at 10:00:05 and checked at 10:00:15, the
                    ' cutoff is 09:59:55, so the loop keeps polling once a second until about
                    ' 10:00:25.
                    Dim nowtime As Date = DateAdd(DateInterval.Second, -20, Now)
                    Dim timelapsed As Boolean = filetime.CompareTo(nowtime) <= 0
                    Do Until timelapsed
                        GSBTickTock(False) 'prevent timeout
                        System.Threading.Thread.Sleep(1000)
                        filetime = File.GetLastWriteTime(RePath)
                        nowtime = DateAdd(DateInterval.Second, -20, Now)
                        timelapsed = filetime.CompareTo(nowtime) <= 0
                    Loop

                    GSBTickTock(True)
                    RepairDB = True
                Catch e As Exception
                    RepairDB = False
                    AppendSB(e.Message)
                    AppendSB(e.StackTrace)
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("Unable to repair the database. Please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                    ProcessingPause = False
                    SplashPause = False
                    System.Threading.Thread.Sleep(1000)
                End Try
            End If

            If RepairDB Then
                RepairDB = False
                Try 'Prep for moving files
                    AppendSB("Prepare to Restore Database")
                    ' Clears the live file name so the repaired file can take it. If the live file
                    ' is already missing, nothing is moved and the stage still succeeds.
                    If File.Exists(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde") Then
                        If File.Exists("c:\XTemp\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde") Then
                            ' The c:\XTemp backup already exists. The live file is deleted when
                            ' the database folder is the current directory; otherwise it is
                            ' renamed in place with the run's _Error suffix.
                            If parDBFolderLoc = CurDir.ToString Then
                                File.Delete(CurDir.ToString & "\TowAdmin" & parArchiveString & ".mde")
                            Else
                                File.Move(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde", parDBFolderLoc & "\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde")
                            End If
                        Else
                            ' With no c:\XTemp backup, the live file itself is moved there, so a
                            ' backup exists for the restore fallback. The inner check covers the
                            ' case where the file is still present after the move.
                            File.Move(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde", "c:\XTemp\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde")
                            If File.Exists(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde") Then
                                If parDBFolderLoc = CurDir.ToString Then
                                    File.Delete(CurDir.ToString & "\TowAdmin" & parArchiveString & ".mde")
                                Else
                                    File.Move(parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde", parDBFolderLoc & "\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde")
                                End If
                            End If
                        End If
                    End If
                    ' Adds a fixed five-second pause before the restore stage.
                    System.Threading.Thread.Sleep(5000)
                    RepairDB = True
                Catch e As Exception
                    RepairDB = False
                    AppendSB(e.Message)
                    AppendSB(e.StackTrace)
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("Database is repaired, but the database location could not be cleared for the restore operation. Please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                    ProcessingPause = False
                    SplashPause = False
                    System.Threading.Thread.Sleep(1000)
                End Try
            End If

            If RepairDB Then
                RepairDB = False
                Try
                    AppendSB("Restore Database")
                    ' File.Move throws if the target name is still taken. That is why the previous
                    ' stage had to clear it.
                    File.Move(RePath, parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde")
                    RepairDB = True
                Catch e As Exception
                    RepairDB = False
                    AppendSB(e.Message)
                    AppendSB(e.StackTrace)
                    LogGSB()
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("Unable to restore the repaired the database. Please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                    ProcessingPause = False
                    SplashPause = False
                    System.Threading.Thread.Sleep(1000)
                    Try
                        ' When the restore fails, the c:\XTemp copy is moved back under the live
                        ' name. A failure here is logged and shown separately and does not change
                        ' the False result.
                        File.Move("c:\XTemp\TowAdmin" & parArchiveString & DateSQLString & "_Error.mde", parDBFolderLoc & "\TowAdmin" & parArchiveString & ".mde")
                    Catch ex2 As Exception
                        AppendSB(ex2.Message)
                        AppendSB(ex2.StackTrace)
                        LogGSB()
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox("Unable to restore the original database. Please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                        ProcessingPause = False
                        SplashPause = False
                        System.Threading.Thread.Sleep(1000)
                    End Try
                End Try
            End If

            ' The completion message appears only when the repair succeeded and parSuppressMSG is
            ' False. A failure with messages allowed writes the log instead.
            If RepairDB And parSuppressMSG = False Then
                SplashPause = True
                ProcessingPause = True
                MsgBox("Repair operation complete.", MsgBoxStyle.OkOnly, "Repair Tow Admin Database")
                ProcessingPause = False
                SplashPause = False
                System.Threading.Thread.Sleep(1000)
            ElseIf RepairDB = False And parSuppressMSG = False Then
                AppendSB("Repair operation complete.")
                LogGSB()
            End If
        Else
            ' SQL Server databases are not repaired here, and the caller still receives success.
            RepairDB = True
            AppendSB("Database Type is SQL, skipping optimization")
        End If
    End Function
    ''' <summary>
    ''' Returns an OLE DB connection string. parUseArchive takes priority over TestMode, and the
    ''' archive targets are used even in test mode. For "MDE" it points Jet at a file plus
    ''' System.mdw in the current directory. For "SQL" it uses SQLOLEDB. Any other DBType returns an
    ''' empty string.
    ''' </summary>
    Friend Function SetConnectionString(ByVal DBType As String, ByVal MyServerName As String, ByVal MyWorkStation As String, ByVal parUseArchive As Boolean) As String
        Dim ConnectSB As New System.Text.StringBuilder

        ' Three branches follow: live database (not archive, not test), test database, and archive
        ' database. Each builds the MDE and SQL forms separately.
        If parUseArchive = False Then
            If TestMode = False Then
                Select Case DBType
                        'At this time Each workstation will still use a local MDE Table in Windows Security
                    Case "MDE"
                        ' The file comes from DBLocation, or from the current directory when
                        ' MyWorkStation is "USELOCAL". The System.mdw workgroup file always comes
                        ' from the current directory.
                        ConnectSB.Insert(0, "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & ";User ID=Admin;Data Source=")
                        If MyWorkStation = "USELOCAL" Then
                            ConnectSB.Append(CurDir.ToString)
                        Else
                            ConnectSB.Append(DBLocation)
                        End If
                        ConnectSB.Append("\TowAdmin.mde;Mode=ReadWrite;Extended Properties="""";Jet OLEDB:System database=")
                        ConnectSB.Append(CurDir.ToString)
                        ConnectSB.Append("\System.mdw;Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False")
                    Case "SQL"
                        ' A server name starting with "Cloud" selects a hosted database.
                        ' MyWorkStation then holds the SQL login user rather than a workstation
                        ' name.
                        If MyServerName.StartsWith("Cloud") Then
                            ConnectSB.Remove(0, ConnectSB.Length)
                            ConnectSB.Insert(0, "Provider=SQLOLEDB")
                            ' In Visual Basic, comparing a string with Nothing using = is True for
                            ' both Nothing and "". So an empty CompanyName1 also counts as not
                            ' logged in.
                            If TowAdminCo.CompanyName1 = Nothing Then 'login has not occurred yet
                                If MyServerName = "CloudAccessMigrationTest" Then
                                    ConnectSB.Append(";Data Source=testing-db.example")
                                Else
                                    ConnectSB.Append(";Data Source=primary-db.example")
                                End If
                            Else 'after login ask for OLD cloud
                                If TowAdminCo.CompanyName1 = "TALVETIA TOW ADMINISTRATOR" Then
                                    ProcessingPause = True
                                    ' Only for that one company name, the user picks the host. Yes
                                    ' overwrites CompanyName1 with the catalog name, so later
                                    ' calls no longer match this branch and go straight to the
                                    ' primary source without asking again.
                                    Select Case MsgBox("Use TAv4 Server?", MsgBoxStyle.YesNoCancel, "Azure DB")
                                        Case MsgBoxResult.Yes
                                            ConnectSB.Append(";Data Source=primary-db.example")
                                            'Clear out the old Company name to move past this question
                                            TowAdminCo.CompanyName1 = MyServerName.Replace("Cloud", "")
                                        Case Else
                                            ConnectSB.Append(";Data Source=testing-db.example")
                                    End Select
                                    ProcessingPause = False
                                Else
                                    ConnectSB.Append(";Data Source=primary-db.example")
                                End If
                            End If
                            ' Replace removes every occurrence of "Cloud", not only the prefix.
                            ' For example, "CloudAcme" gives the catalog "Acme".
                            ConnectSB.Append(";Initial Catalog=")
                            ConnectSB.Append(MyServerName.Replace("Cloud", ""))
                            ConnectSB.Append(";User ID=")
                            ConnectSB.Append(MyWorkStation)
                            ConnectSB.Append(";Password=YOUR_CLOUD_DB_PASSWORD")
                        Else
                            ConnectSB.Remove(0, ConnectSB.Length)
                            ConnectSB.Insert(0, "Provider=SQLOLEDB")
                            ConnectSB.Append(";Data Source=")
                            ConnectSB.Append(MyServerName)
                            ConnectSB.Append(";Initial Catalog=TowAdmin")
                            ' If MyWorkStation already starts with "User ID=", it is appended as
                            ' given, so it can carry SQL credentials. Otherwise Windows integrated
                            ' security is used.
                            If MyWorkStation.StartsWith("User ID=") Then ConnectSB.Append(";" & MyWorkStation) Else ConnectSB.Append(";Integrated Security=SSPI")
                        End If
                End Select
            Else
                'Test Mode, override connection details to local, not everyone by default will have a copy of the live database on the same machine.
                Dim DBFilePath As String
                ' The test file always lives in DBLocation. USELOCAL is ignored in test mode.
                DBFilePath = DBLocation & "\TowAdmin_Test.mde"

                ' The test file is made from the live file only when it is missing, so later calls
                ' never refresh it. This runs only for MDE, and the copy throws
                ' if TowAdmin.mde is not in DBLocation.
                If DBType = "MDE" AndAlso File.Exists(DBFilePath) = False Then File.Copy(DBLocation & "\TowAdmin.mde", DBLocation & "\TowAdmin_Test.mde")

                ' Counts calls made in test mode. Starting from 0, calls 1 to 20 raise the counter
                ' to 20, call 21 shows the reminder and resets it, so the reminder appears on
                ' every 21st call.
                If TestModeCounter >= 20 Then
                    TestModeCounter = 0
                    ProcessingPause = True
                    MsgBox("REMINDER: You are in TEST MODE, all transactions will be tracked in a test database and NOT in your production database.", MsgBoxStyle.OkOnly, "Test Mode Reminder")
                    ProcessingPause = False
                Else
                    TestModeCounter += 1
                End If

                ' Mirrors the live branch but targets TowAdmin_Test.mde or the TowAdmin_Test
                ' catalog.
                Select Case DBType
                        'At this time Each workstation will still use a local MDE Table in Windows Security
                    Case "MDE"
                        ConnectSB.Insert(0, "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & ";User ID=Admin;Data Source=")
                        ConnectSB.Append(DBLocation)
                        ConnectSB.Append("\TowAdmin_Test.mde;Mode=ReadWrite;Extended Properties="""";Jet OLEDB:System database=")
                        ConnectSB.Append(CurDir.ToString)
                        ConnectSB.Append("\System.mdw;Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False")
                    Case "SQL"
                        If MyServerName.StartsWith("Cloud") Then
                            ConnectSB.Remove(0, ConnectSB.Length)
                            ConnectSB.Insert(0, "Provider=SQLOLEDB")
                            ' Unlike the live branch, the cloud host here depends only on the
                            ' company name, with no prompt, and also applies before login.
                            If TowAdminCo.CompanyName1 = "TALVETIA TOW ADMINISTRATOR" Then
                                ConnectSB.Append(";Data Source=testing-db.example")
                            Else
                                ConnectSB.Append(";Data Source=primary-db.example")
                            End If
                            ConnectSB.Append(";Initial Catalog=")
                            ConnectSB.Append(MyServerName.Replace("Cloud", ""))
                            ConnectSB.Append(";User ID=")
                            ConnectSB.Append(MyWorkStation)
                            ConnectSB.Append(";Password=YOUR_CLOUD_DB_PASSWORD")
                        Else
                            ConnectSB.Remove(0, ConnectSB.Length)
                            ConnectSB.Insert(0, "Provider=SQLOLEDB")
                            ConnectSB.Append(";Data Source=")
                            ConnectSB.Append(MyServerName)
                            ConnectSB.Append(";Initial Catalog=TowAdmin_Test")
                            If MyWorkStation.StartsWith("User ID=") Then ConnectSB.Append(";" & MyWorkStation) Else ConnectSB.Append(";Integrated Security=SSPI")
                        End If
                End Select

            End If
        Else
            ' The archive targets TowAdmin_Archive.mde or the TowAdmin_Archive catalog and ignores
            ' TestMode. The cloud host follows the same company-name rule as test mode.
            Select Case DBType
                    'At this time Each workstation will still use a local MDE Table in Windows Security
                Case "MDE"
                    ConnectSB.Insert(0, "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & ";User ID=Admin;Data Source=")
                    ConnectSB.Append(DBLocation)
                    ConnectSB.Append("\TowAdmin_Archive.mde;Mode=ReadWrite;Extended Properties="""";Jet OLEDB:System database=")
                    ConnectSB.Append(CurDir.ToString)
                    ConnectSB.Append("\System.mdw;Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False")
                Case "SQL"
                    If MyServerName.StartsWith("Cloud") Then
                        ConnectSB.Remove(0, ConnectSB.Length)
                        ConnectSB.Insert(0, "Provider=SQLOLEDB")
                        If TowAdminCo.CompanyName1 = "TALVETIA TOW ADMINISTRATOR" Then
                            ConnectSB.Append(";Data Source=testing-db.example")
                        Else
                            ConnectSB.Append(";Data Source=primary-db.example")
                        End If
                        ConnectSB.Append(";Initial Catalog=")
                        ConnectSB.Append(MyServerName.Replace("Cloud", ""))
                        ConnectSB.Append(";User ID=")
                        ConnectSB.Append(MyWorkStation)
                        ConnectSB.Append(";Password=YOUR_CLOUD_DB_PASSWORD")
                    Else
                        ConnectSB.Remove(0, ConnectSB.Length)
                        ConnectSB.Insert(0, "Provider=SQLOLEDB")
                        ConnectSB.Append(";Data Source=")
                        ConnectSB.Append(MyServerName)
                        ConnectSB.Append(";Initial Catalog=TowAdmin_Archive")
                        If MyWorkStation.StartsWith("User ID=") Then ConnectSB.Append(";" & MyWorkStation) Else ConnectSB.Append(";Integrated Security=SSPI")
                    End If
            End Select
        End If
        ' When DBType matched no case, the builder is still empty, so the result is "".
        SetConnectionString = ConnectSB.ToString
    End Function
    ''' <summary>
    ''' Returns False only when an MDE database stays locked and the wait is abandoned. SQL back
    ''' ends, a missing .ldb file, DetectDBLockLevel of 0 or less, and KeepDBConnectionOpen all
    ''' return True at once.
    ''' </summary>
    Friend Function CheckDBConnection(ByVal parShowMessage As Boolean) As Boolean
        If SQL_DatabaseType = "MDE" Then
            'Check for available Database
            CheckDBConnection = False
            Dim CheckDB As Boolean = True
            Dim counter As Integer = 0
            Do Until CheckDB = False
                ' The lock file is not checked when lock detection is off or when the application
                ' keeps its own connection open.
                If DetectDBLockLevel > 0 And KeepDBConnectionOpen = False Then
                    If File.Exists(DBLocation & "\TowAdmin.ldb") Then
                        ' Waits 2 seconds per retry for five retries, about 10 seconds in all.
                        ' Then it either gives up silently (parShowMessage False) or asks the
                        ' user. Answering Yes resets the counter and allows another five retries,
                        ' with no overall limit.
                        If counter < 5 Then
                            AppendSB("Database is in use, retry " & counter + 1 & " of 5 in one moment...")
                            System.Threading.Thread.Sleep(2000)
                            counter += 1
                        Else
                            If parShowMessage Then
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    CheckDBConnection = False
                                    CheckDB = False
                                Else
                                    counter = 0
                                End If
                                ProcessingPause = False
                            Else
                                CheckDBConnection = False
                                CheckDB = False
                            End If
                        End If
                    Else
                        ' A missing .ldb file is taken to mean nobody holds the database, so the
                        ' check passes.
                        CheckDBConnection = True
                        CheckDB = False
                    End If
                Else
                    CheckDBConnection = True
                    CheckDB = False
                End If
            Loop
        Else
            CheckDBConnection = True
        End If
    End Function
    ''' <summary>
    ''' Supplies the literal for a true boolean inside SQL text: "1" for SQL Server, and "True" for
    ''' Jet or any unrecognised type.
    ''' </summary>
    Friend Function SQLTrue() As String
        Select Case SQL_DatabaseType
            Case "MDE"
                Return "True"
            Case "SQL"
                Return "1"
            Case Else
                Return "True"
        End Select
    End Function
    ''' <summary>
    ''' The counterpart of SQLTrue: "0" for SQL Server, and "False" otherwise.
    ''' </summary>
    Friend Function SQLFalse() As String
        Select Case SQL_DatabaseType
            Case "MDE"
                Return "False"
            Case "SQL"
                Return "0"
            Case Else
                Return "False"
        End Select
    End Function
    ''' <summary>
    ''' Writes RegValue as a string under HKEY_LOCAL_MACHINE\RegKey. The HKEY argument appears only
    ''' in the log text and does not choose the hive. Returns False when the key cannot be opened.
    ''' </summary>
    Friend Function SetRegistryValue(ByVal HKEY As String, ByVal RegKey As String, ByVal RegName As String, ByRef RegValue As String, ByRef Passed As Boolean) As Boolean
        Dim RegInfo As RegistryKey = Nothing

        Try
            ' Opens the key writable. A missing key returns Nothing rather than throwing, and that
            ' case is handled in Finally.
            RegInfo = Registry.LocalMachine.OpenSubKey(RegKey, True)
        Catch e As Exception
            SetRegistryValue = False
            AppendSB("TowAdminGlobal: SetRegistryValue")
            AppendSB("RegKey: " & HKEY & RegKey)
            AppendSB("RegValuePair: " & RegName & "\" & RegValue)
            AppendSB("Message: " & e.Message)
            AppendSB("Stack: " & e.StackTrace)
            LogGSB()
        Finally
            ' Finally runs after the Catch as well, so the return value is decided here. SetValue
            ' runs only when a key was actually opened.
            If IsNothing(RegInfo) Then
                SetRegistryValue = False
            Else
                RegInfo.SetValue(RegName, RegValue)
                SetRegistryValue = True
                RegInfo.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Removes the named value from HKEY_LOCAL_MACHINE\RegKey. As with SetRegistryValue, HKEY is
    ''' used only for logging.
    ''' </summary>
    Friend Function DeleteRegistryValue(ByVal HKEY As String, ByVal RegKey As String, ByVal RegName As String, ByRef RegValue As String, ByRef Passed As Boolean) As Boolean
        Dim RegInfo As RegistryKey = Nothing

        Try
            RegInfo = Registry.LocalMachine.OpenSubKey(RegKey, True)
        Catch e As Exception
            DeleteRegistryValue = False
            AppendSB("TowAdminGlobal: DeleteRegistryValue")
            AppendSB("RegKey: " & HKEY & RegKey)
            AppendSB("RegValuePair: " & RegName & "\" & RegValue)
            AppendSB("Message: " & e.Message)
            AppendSB("Stack: " & e.StackTrace)
            LogGSB()
        Finally
            If IsNothing(RegInfo) Then
                DeleteRegistryValue = False
            Else
                ' RegistryKey.DeleteValue(name) throws when the value does not exist. That
                ' exception comes from the Finally block, outside the Catch.
                RegInfo.DeleteValue(RegName)
                DeleteRegistryValue = True
                RegInfo.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Opens HKEY_LOCAL_MACHINE\RegKey read-only. It reports success through Passed and, when
    ''' RegName is not empty, returns the value as a string in RegValue. The key is returned still
    ''' open, so the caller must close it.
    ''' </summary>
    Friend Function GenericRegistryAccess(ByVal HKEY As String, ByVal RegKey As String, ByVal RegName As String, ByRef RegValue As String, ByRef Passed As Boolean) As RegistryKey
        Dim RegInfo As RegistryKey = Nothing

        Try
            RegInfo = Registry.LocalMachine.OpenSubKey(RegKey, False)
        Catch e As Exception
            Passed = False
            AppendSB("TowAdminGlobal: GenericRegistryAccess")
            AppendSB("RegKey: " & HKEY & RegKey)
            AppendSB("RegValuePair: " & RegName & "\" & RegValue)
            AppendSB("Message: " & e.Message)
            AppendSB("Stack: " & e.StackTrace)
            LogGSB()
        Finally
            If IsNothing(RegInfo) Then
                Passed = False
            Else
                Passed = True
                ' An empty RegName only tests that the key exists and leaves RegValue unchanged.
                If RegName <> "" Then RegValue = CStr(RegInfo.GetValue(RegName))
            End If
        End Try
        'The reason we probably do not want to close the key is so that it closes on GC, this way the reg value can still be accessed from the variable outside the function as an open key
        GenericRegistryAccess = RegInfo
    End Function
    Friend Function CheckRegExists(ByVal parCoName As String, ByVal parInstallDir As String, ByVal parMajorVer As String, ByVal parDBVer As String, ByVal parBuildVer As String, ByVal parNLevel As String, ByRef parReturnDir As String, ByRef parReturnVer As String, ByVal parShowErrors As Boolean) As Boolean
        CheckRegExists = True
    End Function
    ''' <summary>
    ''' Reads the Windows version from the CurrentVersion registry key into three strings. Any part
    ''' that could not be read is set to "0".
    ''' </summary>
    Friend Function GetOSVersion(ByRef parMajorOSNumber As String, ByRef parMinorOSNumber As String, ByRef parOSBuildNumber As String) As Boolean
        Dim NTKey As RegistryKey
        Dim NTKeyPassed As Boolean
        Dim NTDetermine As String = ""
        Dim BDetermine As String = ""
        Dim NTSeperator As Array

        'Major and Minor
        NTKey = GenericRegistryAccess("HKLM", "Software\Microsoft\Windows NT\CurrentVersion", "CurrentVersion", NTDetermine, NTKeyPassed)
        ' GenericRegistryAccess leaves the key open, so each lookup closes it here before the next
        ' one.
        If NTKey IsNot Nothing Then NTKey.Close()
        If NTKeyPassed Then
            ' Splits the dotted version. For example, "6.3" gives major "6" and minor "3".
            NTSeperator = (Split(NTDetermine, ".", , CompareMethod.Binary))
            parMajorOSNumber = NTSeperator(0)
            parMinorOSNumber = NTSeperator(1)
            AppendSB("MajorOS Version: " & parMajorOSNumber)
            AppendSB("MinorOS Version: " & parMinorOSNumber)
        Else
            parMajorOSNumber = "0"
            parMinorOSNumber = "0"
        End If

        'Build
        NTKey = GenericRegistryAccess("HKLM", "Software\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber", BDetermine, NTKeyPassed)
        If NTKey IsNot Nothing Then NTKey.Close()
        If NTKeyPassed Then
            parOSBuildNumber = BDetermine
            AppendSB("OS Build Number: " & parOSBuildNumber)
        Else
            parOSBuildNumber = "0"
        End If
        ' The result reflects only the second lookup, the build number. A failed major/minor read
        ' alone still returns True.
        GetOSVersion = NTKeyPassed
    End Function

    Friend Function RenewTACode(ByRef ExpCode1 As String, ByRef ExpCode2 As String, ByRef ExpCode3 As String, ByRef ExpCode4 As String, ByRef ExpCode5 As String) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Chooses which of up to five company names becomes PrimaryName, and returns its zero-based
    ''' index in parPrimaryID. With one entry or fewer, company 1 is used without any check.
    ''' </summary>
    Friend Sub SetPrimaryName(ByVal ExpCode1 As String, ByVal ExpCode2 As String, ByVal ExpCode3 As String, ByVal ExpCode4 As String, ByVal ExpCode5 As String, ByVal RawCount As Integer, ByRef parPrimaryID As Integer)
        If RawCount > 1 Then
            ' The companies are tested in order 1 to 5. The first whose computed expiration date
            ' is earlier than 18 months from now, while NotExpired is True, wins. For example, if
            ' only company 3 qualifies, PrimaryName is CompanyName3 and parPrimaryID is 2.
            If CalculateExpirationDate(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, TowAdminCo.CompanyName1, False, False) < DateAdd(DateInterval.Month, 18, Now) And NotExpired Then
                PrimaryName = TowAdminCo.CompanyName1
                parPrimaryID = 0
            ElseIf CalculateExpirationDate(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, TowAdminCo.CompanyName2, False, False) < DateAdd(DateInterval.Month, 18, Now) And NotExpired Then
                PrimaryName = TowAdminCo.CompanyName2
                parPrimaryID = 1
            ElseIf CalculateExpirationDate(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, TowAdminCo.CompanyName3, False, False) < DateAdd(DateInterval.Month, 18, Now) And NotExpired Then
                PrimaryName = TowAdminCo.CompanyName3
                parPrimaryID = 2
            ElseIf CalculateExpirationDate(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, TowAdminCo.CompanyName4, False, False) < DateAdd(DateInterval.Month, 18, Now) And NotExpired Then
                PrimaryName = TowAdminCo.CompanyName4
                parPrimaryID = 3
            ElseIf CalculateExpirationDate(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, TowAdminCo.CompanyName5, False, False) < DateAdd(DateInterval.Month, 18, Now) And NotExpired Then
                PrimaryName = TowAdminCo.CompanyName5
                parPrimaryID = 4
            Else
                PrimaryName = TowAdminCo.CompanyName1
                parPrimaryID = 0
            End If
        Else
            PrimaryName = TowAdminCo.CompanyName1
            parPrimaryID = 0
        End If
    End Sub

#End Region

End Module
