' Loads and saves rows of three tables through the form's data adapters and the shared connection
' oConnTowAdmin, which each attempt opens when needed and always closes in a Finally. Every method
' wraps its database work in the same lock-retry loop, driven by the shared fields MyDBLocked,
' MyDBLockedProceed, MyDBLockedRetry and MyDBLockedPause. Errors that DBException classifies as
' locks are retried up to five times. Other errors are logged through AppendSB and LogGSB and
' rethrown to an outer handler that shows a message box instead of passing the error to the
' caller. Saves commit pending binding edits, send only GetChanges, then merge and accept.
' Load_tbl_WS_TOWWEB also sets the gvTD globals from the first loaded row, calling
' Save_tbl_WS_TOWWEB to stamp a new last-sync time.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Math
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports TowAdmin.TowAdminGlobal

Partial Public Class ResourceThreads
    Inherits Form

#Region " ----------Database Declarations" '-----------------------------------------------------------------

#End Region

#Region " ----------Database Calls (Dispatch)"

    ''' <summary>
    ''' Loads every dispatch row not yet marked complete into DS_tbl_DISPATCH1, replacing its
    ''' contents. Failures end in a log entry and a message box, and MyDBLockedProceed is left False
    ''' when the load was abandoned or failed.
    ''' </summary>
    Private Sub Load_tbl_DISPATCH()
        Try
            'Database Is Locked Protocol
            MyDBLockedRetry = 0                                                         'Setup 5 Retries, 1/Second
            MyDBLockedProceed = True
            MyDBLocked = True
            While (MyDBLocked = True)
                Try
                    ' The completion filter is written per engine: Access (MDE) accepts the FALSE
                    ' literal, while SQL Server bit columns compare against 0. Any other value
                    ' falls back to the Access form.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH " &
                                                                        "WHERE (DISPATCH_COMPLETE = FALSE)"
                        Case "SQL"
                            DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH " &
                                                                        "WHERE (DISPATCH_COMPLETE = 0)"
                        Case Else
                            DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH " &
                                                                        "WHERE (DISPATCH_COMPLETE = FALSE)"
                    End Select
                    ' Opens only when closed, because Open on an already open connection raises.
                    ' The Finally closes it after every attempt, whether it succeeded or failed.
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    ' Cleared before Fill so rows from an earlier load, including dispatches
                    ' completed since then, do not remain alongside the fresh result.
                    DS_tbl_DISPATCH1.Clear()
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                    ' Logged only when at least one lock retry happened, matching the retry
                    ' messages below.
                    If MyDBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    MyDBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Gives up on the sixth locked attempt. The first failure sees a count of
                        ' 0 and each retry adds one, so after failures at counts 0 through 4 the
                        ' count is 5, and the next locked failure stops the loop with
                        ' MyDBLockedProceed False and the count back at 0.
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If
                        If MyDBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1                                                        'Setup Retry Count, 1/Second                                       '  Number of Seconds to Delay
                            ' Nothing inside this loop clears MyDBLockedPause, so it spins until
                            ' other code sets it False. The spacing between retries depends
                            ' entirely on that other code.
                            While (MyDBLockedPause = True)                                              ' Pause for Specified Time
                            End While
                            ' Re-arms the pause so the next retry waits again.
                            MyDBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        ' Rethrown so the outer Catch shows the message box; the Finally still
                        ' closes the connection first.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            ' Restores the shared flags to their starting values for the next database call.
            ' MyDBLockedProceed is left holding the outcome of this one.
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause are held True only while the modal message box is
            ' open, then cleared.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If MyDBLockedProceed Then

        Else

        End If

    End Sub

    ''' <summary>
    ''' Writes pending dispatch changes to the database. parCallID is used only to report and record
    ''' a duplicate key.
    ''' </summary>
    Private Function Save_tbl_DISPATCH(ByVal parCallID As String) As Boolean
        Try
            'Database Is Locked Protocol
            MyDBLockedRetry = 0                                                         'Setup 5 Retries, 1/Second
            MyDBLockedProceed = True
            MyDBLocked = True
            While (MyDBLocked = True)
                Try
                    '  'The code below is supplied by Microsoft and should be used whenever updating data adapter values
                    '  'This code ensures that only the most recent data is submitted with the update
                    Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                    '  'Get changes in Data Set
                    Dim ds2save As New DS_tbl_DISPATCH
                    ' EndCurrentEdit above first pushes any in-progress edit from bound controls
                    ' into the dataset, so GetChanges includes it. GetChanges returns only added,
                    ' modified and deleted rows, or Nothing when there are none.
                    ds2save = CType(DS_tbl_DISPATCH1.GetChanges(), DS_tbl_DISPATCH)
                    ' With no changes the update is skipped, but the attempt still counts as a
                    ' success and ends the loop.
                    If Not ds2save Is Nothing Then
                        '    ' Update Database
                        Try
                            oConnTowAdmin.Open()
                            ' Update runs the adapter's insert, update and delete commands against
                            ' the changed rows of the copy only.
                            DA_tbl_DISPATCH.Update(ds2save)
                            ' Merging brings values written into the copy during Update back into
                            ' the bound dataset. AcceptChanges then marks all rows unchanged so
                            ' the next save does not resend them.
                            DS_tbl_DISPATCH1.Merge(ds2save)
                            DS_tbl_DISPATCH1.AcceptChanges()
                        Catch ex As Exception
                            ' Logged here, then rethrown so the outer Catch of the loop can test
                            ' the message for a duplicate key or a lock.
                            AppendSB(Me.Name.ToString & ": Save Dispatch (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If MyDBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    MyDBLocked = False
                Catch ex As Exception
                    ' Under the default binary comparison Like is case-sensitive, so the
                    ' upper-case SQL Server wording needs its own pattern. This test runs before
                    ' DBException so a key violation is never retried as a lock. The call ID is
                    ' recorded in gvListTDCallDup, and the pending changes are dropped.
                    If ex.Message Like "*primary key*" Or
                       ex.Message Like "*unique*" Or
                       ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        gvListTDCallDup.Add(parCallID)
                        ' MsgBox is modal, so ProcessingPause stays True until the user dismisses
                        ' the duplicate warning.
                        ProcessingPause = True
                        MsgBox("A duplicate call in the cloud was detected: Call Number " & parCallID & " already exists in the local Database.",
                               MsgBoxStyle.OkOnly, "Duplicate Call Number")
                        ProcessingPause = False
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        ShowNext = False
                        ' RejectChanges rolls back every pending change in DS_tbl_DISPATCH1, not
                        ' only rows for parCallID. Nothing is rethrown, so the error message box
                        ' is not shown and the loop ends with MyDBLockedProceed False.
                        DS_tbl_DISPATCH1.RejectChanges()
                    ElseIf DBException(ex.Message.ToString) Then
                        ' Same give-up rule as Load_tbl_DISPATCH: the sixth consecutive locked
                        ' failure stops retrying.
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If
                        If MyDBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1                                                        'Setup Retry Count, 1/Second                                       '  Number of Seconds to Delay
                            While (MyDBLockedPause = True)                                              ' Pause for Specified Time
                            End While
                            MyDBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save Dispatch (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        ' Reaches the outer Catch below, which reports it again with the (2) tag
                        ' and shows the message box.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Dispatch (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Function

#End Region

#Region " ----------Database Calls (RC DATA)"

    ''' <summary>
    ''' Loads tbl_RC_DATA rows and returns how many the binding context sees, or 0 when the load was
    ''' abandoned. parWhereClause is appended right after the table name with no space, so it must
    ''' begin with a space, such as " WHERE X = 1", or be empty to load all rows.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String) As Integer

        Try
            'Database Is Locked Protocol
            MyDBLockedRetry = 0                                                         'Setup 5 Retries, 1/Second
            MyDBLockedProceed = True
            MyDBLocked = True
            While (MyDBLocked = True)
                Try
                    '  Prepare SQL Statement
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_RC_DATA() & " FROM tbl_RC_DATA" & parWhereClause
                    '  Open the ADO connection if not Open     Fill up data set with Records; 
                    '  Fill operations will raise exceptions if the DB cannot be connected, i.e. isn’t there
                    If CheckDBConnection(True) Then
                        ' Reached only when CheckDBConnection(True) passed.
                        If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                        DS_tbl_RC_DATA1.Clear()
                        DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                    Else
                        ' A failed connection check becomes an exception, and DBException's test
                        ' of this message decides whether it is retried as a lock or reported as
                        ' an error.
                        Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                    If MyDBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    MyDBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If
                        If MyDBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1                                                        'Setup Retry Count, 1/Second                                       '  Number of Seconds to Delay
                            While (MyDBLockedPause = True)                                              ' Pause for Specified Time
                            End While
                            MyDBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        ' The outer Catch logs under the same tag, so a non-lock failure appears
                        ' twice in the status log.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If MyDBLockedProceed Then
            ' A fill of 12 rows returns 12. A return of 0 does not distinguish an empty result
            ' from a load that gave up or failed.
            Return Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            Return 0
        End If                                                                         ' Indicated Load was Successful
    End Function

    ''' <summary>
    ''' Saves pending RC data changes with the same GetChanges, Update, Merge and AcceptChanges
    ''' sequence as Save_tbl_DISPATCH. There is no duplicate-key branch, so key violations go
    ''' through DBException like any other error.
    ''' </summary>
    Private Sub Save_tbl_RC_DATA()
        Try
            'Database Is Locked Protocol
            MyDBLockedRetry = 0                                                         'Setup 5 Retries, 1/Second
            MyDBLockedProceed = True
            MyDBLocked = True
            While (MyDBLocked = True)
                Try
                    '  'The code below is supplied by Microsoft and should be used whenever updating data adapter values
                    '  'This code ensures that only the most recent data is submitted with the update
                    Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").EndCurrentEdit()
                    '  'Get changes in Data Set
                    Dim ds2save As New DS_tbl_RC_DATA
                    ds2save = CType(DS_tbl_RC_DATA1.GetChanges(), DS_tbl_RC_DATA)
                    If Not ds2save Is Nothing Then
                        '    ' Update Database
                        Try
                            ' A failed connection check is turned into an exception so it takes
                            ' the same path as a database error.
                            If CheckDBConnection(True) Then
                                If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                                DA_tbl_RC_DATA.Update(ds2save)
                                DS_tbl_RC_DATA1.Merge(ds2save)
                                DS_tbl_RC_DATA1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            ' Rethrown unchanged so lock errors from Update reach the retry logic
                            ' in the outer Catch.
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If MyDBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    MyDBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If
                        If MyDBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1                                                        'Setup Retry Count, 1/Second                                       '  Number of Seconds to Delay
                            While (MyDBLockedPause = True)                                              ' Pause for Specified Time
                            End While
                            MyDBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If MyDBLockedProceed Then

        Else

        End If

    End Sub

