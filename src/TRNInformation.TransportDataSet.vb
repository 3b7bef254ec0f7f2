' Loads and saves one transport record for this form through OLE DB data adapters. The record, its
' charges, payments and transport-type linked files are filtered by the invoice number in
' TowAdminGlobal.TRNSQLCriteria, and the lookup tables are filled alongside them. Every database
' pass runs inside a retry loop driven by shared TowAdminGlobal flags (DBLocked, DBLockedRetry,
' DBLockedProceed, DBLockedFail, DBLockedPause), and the user is asked whether to keep waiting
' after every five lock failures. XProcessCount is a nesting counter, so only the outermost of
' nested calls starts the ClassXProcessing indicator and only the last to finish clears
' WorkingBit. Saves follow one pattern: end the pending edit, GetChanges, adapter Update, Merge
' back, then AcceptChanges.
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports System.IO
Imports TowAdmin.ClassXProcessing


Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DS_tbl_LIEN_IN1 from tbl_LIEN_IN. SQLWhereClause is appended directly after the table
    ''' name, so it must begin with a space and the WHERE keyword, or be an empty string to load
    ''' every row.
    ''' </summary>
    Private Sub Load_tbl_LIEN_IN(ByVal SQLWhereClause As String)
        ' The outer Try catches the exception rethrown by the inner non-lock branch, logs it a
        ' second time and shows it in a message box, so callers never receive the exception.
        Try
            ' Arms the shared retry state. The loop below runs until a fill succeeds, the user
            ' declines to wait, or a non-lock error occurs; each of these sets DBLocked to False.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN" & SQLWhereClause
                    If Me.OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before Fill keeps a retry after a partial failure from adding
                    ' duplicate rows to the dataset.
                    Me.DS_tbl_LIEN_IN1.Clear()
                    Me.DA_tbl_LIEN_IN.Fill(Me.DS_tbl_LIEN_IN1)
                    ' A success message is logged only when at least one retry came before it.
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' A True result from DBException sends the error down the locked-database path
                    ' and retries. Any other error is logged, ends the loop through the flags, and
                    ' is rethrown to the outer Catch.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' Worked count: the retry counter starts at 0 and each lock failure logs
                        ' "Retry n of 5" and then increments it. After the fifth failure it
                        ' reaches 5 and the user is asked; Yes resets it to 0 for another five
                        ' attempts, while No clears DBLocked so the loop exits with DBLockedFail
                        ' set.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Spins until code outside this method sets DBLockedPause to False,
                            ' then re-arms it so the next retry waits again.
                            While TowAdminGlobal.DBLockedPause = True

                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_IN (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, successful or not, unless the
                    ' global KeepDBConnectionOpen setting keeps it open.
                    If TowAdminGlobal.KeepDBConnectionOpen = False Then OleDbConnection1.Close() 'Close File
                End Try
            End While
            ' Puts the shared flags back to their armed values for the next database operation
            ' after the loop ends.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load_tbl_LIEN_IN (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' ProcessingPause and SplashPause are raised only while the modal error box is shown
            ' and are lowered once it is dismissed.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed = True Then
        Else

        End If
    End Sub

    ''' <summary>
    ''' Writes pending lien edits back through DA_tbl_LIEN_IN, using the same lock-retry loop as the
    ''' loader.
    ''' </summary>
    Private Sub Save_tbl_LIEN_IN()
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    ' Commits any edit still open in a bound control into the dataset, so
                    ' GetChanges can see it.
                    Me.BindingContext(Me.DS_tbl_LIEN_IN1, "tbl_LIEN_IN").EndCurrentEdit()
                    Dim ChangedRows As New DS_tbl_LIEN_IN()
                    ' GetChanges returns Nothing when no row was added, modified or deleted, which
                    ' skips the write but still counts as a successful pass.
                    ChangedRows = CType(DS_tbl_LIEN_IN1.GetChanges(), DS_tbl_LIEN_IN)
                    If ChangedRows IsNot Nothing Then
                        Try
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' The adapter writes only the changed copy. Merge then copies those
                            ' rows back into the bound dataset, and AcceptChanges marks every row
                            ' unchanged, so the same edits are not sent again on the next save.
                            Me.DA_tbl_LIEN_IN.Update(ChangedRows)
                            Me.DS_tbl_LIEN_IN1.Merge(ChangedRows)
                            Me.DS_tbl_LIEN_IN1.AcceptChanges()
                        Catch ex As Exception
                            ' Rethrowing sends the error to the enclosing retry Catch. The inner
                            ' Finally has already closed the connection, so the outer Finally is
                            ' left empty.
                            Throw ex
                        Finally
                            If TowAdminGlobal.KeepDBConnectionOpen = False Then OleDbConnection1.Close() 'Close File
                        End Try
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            While TowAdminGlobal.DBLockedPause = True

                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_IN (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally

                End Try
            End While
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Save_tbl_LIEN_IN (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        If TowAdminGlobal.DBLockedProceed = True Then
        Else

        End If
    End Sub

#Region "TOWDATASET"

    ''' <summary>
    ''' Reloads the current transport and every related dataset on the form for the invoice in
    ''' TRNSQLCriteria.
    ''' </summary>
    Public Sub ReloadDataSet()
        TowAdminGlobal.WorkingBit = True
        ' Nesting example: SaveDataSet raises the count to 1 and starts the indicator; its call to
        ' UpdateDataSet raises it to 2 and skips the start. The inner decrement returns it to 1,
        ' leaving WorkingBit set, and only the outer decrement to 0 clears it.
        TowAdminGlobal.XProcessCount += 1
        Dim xProc As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProc.Start()
        End If

        ' Saves NoEvents and sets it so that handlers which check it, such as the company handlers
        ' below, ignore the control changes caused by the fill. The saved value is restored at the
        ' end rather than simply cleared.
        Dim currWaitState As Boolean = TowAdminGlobal.NoEvents
        TowAdminGlobal.NoEvents = True

        ' Single quotes in the invoice number are doubled so the value stays inside the SQL string
        ' literal; for example, A'1 becomes A''1. The same escaped value filters all four
        ' adapters, and linked files are also limited to the TRANSPORT type.
        DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & " WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'"
        DA_TRN_Charges.SelectCommand.CommandText = "SELECT CHARGE_ID, INVOICE_NUMBER, CHARGE_DESCRIPTION, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE, TOTAL_CHARGE, TOTAL_TAX, TOTAL_ALL " & "FROM " & "qry_CHARGES_TRANSPORT_TOTAL " & "WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'"
        DA_TRN_Payments.SelectCommand.CommandText = "SELECT PAYMENT_ID, INVOICE_NUMBER, PAYMENT_DATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENT_CASH, PAYMENT_CHECK, PAYMENT_CHECK_NAME, PAYMENT_CREDIT_CARD, PAYMENT_CREDIT_CARD_NAME, PAYMENT_CHECK_NUMBER, PAYMENT_CREDIT_CARD_TYPE FROM tbl_PAYMENTS_TRANSPORT WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'"
        DA_Linked_Files.SelectCommand.CommandText = "SELECT LINKED_FILE_ID, LINKED_FILE_INVOICE_NUMBER, LINKED_FILE_LOCATION, LINKED_FILE_NAME, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "' AND LINKED_FILE_TYPE = 'TRANSPORT'"

        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked = True
                Try
                    ' When CheckDBConnection reports False, an exception is built and thrown so
                    ' that the shared Catch below decides between retrying and failing.
                    If TowAdminGlobal.CheckDBConnection(True) = True Then
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        ' All nine datasets are cleared before any Fill. A retry that failed
                        ' partway therefore starts again from empty tables and does not stack
                        ' duplicates.
                        Me.DS_tbl_TRANSPORTS1.Clear()

                        Me.DS_IMP_Agency_Info1.Clear()
                        Me.DS_tbl_COMPANY_INFO1.Clear()
                        Me.DS_IMP_Employee_Info1.Clear()
                        Me.DS_IMP_Truck_Info1.Clear()
                        Me.DS_IMP_Court_Info1.Clear()
                        Me.DS_TRN_Charges1.Clear()
                        Me.DS_TRN_Payments1.Clear()
                        Me.DS_Linked_Files1.Clear()

                        Me.DA_tbl_TRANSPORTS.Fill(Me.DS_tbl_TRANSPORTS1)

                        ' The lookup adapters keep whatever SelectCommand they already have; only
                        ' the transport, charges, payments and linked-files commands are rewritten
                        ' above.
                        Me.DA_Agency_Info.Fill(Me.DS_IMP_Agency_Info1)
                        Me.DA_tbl_COMPANY_INFO.Fill(Me.DS_tbl_COMPANY_INFO1)
                        Me.DA_Employee_Info.Fill(Me.DS_IMP_Employee_Info1)
                        Me.DA_Truck_Info.Fill(Me.DS_IMP_Truck_Info1)
                        Me.DA_Court_Info.Fill(Me.DS_IMP_Court_Info1)
                        Me.DA_TRN_Charges.Fill(Me.DS_TRN_Charges1)
                        Me.DA_TRN_Payments.Fill(Me.DS_TRN_Payments1)
                        Me.DA_Linked_Files.Fill(Me.DS_Linked_Files1)
                        If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        TowAdminGlobal.DBLocked = False

                    Else
                        Dim DBLockedException As New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw DBLockedException
                    End If
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            While TowAdminGlobal.DBLockedPause = True

                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": ReloadDataset (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    If TowAdminGlobal.KeepDBConnectionOpen = False Then OleDbConnection1.Close() 'Close File
                End Try
            End While
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ReloadDataset (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' The counter is decremented whether the reload succeeded or failed, because the outer
        ' Catch absorbs every error. The indicator reference is released only when no nested call
        ' is still running.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProc = Nothing
            GC.Collect()
        End If
        TowAdminGlobal.NoEvents = currWaitState
    End Sub

    ''' <summary>
    ''' Saves the transport form: NoNulls cleans the bound values, Save_tbl_RC_DATA runs once
    ''' outside the retry loop, and then UpdateDataSet is retried until the transport rows are
    ''' written.
    ''' </summary>
    Private Sub SaveDataSet()
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim xProc As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProc.Start()
        End If
        ' SecurityNoEvents is raised only around NoNulls and UpdateDataSet, and lowered again
        ' straight afterwards.
        TowAdminGlobal.SecurityNoEvents = True
        NoNulls()
        TowAdminGlobal.SecurityNoEvents = False
        Save_tbl_RC_DATA()
        TowAdminGlobal.DBLockedRetry = 0
        TowAdminGlobal.DBLockedProceed = True
        TowAdminGlobal.DBLocked = True
        TowAdminGlobal.DBLockedFail = False

        While TowAdminGlobal.DBLocked = True
            Try
                TowAdminGlobal.SecurityNoEvents = True
                ' UpdateDataSet rethrows its failures, so a lock error raised inside it arrives in
                ' the Catch below and is retried from here.
                UpdateDataSet()
                TowAdminGlobal.SecurityNoEvents = False
                If TowAdminGlobal.DBLockedRetry > 0 Then TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                TowAdminGlobal.DBLocked = False
            Catch ex As Exception
                If TowAdminGlobal.DBException(ex.Message.ToString) Then
                    If TowAdminGlobal.DBLockedRetry >= 5 Then
                        TowAdminGlobal.AppendSB("Continue to Wait?")
                        TowAdminGlobal.ProcessingPause = True
                        If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                            TowAdminGlobal.AppendSB("No")
                            TowAdminGlobal.DBLockedProceed = False
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                        Else
                            TowAdminGlobal.AppendSB("Yes")
                        End If
                        TowAdminGlobal.DBLockedRetry = 0
                        TowAdminGlobal.ProcessingPause = False
                    End If
                    If TowAdminGlobal.DBLockedProceed = True Then
                        TowAdminGlobal.AppendSB("Database is Locked, Retry " & CStr(TowAdminGlobal.DBLockedRetry + 1) & " of 5 in One Moment...")
                        TowAdminGlobal.DBLockedRetry += 1
                        While TowAdminGlobal.DBLockedPause = True

                        End While
                        TowAdminGlobal.DBLockedPause = True
                    End If
                Else
                    ' A non-lock error is not rethrown here. The user is told the changes were not
                    ' saved, the loop ends through the flags, and the form is closed.
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveDataset")
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("Your changes were not saved due to the following reason:" & vbCrLf & ex.Message, vbOKOnly, "Save Changes")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.DBLockedProceed = False
                    TowAdminGlobal.DBLocked = False
                    TowAdminGlobal.DBLockedFail = True
                    Me.Close()
                End If
            End Try
        End While
        ' The counter cleanup below runs on every path, because the loop never lets an exception
        ' escape this method.
        TowAdminGlobal.DBLocked = True
        TowAdminGlobal.DBLockedPause = True
        TowAdminGlobal.DBLockedRetry = 0

        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProc = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Sends changed transport rows to the database and folds the result back into
    ''' DS_tbl_TRANSPORTS1. It does not retry on its own; SaveDataSet provides the retry loop.
    ''' </summary>
    Public Sub UpdateDataSet()
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim xProc As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProc.Start()
        End If

        Dim ChangedRows As New DS_tbl_TRANSPORTS()
        ' EndEdit receives the binding manager for tbl_TRANSPORTS so that an open edit is
        ' committed before GetChanges takes its snapshot.
        EndEdit(Me.BindingContext(Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS"))
        ChangedRows = CType(DS_tbl_TRANSPORTS1.GetChanges(), DS_tbl_TRANSPORTS)

        If ChangedRows IsNot Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                Me.DS_tbl_TRANSPORTS1.Merge(ChangedRows)
                Me.DS_tbl_TRANSPORTS1.AcceptChanges()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                ' On failure the counter is decremented here, because the rethrow skips the normal
                ' decrement at the end. The indicator reference is not released on this path.
                TowAdminGlobal.XProcessCount -= 1
                If TowAdminGlobal.XProcessCount <= 0 Then
                    TowAdminGlobal.XProcessCount = 0
                    TowAdminGlobal.WorkingBit = False
                End If
                Throw ex
            End Try
        End If

        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProc = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Performs the actual adapter write for UpdateDataSet, opening the connection on demand.
    ''' Errors are logged and rethrown unchanged so the caller's retry logic can classify them.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_TRANSPORTS)
        Try
            If ChangedRows IsNot Nothing Then
                If Me.OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                Me.DA_tbl_TRANSPORTS.Update(ChangedRows)
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            ' Closing in Finally ensures that a failed Update does not leave the connection open
            ' unless KeepDBConnectionOpen is set.
            If TowAdminGlobal.KeepDBConnectionOpen = False Then OleDbConnection1.Close() 'Close File
        End Try
    End Sub

    ''' <summary>
    ''' Works like UpdateDataSet but for DS_Linked_Files1. It ends the tbl_LINKED_FILES edit
    ''' directly through the BindingContext rather than through EndEdit.
    ''' </summary>
    Public Sub UpdateLinkedFilesDataSet()
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim xProc As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProc.Start()
        End If

        Dim ChangedRows As New DS_Linked_Files()
        Me.BindingContext(Me.DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
        ChangedRows = CType(DS_Linked_Files1.GetChanges(), DS_Linked_Files)

        If ChangedRows IsNot Nothing Then
            Try
                UpdateLinkedFilesDataSource(ChangedRows)
                Me.DS_Linked_Files1.Merge(ChangedRows)
                Me.DS_Linked_Files1.AcceptChanges()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateLinkedFilesDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                ' Mirrors UpdateDataSet: the nesting counter is decremented here before the
                ' rethrow, so the outer counter stays balanced.
                TowAdminGlobal.XProcessCount -= 1
                If TowAdminGlobal.XProcessCount <= 0 Then
                    TowAdminGlobal.XProcessCount = 0
                    TowAdminGlobal.WorkingBit = False
                End If
                Throw ex

            End Try
        End If
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProc = Nothing
            GC.Collect()
        End If
    End Sub


    ''' <summary>
    ''' Writes changed linked-file rows through DA_Linked_Files. It logs and rethrows failures, and
    ''' closes the connection afterwards unless KeepDBConnectionOpen is set.
    ''' </summary>
    Public Sub UpdateLinkedFilesDataSource(ByVal ChangedRows As DS_Linked_Files)

        Try
            If ChangedRows IsNot Nothing Then
                If Me.OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                Me.DA_Linked_Files.Update(ChangedRows)
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateLinkedFiledDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            If TowAdminGlobal.KeepDBConnectionOpen = False Then OleDbConnection1.Close() 'Close File
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' When the user commits a company choice, the company name and tax rate are copied from the
    ''' data labels into the visible label, the tax textbox and the tax label. Nothing is copied
    ''' while SubFormLoading or NoEvents is set.
    ''' </summary>
    Private Sub IMPcboCompany_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPcboCompany.SelectionChangeCommitted
        If TowAdminGlobal.SubFormLoading = True Then Return
        If TowAdminGlobal.NoEvents = False Then
            IMPlblCompanyName.Text = IMPlblCompanyNameData.Text
            TOWtxtTaxRate.Text = IMPlblTaxRateData.Text
            TOWlblTaxRate.Text = IMPlblTaxRateData.Text
        End If
    End Sub
    ''' <summary>
    ''' Repeats the same copy whenever the company-name data label changes, so a change made in code
    ''' also refreshes the display. ReloadDataSet sets NoEvents to suppress this during a fill.
    ''' </summary>
    Private Sub IMPlblCompanyNameData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPlblCompanyNameData.TextChanged
        If TowAdminGlobal.SubFormLoading = True Then Return
        If TowAdminGlobal.NoEvents = False Then
            IMPlblCompanyName.Text = IMPlblCompanyNameData.Text
            TOWtxtTaxRate.Text = IMPlblTaxRateData.Text
            TOWlblTaxRate.Text = IMPlblTaxRateData.Text
        End If
    End Sub
End Class
