Imports System.Data.SqlClient
Imports System.Threading
Imports System.Data.OleDb
Imports System.Windows.Forms.SystemInformation
Imports Telerik.WinControls.UI
Imports System.IO
Imports Telerik.WinControls.UI.Export

Partial Public Class DSPNewImpound1
    Inherits System.Windows.Forms.Form

#Region "Lien State"
    ''' <summary>
    ''' Creates the state-specific lien row for the invoice in IMPSQLCriteria, which btnAddNew_Click
    ''' sets just before calling this. Only the CA and IN branches do any work; FL, TX, WA and any
    ''' other state name fall through the Select Case and leave the lien tables untouched.
    ''' </summary>
    Friend Sub CreateStateLien()
        Select Case TowAdminWA.StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                ' The CA query text is set on OleDbSelectCommand4 before DA_tbl_LIEN_CA fills. The
                ' invoice number is concatenated straight into the SQL, and RemoveApostrophe in
                ' btnAddNew_Click strips quotes from it first.
                Me.OleDbSelectCommand4.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = '" & IMPSQLCriteria & "'"
                Me.DS_tbl_LIEN_CA1.Clear()
                Me.DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
                ' A row already exists for this invoice, so nothing is added. Calling this again
                ' for the same invoice is therefore harmless.
                If Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_Lien_CA").Count > 0 Then Exit Sub
                ' Builds the new CA lien row in memory only. The invoice number comes from
                ' txtInvoiceNumber, every date column gets the same fixed date literal, and every
                ' flag starts False. The row reaches the database only through the save loop
                ' below.
                Me.DS_tbl_LIEN_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(#1/1/1901#, False, #1/1/1901#, False, #1/1/1901#, #1/1/1901#, txtInvoiceNumber.Text, False, #1/1/1901#, False, False, False, #1/1/1901#, False, False, #1/1/1901#, False, False, #1/1/1901#, #1/1/1901#, False, #1/1/1901#)
                Try
                    ' DBLockedRetry, DBLockedProceed, DBLocked, DBLockedFail and DBLockedPause are
                    ' shared form state, reused by every retry loop in this class. Each loop must
                    ' reset them on entry and restore them on exit, or the next loop would start
                    ' with a stale retry count or skip its pauses.
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False
                    ' Repeats the save until it succeeds or an outcome clears DBLocked. Outcomes
                    ' that stop the loop: a key violation, the user declining to wait, or any
                    ' error that is not a lock.
                    While DBLocked
                        Try
                            Dim myDataset As New DS_tbl_LIEN_CA
                            ' Commits any pending edit in the binding so the added row is counted
                            ' as a change by GetChanges.
                            Me.BindingContext(DS_tbl_LIEN_CA1, "tbl_Lien_CA").EndCurrentEdit()
                            ' GetChanges returns only the added or modified rows, or Nothing when
                            ' there are none. In that case nothing is written and the loop still
                            ' ends as a success.
                            myDataset = DS_tbl_LIEN_CA1.GetChanges
                            If Not myDataset Is Nothing Then
                                Try
                                    If Not myDataset Is Nothing Then
                                        OleDbConnection1.Open()
                                        ' Update writes the changed rows. Merge then copies back
                                        ' anything the adapter filled in during the write, and
                                        ' AcceptChanges marks every row unchanged, so a retry or a
                                        ' later save will not insert the same row again.
                                        DA_tbl_LIEN_CA.Update(myDataset)
                                        DS_tbl_LIEN_CA1.Merge(myDataset)
                                        DS_tbl_LIEN_CA1.AcceptChanges()
                                    End If
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": CreateStateLien CA (1)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    ' Rethrowing sends the failure to the enclosing Catch of the
                                    ' retry loop, which decides whether it is a duplicate key, a
                                    ' lock to retry, or a fatal error. The Finally block still
                                    ' closes the connection first.
                                    Throw ex
                                Finally
                                    OleDbConnection1.Close()
                                End Try
                            End If
                            If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                            ShowNext = True
                            DBLocked = False
                        Catch ex As Exception
                            ' A primary key or unique violation means the lien row for this
                            ' invoice already exists in the database, so it is treated as success:
                            ' ShowNext is set and the loop ends without retrying.
                            If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                ShowNext = True
                                DBLocked = False
                            Else
                                If DBException(ex.Message.ToString) = True Then
                                    ' Counts attempts per round. The first lock logs "Retry 1 of
                                    ' 5" and raises DBLockedRetry to 1. After five such failures
                                    ' DBLockedRetry is 5, so the sixth lock asks the user. Yes
                                    ' resets the count to 0 for another round of five; No sets
                                    ' DBLockedProceed False, so the increment and pause below are
                                    ' skipped and the loop ends.
                                    If DBLockedRetry >= 5 Then ' 10 seconds
                                        AppendSB("Continue to Wait?")
                                        ProcessingPause = True
                                        If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                            AppendSB("No")
                                            ShowNext = False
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
                                        DBLockedRetry = DBLockedRetry + 1
                                        While DBLockedPause = True '-- pause 2 seconds
                                        End While
                                        DBLockedPause = True
                                    End If
                                Else
                                    AppendSB(Me.Name.ToString & ": CreateStateLien CA (2)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                End If
                            End If
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End While
                    ' Restores the shared lock flags to their starting values for whichever retry
                    ' loop runs next. DBLockedFail is left as set, so a caller can still see
                    ' whether this save gave up.
                    DBLocked = True
                    DBLockedPause = True
                    DBLockedRetry = 0
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": CreateStateLien CA (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Case "IN"
                ' The IN branch mirrors the CA branch, using the IN lien table, its dataset, and
                ' the adapter's own SelectCommand.
                Me.DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN WHERE IN_INVOICE_NUMBER = '" & IMPSQLCriteria & "'"
                Me.DS_tbl_LIEN_IN1.Clear()
                Me.DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                ' An existing IN lien row for this invoice means nothing is added.
                If Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_Lien_IN").Count > 0 Then Exit Sub
                ' The new IN row takes its invoice number from txtInvoiceNumber, the same fixed
                ' date literal in each date column, and False in each flag.
                Me.DS_tbl_LIEN_IN1.tbl_LIEN_IN.Addtbl_LIEN_INRow(#1/1/1901#, #1/1/1901#, #1/1/1901#, txtInvoiceNumber.Text,
                                                                 False, False, #1/1/1901#, False, #1/1/1901#, False, #1/1/1901#, False, #1/1/1901#)

                Try
                    DBLockedRetry = 0
                    DBLockedProceed = True
                    DBLocked = True
                    DBLockedFail = False
                    ' Same retry loop as the CA branch: key violations count as success, locks are
                    ' retried in rounds of five with a prompt, and other errors stop the loop with
                    ' DBLockedFail set.
                    While DBLocked
                        Try
                            Dim myDataset As New DS_tbl_LIEN_IN
                            Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_Lien_IN").EndCurrentEdit()
                            myDataset = DS_tbl_LIEN_IN1.GetChanges
                            If Not myDataset Is Nothing Then
                                Try
                                    If Not myDataset Is Nothing Then
                                        OleDbConnection1.Open()
                                        DA_tbl_LIEN_IN.Update(myDataset)
                                        DS_tbl_LIEN_IN1.Merge(myDataset)
                                        DS_tbl_LIEN_IN1.AcceptChanges()
                                    End If
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": CreateStateLien IN (1)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex 'sends error message to the outer catch.
                                Finally
                                    OleDbConnection1.Close()
                                End Try
                            End If
                            If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                            ShowNext = True
                            DBLocked = False
                        Catch ex As Exception
                            If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                ShowNext = True
                                DBLocked = False
                            Else
                                If DBException(ex.Message.ToString) = True Then
                                    If DBLockedRetry >= 5 Then ' 10 seconds
                                        AppendSB("Continue to Wait?")
                                        ProcessingPause = True
                                        If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                            AppendSB("No")
                                            ShowNext = False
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
                                        DBLockedRetry = DBLockedRetry + 1
                                        While DBLockedPause = True '-- pause 2 seconds
                                        End While
                                        DBLockedPause = True
                                    End If
                                Else
                                    AppendSB(Me.Name.ToString & ": CreateStateLien IN (2)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                End If
                            End If
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End While
                    ' Restores the shared lock flags for the next retry loop, as in the CA branch.
                    DBLocked = True
                    DBLockedPause = True
                    DBLockedRetry = 0
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": CreateStateLien IN (3)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Case Else
        End Select
    End Sub
#End Region
    ''' <summary>
    ''' Abandons the new-invoice dialog. ShowNext False tells whatever opened the form that no
    ''' invoice was created.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Discards any uncommitted edit on the current impound row so it is not saved later.
        Me.BindingContext(DS_IMP_Invoice1, "tbl_IMPOUNDS").CancelCurrentEdit()
        ShowNext = False
        Me.Close()
    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        ' The trimmed, apostrophe-stripped number is used for every lookup and for creating the
        ' invoice. An empty result stops here and leaves the form open.
        Dim NewInvoiceNumber As String = RemoveApostrophe(txtInvoiceNumber.Text.Trim)
        If NewInvoiceNumber = "" Then
            MsgBox("Please enter the Invoice number you want to add", MsgBoxStyle.OkOnly, "Missing Invoice Number")
            Exit Sub
        End If
        AppendSB("Click Add New Invoice from Dispatch: " & NewInvoiceNumber)
        ' XProcessCount counts nested busy operations. Going from 0 to 1 starts the splash; if
        ' another operation is already running, the count goes to 2 and the existing splash is
        ' reused.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim tmpSplash As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            tmpSplash.Start()
        End If
        Dim Proceed As Boolean = False
        ' Load_tbl_IMPOUNDS returns a row count, or -1 when loading gave up. So a positive value
        ' means a duplicate, -1 means failure, and 0 means the number is free in the live
        ' database.
        Dim FoundCount As Integer = Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & NewInvoiceNumber & "'", False)
        If FoundCount > 0 Then
            Proceed = False
            ProcessingPause = True
            MsgBox("Invoice # " & NewInvoiceNumber.ToString & " already exists", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        ElseIf FoundCount < 0 Then
            Proceed = False
        Else
            ' The archive is checked only for SQL databases or when the archive file exists next
            ' to the live database. Otherwise a number free in the live data is accepted as is.
            If SQL_DatabaseType = "SQL" Or File.Exists(DBLocation & "\TowAdmin_Archive.mde") Then
                Dim ArchiveCount As Integer = Load_tbl_IMPOUNDS(" WHERE INVOICE_NUMBER = '" & NewInvoiceNumber & "'", True)
                If ArchiveCount > 0 Then
                    Proceed = False
                    ProcessingPause = True
                    MsgBox("Invoice # " & NewInvoiceNumber.ToString & " already exists in the Archive Database", MsgBoxStyle.OkOnly, "Create New Invoice")
                    ProcessingPause = False
                ElseIf ArchiveCount < 0 Then
                    Proceed = False
                Else
                    Proceed = True
                End If
            Else
                Proceed = True
            End If
        End If
        ' The archive lookup leaves the connection string pointing at the archive. It is reset to
        ' the live database here so NewImpound and later saves write to the right place.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        If Proceed Then
            ' NewImpound's result becomes ShowNext, which decides below whether the lien and
            ' dispatch records are created.
            ShowNext = NewImpound(NewInvoiceNumber)
        Else
            ShowNext = False
        End If
        ' Undoes this click's increment. Only the last outstanding operation, reaching 0, clears
        ' WorkingBit and drops the splash.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            tmpSplash = Nothing
            GC.Collect()
        End If
        If Not ShowNext Then
            MsgBox("A new invoice could not be created, please try again.", MsgBoxStyle.OkOnly, "Create New Invoice")
        Else
            ' CreateStateLien reads the invoice number from IMPSQLCriteria, so it must be set
            ' before the call.
            IMPSQLCriteria = NewInvoiceNumber
            CreateStateLien()
            ' Links the first dispatch row to the new invoice and saves it. This assumes
            ' DS_tbl_DISPATCH1 already holds at least one dispatch row.
            DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).INVOICE_NUMBER = IMPSQLCriteria
            Save_tbl_DISPATCH()
        End If
        ' The log is flushed and the form closes on every path after the empty-number check,
        ' whether or not an invoice was created.
        LogGSB()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS1 with rows matching WhereClause from the live database, or from the
    ''' archive when parUseArchive is True. It returns the matching row count, or -1 when the lookup
    ''' was abandoned.
    ''' </summary>
    Private Function Load_tbl_IMPOUNDS(ByVal WhereClause As String, ByVal parUseArchive As Boolean) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Set on every attempt, because the connection string decides which database
                    ' this call reads. It is left in place after the method returns.
                    OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parUseArchive)
                    Me.DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & WhereClause
                    ' When CheckDBConnection reports False, a "Database is in use" exception is
                    ' raised. That sends the attempt through the same lock test and retry path as
                    ' a real database error.
                    If CheckDBConnection(True) = True Then
                        DS_tbl_IMPOUNDS1.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        Me.DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    Else
                        Dim MyError As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw MyError 'sends error message to the outer catch.
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors are retried with the same five-attempt rounds and user prompt as
                    ' CreateStateLien. A No answer sets DBLockedProceed False, which turns into
                    ' the -1 return.
                    If DBException(ex.Message.ToString) = True Then
                        If DBLockedRetry >= 5 Then ' 10 seconds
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
                            DBLockedRetry = DBLockedRetry + 1
                            While DBLockedPause = True '-- pause 2 seconds
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Impound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Non-lock errors are rethrown after Finally closes the connection. That
                        ' skips the flag reset below and reaches the outer Catch; DBLockedProceed
                        ' is already False, so the method still returns -1.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the shared lock flags for the next retry loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' The binding's count is the number of rows just filled; 0 means no invoice matched. Any
        ' path that cleared DBLockedProceed returns -1 instead, so btnAddNew_Click can tell a
        ' failure apart from a free number.
        If DBLockedProceed Then
            Return Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count
        Else
            Return -1
        End If
    End Function

End Class