#End Region

#Region " ----------Database Calls (tbl_WS_TOWWEB Business Parameters)" 

    ''' <summary>
    ''' Loads the TOWWEB parameter rows, then sets the sync globals from the first row. WhereClause
    ''' is appended with no leading space, so the same rule as parWhereClause applies.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)
        Try
            'Database Is Locked Protocol
            MyDBLockedRetry = 0                                                         'Setup 5 Retries, 1/Second
            MyDBLockedProceed = True
            MyDBLocked = True
            While (MyDBLocked = True)
                Try
                    '  Prepare SQL Statement
                    OleDbSelectCommand18.CommandText = "SELECT " & FieldList_tbl_WS_TOWWEB() & " FROM tbl_WS_TOWWEB" & WhereClause
                    '  Open the ADO connection if not Open
                    '  Fill operations will raise exceptions if the DB cannot be connected, i.e. isn’t there
                    If CheckDBConnection(False) Then
                        ' The text set on OleDbSelectCommand18 affects this Fill only if that
                        ' command is DA_tbl_WS_TOWWEB's SelectCommand.
                        If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                        DS_tbl_WS_TOWWEB1.Clear()
                        DA_tbl_WS_TOWWEB.Fill(DS_tbl_WS_TOWWEB1)
                    Else
                        ' Unlike the other loaders, a failed CheckDBConnection(False) neither
                        ' throws nor retries. It logs, clears MyDBLockedProceed and falls through
                        ' to end the loop, so the section below sets gvTDSyncIsMe False.
                        AppendSB(Me.Name.ToString & ": DB Locked - Load_tbl_WS_TOWWEB")
                        MyDBLockedProceed = False
                    End If
                    If MyDBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    MyDBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If MyDBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            AppendSB("No")
                            MyDBLockedProceed = False
                            MyDBLocked = False
                            MyDBLockedRetry = 0
                        End If
                        If MyDBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & MyDBLockedRetry + 1 & " of 5 in One Moment...")
                            MyDBLockedRetry += 1                                                        'Setup Retry Count, 1/Second                                       '  Number of Seconds to Delay
                            While (MyDBLockedPause = True)                                              ' Pause for Specified Time
                            End While
                            MyDBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_WS_TOWWEB (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        MyDBLockedProceed = False
                        MyDBLocked = False
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            MyDBLocked = True
            MyDBLockedPause = True
            MyDBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_WS_TOWWEB (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly,
                   Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Only the first row, tbl_WS_TOWWEB(0), is read. In every branch gvTDSyncActive ends False
        ' and both dispatch IDs become the string "NULL", not a database null. An active auction
        ' flag also copies the member ID into gvTABusinessId.
        If MyDBLockedProceed Then
            If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
                If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE Then
                    gvTABusinessId = DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_MEMBER_ID.ToString
                    gvTDSyncActive = False
                    gvTowDispatchID1 = "NULL"
                    gvTowDispatchID2 = "NULL"
                Else
                    gvTDSyncActive = False
                    gvTowDispatchID1 = "NULL"
                    gvTowDispatchID2 = "NULL"
                End If
            Else
                gvTDSyncActive = False
                gvTowDispatchID1 = "NULL"
                gvTowDispatchID2 = "NULL"
            End If

            ' Runs only while gvTDSyncActive is True.
            If gvTDSyncActive = True Then
                ' At error counts 4 and 8 the count is bumped to 5 or 9 and this instance sits out
                ' the round. Each of those counts therefore skips exactly one round.
                If gvSyncErrorCount = 4 Or gvSyncErrorCount = 8 Then
                    gvSyncErrorCount += 1
                    gvTDSyncIsMe = False
                    AppendSB("Not Me: Error Count = " & gvSyncErrorCount.ToString)
                Else
                    ' DateDiff in seconds gives Now minus LAST_SYNC, so a value below -60 means
                    ' the stored time is more than a minute in the future. For example, a
                    ' LAST_SYNC two minutes ahead gives -120, so it is reset to Now and saved.
                    If DateDiff(DateInterval.Second, DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC, Now) < -60 Then
                        Try
                            AppendSB("TDSync Negative Date Detected: " & DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC.ToString)
                            AppendSB("Resetting...")
                            DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC = Now
                            ' The save result becomes gvTDSyncIsMe. If Save_tbl_WS_TOWWEB throws,
                            ' the assignment does not happen and gvTDSyncIsMe keeps its earlier
                            ' value.
                            gvTDSyncIsMe = Save_tbl_WS_TOWWEB()
                            If gvTDSyncIsMe Then

                            Else
                                AppendSB("Not Me: Save WSTowWeb = False")
                            End If
                            AppendSB("Reset Complete")
                        Catch ex As Exception
                            AppendSB("Not Me: Save WSTowWeb Error")
                            AppendSB(Me.Name.ToString & ": Load_tbl_WS_TOWWEB (3)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                        End Try
                    Else
                        ' More than 80 seconds since the last sync lets this instance claim it by
                        ' stamping Now and saving; a LAST_SYNC 90 seconds ago gives 90 > 80. A
                        ' value from -60 through 80, such as 30, falls to the Else branch.
                        If DateDiff(DateInterval.Second, DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC, Now) > 80 Then
                            Try
                                DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC = Now
                                ' As in the negative-date case, a thrown save leaves gvTDSyncIsMe
                                ' unchanged and is only logged.
                                gvTDSyncIsMe = Save_tbl_WS_TOWWEB()
                                If gvTDSyncIsMe Then

                                Else
                                    AppendSB("Not Me: Save WSTowWeb = False")
                                End If
                            Catch ex As Exception
                                AppendSB("Not Me: Save WSTowWeb Error")
                                AppendSB(Me.Name.ToString & ": Load_tbl_WS_TOWWEB (4)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                            End Try
                        Else
                            ' Logs the stored time and the difference so the decision can be
                            ' checked from the status log.
                            gvTDSyncIsMe = False
                            AppendSB("Not Me - Time: " & DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC.ToString)
                            AppendSB("Not Me - Seconds Differental: " & DateDiff(DateInterval.Second, DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_LAST_SYNC, Now).ToString)
                        End If
                    End If
                End If
            End If
        Else
            ' A load that was abandoned or failed never sets gvTDSyncIsMe True.
            gvTDSyncIsMe = False
        End If
    End Sub

#End Region

End Class
