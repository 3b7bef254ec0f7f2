' Runs a dialog for adding or editing one record: either a report code (types 1 to 4, each with
' its own caption) or a custom commission rate (type 101), chosen by the shared ReportCodeType
' value. On load it fills the matching typed dataset through an OLE DB adapter, with ReportCodeSQL
' appended to the query. It then shows the matching set of boxes and applies permission and expiry
' checks to the Apply button. Apply fills empty boxes, adds a new row when AddReportCode is set,
' and writes the dataset's changes back. Every database step runs inside the same retry loop,
' driven by the shared DBLocked flags, which asks the user whether to keep waiting after five
' locked attempts.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Object

Public Partial Class ReportCodeAddEdit
    ''' <summary>
    ''' Runs with NoEvents and SubFormLoading set, and clears both near the end. If the loader or
    ''' the type check sets DBLockedFail, the form closes itself only after flags and the log have
    ''' been restored.
    ''' </summary>
    Private Sub ReportCodeAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested busy sections, and only the outermost one resets the splash
        ' progress and starts the display. Example: a count of 0 becomes 1 here and the display
        ' starts; a count already at 1 becomes 2 and nothing new is started.
        XProcessCount += 1
        Dim XProcessDisplay As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessDisplay.Start()
        End If

        AppendSB("Start Loading Dataset...")

        ' The connection string is rebuilt on each load from the shared server settings and
        ' gvUseArchive, so the form reads whichever database those settings name at this moment.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        SplashProgress = 50

        ' Types 1 to 4 share one table filtered by ReportCodeSQL. Type 101 reads rows only when
        ' editing; when adding, nothing is read. Any other value loads nothing and is rejected
        ' below.
        Select Case ReportCodeType
            Case 1 To 4
                Load_tbl_REPORT_CODES(ReportCodeSQL)
            Case 101
                If AddReportCode = False Then
                    Load_tbl_COMMISSION_RATE()
                End If
        End Select
        SplashProgress = 70

        ' DBLockedProceed stays True after a successful load and is False when the user gave up
        ' waiting or a non-lock error occurred. Only in the True case are the type-specific
        ' captions and boxes set up. Report code types show the RPC controls and hide the COM
        ' ones.
        If DBLockedProceed = True Then
            Select Case ReportCodeType
                Case 1
                    lblCodeType.Text = "Type: Account Reference"
                    RPClblCodeID.Visible = True
                    RPClblDescription.Visible = True
                    RPCtxtCodeID.Visible = True
                    RPCtxtDescription.Visible = True
                    COMlblCodeID.Visible = False
                    COMlblDescription.Visible = False
                    COMtxtCodeID.Visible = False
                    COMtxtDescription.Visible = False
                Case 2
                    lblCodeType.Text = "Type: Reason Code"
                    RPClblCodeID.Visible = True
                    RPClblDescription.Visible = True
                    RPCtxtCodeID.Visible = True
                    RPCtxtDescription.Visible = True
                    COMlblCodeID.Visible = False
                    COMlblDescription.Visible = False
                    COMtxtCodeID.Visible = False
                    COMtxtDescription.Visible = False
                Case 3
                    lblCodeType.Text = "Type: PD Code"
                    RPClblCodeID.Visible = True
                    RPClblDescription.Visible = True
                    RPCtxtCodeID.Visible = True
                    RPCtxtDescription.Visible = True
                    COMlblCodeID.Visible = False
                    COMlblDescription.Visible = False
                    COMtxtCodeID.Visible = False
                    COMtxtDescription.Visible = False
                Case 4
                    lblCodeType.Text = "Type: Lien Write-Off"
                    RPClblCodeID.Visible = True
                    RPClblDescription.Visible = True
                    RPCtxtCodeID.Visible = True
                    RPCtxtDescription.Visible = True
                    COMlblCodeID.Visible = False
                    COMlblDescription.Visible = False
                    COMtxtCodeID.Visible = False
                    COMtxtDescription.Visible = False
                ' Commission mode swaps to the COM boxes and hides the inactive checkbox. The rows
                ' AddNewCOM creates carry only a description and a rate.
                Case 101
                    lblCodeType.Text = "Custom Commission Rate"
                    RPClblCodeID.Visible = False
                    RPClblDescription.Visible = False
                    RPCtxtCodeID.Visible = False
                    RPCtxtDescription.Visible = False
                    COMlblCodeID.Visible = True
                    COMlblDescription.Visible = True
                    COMtxtCodeID.Visible = True
                    COMtxtDescription.Visible = True
                    chkInactive.Visible = False
                ' An unknown type sets DBLockedFail, so the last check in this handler closes the
                ' form after the message.
                Case Else
                    DBLockedFail = True
                    MsgBox("Unknown Report Type", , "Add / Edit Report Code")
            End Select
        Else
            ' ProcessingPause is held True only while the message box is open, the same bracketing
            ' used around every message box in this form.
            ProcessingPause = True
            MsgBox("Unable to Load from Database (ReportCodeAddEdit)", , "Load Database Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - ReportCodeAddEdit")
        End If
        ' Permission checks apply only when security is active. Adding needs the add right and
        ' editing needs the edit right; otherwise Apply is disabled while Cancel stays usable.
        If Security_Activate = True Then
            If AddReportCode = True Then
                If Security_Configuration_Add = False Then btnApply.Enabled = False
            Else
                If Security_Configuration_Edit = False Then btnApply.Enabled = False
            End If
        End If

        ' An expired state disables Apply regardless of permissions, and nothing later in this
        ' form enables it again.
        If NotExpired = False Then btnApply.Enabled = False

        SplashProgress = 100
        AppendSB("End Loading Dataset")
        XProcessCount -= 1
        ' Mirrors the start of the handler: only the call that brings the count back to 0 clears
        ' WorkingBit and drops the display, so an outer busy task keeps its own display.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessDisplay = Nothing
            GC.Collect()
        End If

        ' Pressing Enter on the form clicks Apply.
        Me.AcceptButton = Me.btnApply

        SubFormLoading = False
        NoEvents = False
        LogGSB()

        If DBLockedFail = True Then Me.Close()
    End Sub

    ''' <summary>
    ''' Puts placeholder values into empty boxes before a save: codes become "0" and descriptions
    ''' ".". The caller's NoEvents value is saved and restored rather than cleared. A caller that
    ''' already had NoEvents set therefore stays guarded.
    ''' </summary>
    Private Sub NoNulls()
        Dim NoEventsValue As Boolean
        NoEventsValue = NoEvents
        NoEvents = True

        If RPCtxtCodeID.Text = "" Then RPCtxtCodeID.Text = "0"
        If RPCtxtDescription.Text = "" Then RPCtxtDescription.Text = "."
        ' Example: an empty commission box becomes "0", which then passes the IsNumeric check in
        ' Apply and is saved as a rate of 0.
        If COMtxtCodeID.Text = "" Then COMtxtCodeID.Text = "0"
        If COMtxtDescription.Text = "" Then COMtxtDescription.Text = "."

        NoEvents = NoEventsValue
    End Sub

    ''' <summary>
    ''' Appends a new report code row from the two boxes, marked active (False) and tagged with the
    ''' current ReportCodeType. It only stages the row in the dataset; Save_tbl_REPORT_CODES later
    ''' sends it to the database.
    ''' </summary>
    Private Sub AddNewRPC()
        Try
            DS_tbl_REPORT_CODES1.tbl_REPORT_CODES.Addtbl_REPORT_CODESRow(RPCtxtCodeID.Text, RPCtxtDescription.Text, False, ReportCodeType)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Appends a new commission row with the description and the rate the caller has already
    ''' converted. Like AddNewRPC, it only stages the row for Save_tbl_COMMISSION_RATE.
    ''' </summary>
    Private Sub AddNewCOM(ByVal COMRate As Double)
        Try
            DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.Addtbl_COMMISSION_RATERow(COMtxtDescription.Text, COMRate)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Commits the current edit for the active type and closes the dialog. Only a non-numeric
    ''' commission rate keeps the dialog open. Errors from the save methods are reported inside
    ''' them, errors from adding a row are reported here, and in both cases the form still closes.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        WorkingBit = True
        XProcessCount += 1
        Dim XProcessDisplay As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessDisplay.Start()
        End If

        ' CloseFlag stays True except in the invalid-rate case, so the form closes after a
        ' successful save and also after a reported error.
        Dim CloseFlag As Boolean = True

        Try
            ' Runs before rows are added, so AddNewRPC and AddNewCOM never read empty boxes.
            NoNulls()

            Select Case ReportCodeType
                ' When editing, no row is added; the save ends the current edit on the loaded row
                ' through its binding and sends that change.
                Case 1 To 4
                    If AddReportCode = True Then
                        AddNewRPC()
                    End If
                    Save_tbl_REPORT_CODES()
                Case 101
                    ' The rate text is checked before it is converted. Example: "7.5" passes and
                    ' reaches AddNewCOM as the Double 7.5, while "abc" fails and keeps the dialog
                    ' open with a message.
                    If IsNumeric(COMtxtCodeID.Text) Then
                        If AddReportCode = True Then
                            AddNewCOM(COMtxtCodeID.Text)
                        End If
                        Save_tbl_COMMISSION_RATE()
                    Else
                        CloseFlag = False
                        ProcessingPause = True
                        MsgBox("Commission Amount is Required to be a Number", , "Invalid Commission Rate")
                        ProcessingPause = False
                    End If
            End Select
        Catch ex As Exception
            ' Logs the form name, message and stack, writes the log out, then shows the same
            ' details while both pause flags are held for the message box.
            AppendSB(Me.Name.ToString + ": ApplyButton")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, , Me.Text.ToString + " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
        End Try
        ' Runs after the Try block whether it succeeded or an error was caught there, so the busy
        ' count is given back in both cases.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessDisplay = Nothing
            GC.Collect()
        End If

        LogGSB()

        If CloseFlag = True Then Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without saving. Edits in the boxes reach the dataset only, and no save runs.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    '*************************************************************************************************************
    '*************************************************************************************************************
    '***
    '*** "REPORT_CODES"
    '***
    '*************************************************************************************************************
    '*************************************************************************************************************
    Private Sub Load_tbl_REPORT_CODES(ByVal WhereClause As String)
        ' Fills DS_tbl_REPORT_CODES1 with WhereClause appended directly after the table name, so
        ' the caller must supply its own leading space and keyword, or an empty string. Success
        ' clears DBLocked and ends the loop. A lock failure waits and retries. A user refusal or
        ' another error sets DBLockedProceed False and DBLockedFail True for the caller to read.
        Dim retval As Boolean
        Try
            ' All four flags are reset at entry, so a failure left by an earlier database call
            ' cannot stop this one before it starts.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do Until DBLocked = False
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES" & WhereClause
                    ' Clears the dataset before filling, so each attempt starts empty rather than
                    ' adding to rows left by an earlier load or a failed attempt.
                    DS_tbl_REPORT_CODES1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text whether the failure counts as a
                    ' lock. True leads to a retry; False leads to logging and rethrowing.
                    retval = DBException(ex.Message.ToString)
                    If retval = True Then
                        ' After five locked attempts the user is asked whether to wait. Example:
                        ' counts 0 to 4 each log "Retry n of 5" for n from 1 to 5 and go up by
                        ' one, and the sixth failure finds 5 and asks. Yes resets the count to 0,
                        ' so another five retries run before the next question. No ends the loop
                        ' by clearing DBLocked and marks the load as failed.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Select Case MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                               "TowAdmin Database Locked")
                                Case MsgBoxResult.No
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case Else
                                    AppendSB("Yes")
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is cleared elsewhere, then sets it again
                            ' so the next retry waits too; no code in this form clears it.
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Any other error marks the load failed and is rethrown to the outer
                        ' handler for display; the Finally below closes the connection before that
                        ' handler runs.
                        AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Closes after every attempt, so each retry and any later save open the
                    ' connection again.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared flags to their resting values, so the next database call starts
            ' from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reports the error without rethrowing, so the load handler continues and reads
            ' DBLockedProceed to decide whether to set up the form.
            AppendSB(Me.Name.ToString & ": Load_tbl_DISPATCH (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same retry pattern as Load_tbl_REPORT_CODES, applied to the commission table. The
    ''' column list comes from FieldList_tbl_COMMISSION_RATE, the filter is ReportCodeSQL read
    ''' directly, and CheckDBConnection(True) is consulted before the connection is opened.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Dim retval As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do Until DBLocked = False
                Try
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() &
                        " FROM tbl_COMMISSION_RATE" & ReportCodeSQL

                    ' When CheckDBConnection returns False, a plain exception is thrown into the
                    ' same catch. DBException then judges it like any database error and may turn
                    ' it into a retry.
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_COMMISSION_RATE1.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim x As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw x
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    retval = DBException(ex.Message.ToString)
                    If retval = True Then
                        ' Uses the same five-attempt prompt as the report code loader, with Yes
                        ' resetting the count and No ending the loop as failed.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Select Case MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                               "TowAdmin Database Locked")
                                Case MsgBoxResult.No
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case Else
                                    AppendSB("Yes")
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Non-lock errors end the loop, mark the load failed and go to the outer
                        ' handler for display.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Returns the shared flags to rest for the next database call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes the staged changes of DS_tbl_REPORT_CODES1 to the database inside the shared lock
    ''' retry loop. Pending box edits are committed to the row first; then only the changed rows are
    ''' sent, merged back and accepted.
    ''' </summary>
    Private Sub Save_tbl_REPORT_CODES()
        Dim retval As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do Until DBLocked = False
                Try
                    Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
                    ' Ends the edit on the current bound row, so its new values count as changes
                    ' for GetChanges.
                    BindingContext(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").EndCurrentEdit()
                    Dim myDS_tbl_REPORT_CODES As New DS_tbl_REPORT_CODES
                    ' GetChanges returns only added, modified or deleted rows, or Nothing when
                    ' there are none; it replaces the dataset created on the line above.
                    myDS_tbl_REPORT_CODES = DS_tbl_REPORT_CODES1.GetChanges()
                    ' With no changes nothing is sent, and the attempt still counts as a success.
                    If Not myDS_tbl_REPORT_CODES Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' Update runs the adapter's insert, update and delete commands for
                                ' the changed rows, using the connection opened just above.
                                DA_tbl_REPORT_CODES.Update(myDS_tbl_REPORT_CODES)
                                ' Merging the sent copy back brings any values set on it during
                                ' Update into the bound dataset. AcceptChanges then marks every
                                ' row unchanged, so the same edits are not sent again.
                                DS_tbl_REPORT_CODES1.Merge(myDS_tbl_REPORT_CODES)
                                DS_tbl_REPORT_CODES1.AcceptChanges()
                            Else
                                ' Thrown inside the inner Try, which passes it on; the outer catch
                                ' then asks DBException whether to retry.
                                Dim x As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw x
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A lock failure retries the whole step from the top, so the edit commit and
                    ' GetChanges run again on each attempt.
                    retval = DBException(ex.Message.ToString)
                    If retval = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Select Case MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                               "TowAdmin Database Locked")
                                Case MsgBoxResult.No
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case Else
                                    AppendSB("Yes")
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveReportCodes (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Rethrown to the outer handler, which shows the error without rethrowing,
                        ' so btnApply_Click still closes the form afterwards.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Returns the shared flags to rest once the loop has ended.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": SaveReportCodes (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as Save_tbl_REPORT_CODES, applied to DS_tbl_COMMISSION_RATE1. It
    ''' commits the bound edit, sends only the changes, merges them back and accepts them, all
    ''' inside the shared retry loop.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION_RATE()
        Dim retval As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do Until DBLocked = False
                Try
                    Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
                    BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").EndCurrentEdit()
                    Dim myDS_tbl_COMMISSION_RATE As New DS_tbl_COMMISSION_RATE
                    myDS_tbl_COMMISSION_RATE = DS_tbl_COMMISSION_RATE1.GetChanges()
                    ' When no row changed, nothing is sent and the attempt is treated as a
                    ' success.
                    If Not myDS_tbl_COMMISSION_RATE Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                ' The connection is closed by the inner Finally and again by the
                                ' outer one; closing an already closed OleDbConnection raises no
                                ' error.
                                DA_tbl_COMMISSION_RATE.Update(myDS_tbl_COMMISSION_RATE)
                                DS_tbl_COMMISSION_RATE1.Merge(myDS_tbl_COMMISSION_RATE)
                                DS_tbl_COMMISSION_RATE1.AcceptChanges()
                            Else
                                Dim x As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw x
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException again decides whether this failure is a lock to retry.
                    retval = DBException(ex.Message.ToString)
                    If retval = True Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Select Case MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo,
                                               "TowAdmin Database Locked")
                                Case MsgBoxResult.No
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Case Else
                                    AppendSB("Yes")
                            End Select
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' Example: the first locked failure logs "Retry 1 of 5" and raises the
                        ' count to 1. Once the count reaches 5, the next failure prompts the user
                        ' before retrying.
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1).ToString & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Ends the loop and marks the save failed before rethrowing to the outer
                        ' handler.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the resting flag values for the next database call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' The error is shown here and not rethrown, so btnApply_Click goes on to close the
            ' form just as after a successful save.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed = True Then
        Else
        End If
    End Sub
End Class
