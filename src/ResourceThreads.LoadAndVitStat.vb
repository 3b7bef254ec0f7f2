' Runs one background job picked by the string in MyQueryType when the form loads, then closes the
' form. Whichever job runs, the Finally block in the Load handler undoes the gvSubProcessCount
' increment, sets MyDBLockedProceed to True, adds one to ApptThreadsComplete and closes the form,
' and it does so even when the job throws. The VITSTAT job runs seven date-filtered COUNT queries
' for MyDate over impound, transport, dispatch and task data. It stores the results in shared
' fields and moves SplashProgress from 40 to 100. When DBException reports an error as a lock, the
' job waits and retries up to five times, resuming at the first query not yet finished.
Imports Telerik.WinControls
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Strings

Imports System.Data.OleDb

Partial Public Class ResourceThreads
    Inherits System.Windows.Forms.Form

    ' Control Routine
    '--------------------------------------------------------------------------------------------------
    Private Sub ResourceThreads_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Paired with the decrement in the Finally block below, so the count of running
        ' subprocesses goes back down even when a job throws.
        gvSubProcessCount += 1
        ' Resetting MyLoopCount here gives the first lock wait in RunVITSTAT its full 100000
        ' iterations.
        MyLoopCount = 0
        ' RunVITSTAT's While loop only runs while MyDBLocked is True. If this were False, no query
        ' would run and the count fields would keep their earlier values.
        MyDBLocked = True

        Try
            Try
                ' The connection string is set before any job is chosen, so RunVITSTAT's later
                ' oConnTowAdmin.Open uses the current database type, server names and archive
                ' flag.
                oConnTowAdmin.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

                ' The match is an exact string comparison. A query type not listed here runs
                ' nothing and goes straight to the Finally block.
                Select Case MyQueryType
                    Case Is = "TDCOMDSP"
                        RunTDCOMDSP()

                    Case Is = "LOAD"
                        RunLOAD()

                    Case Is = "VITSTAT"
                        RunVITSTAT()

                    ' SCHED is matched but has no body, so it only takes part in the counter
                    ' updates and the close in Finally.
                    Case Is = "SCHED"

                    Case Is = "REMINDER"
                        RunREMINDER()

                    Case Is = "TXTMSG"
                        RunTXTMSG()

                    Case Is = "DBCHECK"
                        RunDBCHECK()

                    Case Is = "SECURITY"
                        RunSECURITY()

                End Select

            Catch ex As Exception
                ' Catches exceptions from setting the connection string or from a job that lets
                ' them escape. It passes the form name, query type, message and stack to AppendSB,
                ' then calls LogGSB, and the form still closes afterwards.
                AppendSB(Me.Name.ToString & ": Final Exception")
                AppendSB("QueryType: " & MyQueryType)
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
        Finally
            ' Finally runs after both success and failure, so the counters, the MyDBLockedProceed
            ' reset and the close always happen exactly once per load.
            gvSubProcessCount -= 1
            MyDBLockedProceed = True
            ApptThreadsComplete += 1
            ' Closing inside Load makes the form's lifetime exactly one job long.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Raises SplashProgressMax to at least 102 and never lowers it. A maximum of 80 becomes 102,
    ''' while 150 stays 150. Progress is then set to 100.
    ''' </summary>
    Private Sub RunTDCOMDSP()
        If SplashProgressMax < 102 Then SplashProgressMax = 102
        SplashProgress = 100
    End Sub

    ''' <summary>
    ''' Calls PostRegisterTA and then GetFormList on a new AzureServices instance. If the first call
    ''' throws, the second is skipped, and the exception is logged here rather than passed on to the
    ''' Load handler.
    ''' </summary>
    Private Sub RunLOAD()
        Try
            Dim objAzureServices As New TowAdminGlobal_NoObfuscate.AzureServices

            objAzureServices.PostRegisterTA()
            objAzureServices.GetFormList()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": RegisterTowAdmin")
            AppendSB("QueryType: " & MyQueryType)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' Fills IMPCount, RELCount, AUCCount, TRNCount, DISCount, APPCount and TASCount with counts of
    ''' records whose date column falls on the calendar day of MyDate. Each step builds SQL for the
    ''' current SQL_DatabaseType, fills a dataset, reads MyCount from row 0 and clears the dataset
    ''' again.
    ''' </summary>
    Private Sub RunVITSTAT()
        Dim MySQLString As String

        Dim MyDayStr As String
        Dim MyMonStr As String
        Dim MyYearStr As String
        ' MyProceed is a step cursor: a value of n means steps 1 to n-1 are done. Each step runs
        ' only while MyProceed is at most its own number and moves the cursor on after success, so
        ' a retry after a lock skips the steps already finished. The value 10 skips all seven.
        Dim MyProceed As Integer = 1

        ' DatePart returns an Integer, which is stored as text here. A day of 7 becomes "7".
        MyDayStr = DatePart(DateInterval.Day, MyDate)
        MyMonStr = DatePart(DateInterval.Month, MyDate)
        MyYearStr = DatePart(DateInterval.Year, MyDate)

        ' The comparison turns the text back into a number. Day "7" is below 10 and becomes "07",
        ' and month "3" likewise becomes "03". This matches the two-digit day and month that the
        ' SQL side produces.
        If MyDayStr < 10 Then
            MyDayStr = "0" & MyDayStr
        End If

        If MyMonStr < 10 Then
            MyMonStr = "0" & MyMonStr
        End If

        Try
            ' Resets the retry count and proceed flag so each call starts with five fresh lock
            ' retries.
            MyDBLockedRetry = 0
            MyDBLockedProceed = True

            ' Ends only when MyDBLocked is set False: after the steps complete, after the retries
            ' run out, or on a non-lock error.
            While MyDBLocked = True
                Try
                    '   Attempt to read DB, throw exception if locked
                    DS_COUNT_qry_IMPOUND_INFO1.Clear()
                    ' Clearing all four datasets at the start of every attempt keeps rows from a
                    ' failed attempt out of the next Fill, since each count is read from row 0.
                    DS_COUNT_qry_TRANSPORT_INFO1.Clear()
                    DS_COUNT_tbl_DISPATCH1.Clear()
                    DS_COUNT_tbl_TASKS1.Clear()

                    ' If CheckDBConnection(False) fails, MyProceed becomes 10 and every step is
                    ' skipped. The loop then ends normally and the count fields keep whatever
                    ' values they held before.
                    If CheckDBConnection(False) Then
                        ' Opens only if closed. The Finally block closes the connection after each
                        ' attempt, so each retry reopens it here.
                        If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    Else
                        MyProceed = 10
                        AppendSB(Me.Name.ToString & ": DB Locked - " & MyQueryType.ToString)
                    End If

                    SplashProgress = 40

                    If MyProceed <= 1 Then
                        '   Query is used by:
                        '   1. Appointment Resource Load/Update - Display to Dispatch available resources on Appointments
                        '   2. Daily Inventory - Dispatch Management of holding lot
                        '   3. Current Tow - Tow Management of holding lot
                        AppendSB("Building Impound Query...")
                        ' "SQL" compares CONVERT style 112, which gives yyyymmdd. "MDE" and any
                        ' other value build the same eight characters with FORMAT and &, padding
                        ' the year to 4 digits and the month and day to 2. For month 3 and day 7,
                        ' both forms end in "0307", matching the literal built from MyYearStr,
                        ' MyMonStr and MyDayStr.
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & " &
                                    "FORMAT(MONTH(IMPOUND_START), '0#') & " &
                                    "FORMAT(DAY(IMPOUND_START), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            ' Style 112 drops the time part, so every record timestamped anywhere
                            ' on that day matches.
                            Case Is = "SQL"
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            ' Any database type other than "SQL" and "MDE" gets the same
                            ' FORMAT-based text as "MDE".
                            Case Else
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & " &
                                    "FORMAT(MONTH(IMPOUND_START), '0#') & " &
                                    "FORMAT(DAY(IMPOUND_START), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Impound Query...")
                        ' A COUNT query returns one row, so row 0 holds the whole result.
                        DA_COUNT_qry_IMPOUND_INFO.Fill(Me.DS_COUNT_qry_IMPOUND_INFO1)
                        ' This step checks for a row through BindingContext on the dataset's
                        ' table, while the later steps check the typed table's Count. Both fall
                        ' back to 0 when no row came back.
                        If BindingContext(DS_COUNT_qry_IMPOUND_INFO1, "qry_IMPOUND_INFO").Count > 0 Then
                            IMPCount = DS_COUNT_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(0).MyCount
                        Else
                            IMPCount = 0
                        End If
                        ' Clearing right after the read lets the release and auction steps reuse
                        ' this same dataset.
                        DS_COUNT_qry_IMPOUND_INFO1.Clear()
                        AppendSB("Impound Query Complete...")
                        SplashProgress = 50

                        ' The cursor moves only after the count is stored. An exception earlier in
                        ' this step leaves MyProceed unchanged, so the retry repeats this step.
                        MyProceed += 1
                    End If   ' (IMPCount)

                    ' Reuses the impound adapter and overwrites its CommandText, so the steps
                    ' depend on running in order. Only the date column (RELEASE_DATE) differs from
                    ' the impound step.
                    If MyProceed <= 2 Then
                        AppendSB("Building Release Query...")
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & " &
                                    "FORMAT(MONTH(RELEASE_DATE), '0#') & " &
                                    "FORMAT(DAY(RELEASE_DATE), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Is = "SQL"
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (CONVERT(VARCHAR, RELEASE_DATE, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Else
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (FORMAT(YEAR(RELEASE_DATE), '000#') & " &
                                    "FORMAT(MONTH(RELEASE_DATE), '0#') & " &
                                    "FORMAT(DAY(RELEASE_DATE), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Release Query...")
                        DA_COUNT_qry_IMPOUND_INFO.Fill(Me.DS_COUNT_qry_IMPOUND_INFO1)

                        If DS_COUNT_qry_IMPOUND_INFO1.qry_IMPOUND_INFO.Count > 0 Then
                            RELCount = DS_COUNT_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(0).MyCount
                        Else
                            RELCount = 0
                        End If
                        DS_COUNT_qry_IMPOUND_INFO1.Clear()
                        AppendSB("Release Query Complete...")
                        SplashProgress = 55

                        MyProceed += 1
                    End If   ' (RELCount)

                    ' Same adapter and dataset again, this time filtered on AUCTION_DATE, with the
                    ' result stored in AUCCount.
                    If MyProceed <= 3 Then
                        AppendSB("Building Auction Query...")
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & " &
                                    "FORMAT(MONTH(AUCTION_DATE), '0#') & " &
                                    "FORMAT(DAY(AUCTION_DATE), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Is = "SQL"
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (CONVERT(VARCHAR, AUCTION_DATE, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Else
                                DA_COUNT_qry_IMPOUND_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_IMPOUND_INFO " &
                                    "WHERE (FORMAT(YEAR(AUCTION_DATE), '000#') & " &
                                    "FORMAT(MONTH(AUCTION_DATE), '0#') & " &
                                    "FORMAT(DAY(AUCTION_DATE), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Auction Query...")
                        DA_COUNT_qry_IMPOUND_INFO.Fill(Me.DS_COUNT_qry_IMPOUND_INFO1)

                        If DS_COUNT_qry_IMPOUND_INFO1.qry_IMPOUND_INFO.Count > 0 Then
                            AUCCount = DS_COUNT_qry_IMPOUND_INFO1.qry_IMPOUND_INFO(0).MyCount
                        Else
                            AUCCount = 0
                        End If
                        DS_COUNT_qry_IMPOUND_INFO1.Clear()
                        AppendSB("Auction Query Complete...")
                        SplashProgress = 60

                        MyProceed += 1
                    End If   ' (AUCCount)

                    ' Uses its own transport adapter and dataset and filters on TOW_START, so it
                    ' shares no command text with the three impound-view steps.
                    If MyProceed <= 4 Then
                        '   Query is used by:
                        '       1. Appointment Resource Load/Update - Display to Dispatch available resources on Appointments
                        '       2. Daily Inventory - Dispatch Management of tage store
                        '       3. Current Tow - Tow Management of tag store
                        AppendSB("Building Transport Query...")
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_qry_TRANSPORT_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_TRANSPORT_INFO " &
                                    "WHERE (FORMAT(YEAR(TOW_START), '000#') & " &
                                    "FORMAT(MONTH(TOW_START), '0#') & " &
                                    "FORMAT(DAY(TOW_START), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Is = "SQL"
                                DA_COUNT_qry_TRANSPORT_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_TRANSPORT_INFO " &
                                    "WHERE (CONVERT(VARCHAR, TOW_START, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Else
                                DA_COUNT_qry_TRANSPORT_INFO.SelectCommand.CommandText =
                                    "SELECT COUNT(INVOICE_NUMBER) as MyCount FROM qry_TRANSPORT_INFO " &
                                    "WHERE (FORMAT(YEAR(TOW_START), '000#') & " &
                                    "FORMAT(MONTH(TOW_START), '0#') & " &
                                    "FORMAT(DAY(TOW_START), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Transport Query...")
                        DA_COUNT_qry_TRANSPORT_INFO.Fill(Me.DS_COUNT_qry_TRANSPORT_INFO1)

                        If DS_COUNT_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO.Count > 0 Then
                            TRNCount = DS_COUNT_qry_TRANSPORT_INFO1.qry_TRANSPORT_INFO(0).MyCount
                        Else
                            TRNCount = 0
                        End If
                        DS_COUNT_qry_TRANSPORT_INFO1.Clear()
                        AppendSB("Transport Query Complete...")
                        SplashProgress = 65

                        MyProceed += 1
                    End If   ' (TRNCount)

                    ' Counts CALL_NUMBER in tbl_DISPATCH by PICKUP_TIME_ACTUAL, using the same
                    ' three-way dialect choice as the earlier steps.
                    If MyProceed <= 5 Then
                        AppendSB("Building Dispatch Query...")
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_tbl_DISPATCH.SelectCommand.CommandText =
                                    "SELECT COUNT(CALL_NUMBER) as MyCount " &
                                    "FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " &
                                    "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " &
                                    "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Is = "SQL"
                                DA_COUNT_tbl_DISPATCH.SelectCommand.CommandText =
                                    "SELECT COUNT(CALL_NUMBER) as MyCount " &
                                    "FROM tbl_DISPATCH WHERE (CONVERT(VARCHAR, PICKUP_TIME_ACTUAL, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Else
                                DA_COUNT_tbl_DISPATCH.SelectCommand.CommandText =
                                    "SELECT COUNT(CALL_NUMBER) as MyCount " &
                                    "FROM tbl_DISPATCH WHERE (FORMAT(YEAR(PICKUP_TIME_ACTUAL), '000#') & " &
                                    "FORMAT(MONTH(PICKUP_TIME_ACTUAL), '0#') & " &
                                    "FORMAT(DAY(PICKUP_TIME_ACTUAL), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Dispatch Query...")
                        DA_COUNT_tbl_DISPATCH.Fill(Me.DS_COUNT_tbl_DISPATCH1)
                        If DS_COUNT_tbl_DISPATCH1.tbl_DISPATCH.Count > 0 Then
                            DISCount = DS_COUNT_tbl_DISPATCH1.tbl_DISPATCH(0).MyCount
                        Else
                            DISCount = 0
                        End If
                        DS_COUNT_tbl_DISPATCH1.Clear()
                        AppendSB("Dispatch Query Complete...")
                        SplashProgress = 70

                        MyProceed += 1
                    End If   ' (DISCount)

                    ' Restricts tbl_TASKS to TASK_TYPE 'APPT'. The next step reuses this adapter
                    ' with 'TASK', so the two counts differ only by that filter.
                    If MyProceed <= 6 Then
                        '   Query is used by:
                        '       1. Daily Lookout - Tasks/Appointments
                        '       2. Appointments
                        '       3. Tasks
                        AppendSB("Building Appointment Query...")
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_tbl_TASKS.SelectCommand.CommandText =
                                    "SELECT COUNT(TASK_ID) as MyCount FROM tbl_TASKS " &
                                    "WHERE (TASK_TYPE = 'APPT') AND (FORMAT(YEAR(TASK_START_TIME), '000#') & " &
                                    "FORMAT(MONTH(TASK_START_TIME), '0#') & " &
                                    "FORMAT(DAY(TASK_START_TIME), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Is = "SQL"
                                DA_COUNT_tbl_TASKS.SelectCommand.CommandText =
                                    "SELECT COUNT(TASK_ID) as MyCount FROM tbl_TASKS " &
                                    "WHERE (TASK_TYPE = 'APPT') AND (CONVERT(VARCHAR, TASK_START_TIME, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Else
                                DA_COUNT_tbl_TASKS.SelectCommand.CommandText =
                                    "SELECT COUNT(TASK_ID) as MyCount FROM tbl_TASKS " &
                                    "WHERE (TASK_TYPE = 'APPT') AND (FORMAT(YEAR(TASK_START_TIME), '000#') & " &
                                    "FORMAT(MONTH(TASK_START_TIME), '0#') & " &
                                    "FORMAT(DAY(TASK_START_TIME), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Appointment Query...")
                        DA_COUNT_tbl_TASKS.Fill(Me.DS_COUNT_tbl_TASKS1)
                        If DS_COUNT_tbl_TASKS1.tbl_TASKS.Count > 0 Then
                            APPCount = DS_COUNT_tbl_TASKS1.tbl_TASKS(0).MyCount
                        Else
                            APPCount = 0
                        End If
                        DS_COUNT_tbl_TASKS1.Clear()
                        AppendSB("Appointment Query Complete...")
                        SplashProgress = 75

                        MyProceed += 1
                    End If   ' (APPCount)

                    ' Overwrites the appointment step's CommandText on the shared tasks adapter.
                    ' The count is stored in TASCount and progress ends this step at 80.
                    If MyProceed <= 7 Then
                        '   Query is used by:
                        '       1. Daily Lookout - Tasks/Appointments
                        '       2. Tasks - Tasks in Calendar
                        '       3. Appointments - Display to Dispatch/tow management availability of resources
                        AppendSB("Building Task Query...")
                        Select Case SQL_DatabaseType
                            Case Is = "MDE"
                                DA_COUNT_tbl_TASKS.SelectCommand.CommandText =
                                    "SELECT COUNT(TASK_ID) as MyCount FROM tbl_TASKS " &
                                    "WHERE (TASK_TYPE = 'TASK') AND (FORMAT(YEAR(TASK_START_TIME), '000#') & " &
                                    "FORMAT(MONTH(TASK_START_TIME), '0#') & " &
                                    "FORMAT(DAY(TASK_START_TIME), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Is = "SQL"
                                DA_COUNT_tbl_TASKS.SelectCommand.CommandText =
                                    "SELECT COUNT(TASK_ID) as MyCount FROM tbl_TASKS " &
                                    "WHERE (TASK_TYPE = 'TASK') AND (CONVERT(VARCHAR, TASK_START_TIME, 112)) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                            Case Else
                                DA_COUNT_tbl_TASKS.SelectCommand.CommandText =
                                    "SELECT COUNT(TASK_ID) as MyCount FROM tbl_TASKS " &
                                    "WHERE (TASK_TYPE = 'TASK') AND (FORMAT(YEAR(TASK_START_TIME), '000#') & " &
                                    "FORMAT(MONTH(TASK_START_TIME), '0#') & " &
                                    "FORMAT(DAY(TASK_START_TIME), '0#')) = '" & MyYearStr & MyMonStr & MyDayStr & "'"
                        End Select

                        AppendSB("Executing Task Query...")
                        DA_COUNT_tbl_TASKS.Fill(Me.DS_COUNT_tbl_TASKS1)
                        If DS_COUNT_tbl_TASKS1.tbl_TASKS.Count > 0 Then
                            TASCount = DS_COUNT_tbl_TASKS1.tbl_TASKS(0).MyCount
                        Else
                            TASCount = 0
                        End If
                        DS_COUNT_tbl_TASKS1.Clear()
                        AppendSB("Task Query Complete...")
                        SplashProgress = 80

                        MyProceed += 1
                    End If   ' (TASCount)

                    ' A retry count above zero means at least one lock failure came before this
                    ' successful pass.
                    If MyDBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Leaves the While loop after a pass with no exception, including the pass
                    ' where MyProceed was 10.
                    MyDBLocked = False

                Catch ex As Exception
                    ' DBException decides whether the message is a lock. Only locks are retried,
                    ' and any other error takes the Else branch.
                    If DBException(ex.Message.ToString) = True Then
                        ' The retry count reaches 5 after five waits, so the sixth lock failure
                        ' lands here. Both flags are then cleared, which ends the loop without
                        ' another wait, and the counts for unfinished steps keep their earlier
                        ' values.
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                        End If

                        If MyDBLockedProceed = True Then
                            ' The message shows the upcoming attempt number. On the first lock
                            ' failure the count is 0, so it reads "Retry 1 of 5".
                            AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1

                            '   Loop
                            While MyDBLockedPause = True
                                '   break out of wait
                                If MyLoopCount >= 100000 Then
                                    ' The loop exits only through this branch, so the wait is
                                    ' measured in iterations of MyLoopCount rather than in time.
                                    ' If MyDBLockedPause is already False on entry, no wait
                                    ' happens at all.
                                    MyDBLockedPause = False
                                Else
                                    MyLoopCount += 1
                                End If
                            End While
                            ' After the wait, the pause flag is set back so the next lock failure
                            ' enters the wait loop again. The wait spins until MyLoopCount reaches
                            ' 100000, and MyLoopCount is set back to 0 after each wait.
                            MyDBLockedPause = True
                            MyLoopCount = 0
                        End If
                    Else
                        ' A non-lock error is logged, both loop flags are cleared and the
                        ' exception is rethrown. This method's outer Catch receives it and logs it
                        ' a second time, so it does not reach the Load handler.
                        AppendSB(Me.Name.ToString & ": " & MyQueryType.ToString)
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        '   DB error, gracefully shutdown here - need to force close DB to write changes
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, successful or not, so the connection never stays
                    ' open between retries. Progress is set to 100 even when the steps failed.
                    oConnTowAdmin.Close()
                    SplashProgress = 100
                End Try
            End While

            ' After the loop ends normally, MyDBLocked, MyDBLockedPause and MyDBLockedRetry return
            ' to their starting values, so a later call enters the While loop again with a full
            ' wait and five retries.
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0

        Catch ex As Exception
            ' Receives the exception rethrown from the inner Else branch and logs the form name,
            ' query type, message and stack. Nothing is rethrown, so the Load handler's Finally
            ' still runs as usual.
            AppendSB(Me.Name.ToString)
            AppendSB("QueryType: " & MyQueryType)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------

End Class
