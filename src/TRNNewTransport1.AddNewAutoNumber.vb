' Creates a new transport invoice from the typed invoice number, either blank, from a template or
' as a copy of another invoice, and also proposes invoice numbers and loads transport rows.
' btnAddNew_Click drives the flow. Load_tbl_TRANSPORTS rejects duplicates in the main database
' and, when one applies, the archive database. The chosen source then fills the dataset,
' Save_tbl_TRANSPORTS writes it, and charges are added afterwards. Both loaders share the
' DBLocked, DBLockedProceed, DBLockedRetry and DBLockedPause flags, and callers read
' DBLockedProceed after each call to learn whether the user gave up on a locked database.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class TRNNewTransport1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the source invoice's charges and reads them from DS_tbl_CHARGES_TRANSPORT2, appending
    ''' each as a new row in DS_tbl_CHARGES_TRANSPORT1. Returns True once every row is appended,
    ''' including when there are none. On any exception it logs, shows a message and returns False,
    ''' and rows appended before the failure stay in DS_tbl_CHARGES_TRANSPORT1.
    ''' </summary>
    Private Function CopyCharges(ByVal MyInvoiceNumber As String) As Boolean
        CopyCharges = False
        Dim R As Integer = 0
        Dim Rmax As Integer = 0

        Try
            ' Apostrophes are doubled so the number stays inside the quoted SQL literal, so O'Neil
            ' becomes 'O''Neil'.
            Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER = '" & Replace(MyInvoiceNumber, "'", "''") & "'")
            ' With zero matching rows Rmax is 0, the loop is skipped and the copy still counts as
            ' a success.
            Rmax = BindingContext(DS_tbl_CHARGES_TRANSPORT2, "tbl_CHARGES_TRANSPORT").Count
            Do While R < Rmax
                ' Field values are copied in order, but the last argument replaces the source
                ' invoice number with the one being created, so every copied charge belongs to the
                ' new invoice.
                DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Addtbl_CHARGES_TRANSPORTRow(DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(R).CHARGE_BASE_RATE, DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(R).CHARGE_CODE, DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(R).CHARGE_COMMISSION, DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(R).CHARGE_DESCRIPTION, DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(R).CHARGE_QTY, DS_tbl_CHARGES_TRANSPORT2.tbl_CHARGES_TRANSPORT(R).CHARGE_TAX_RATE, Me.txtInvoiceNumber.Text)
                R += 1
            Loop

            CopyCharges = True
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": CopyCharges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            CopyCharges = False
            ProcessingPause = True
            MsgBox("Unable to apply charges from template.", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        End Try
    End Function

    ''' <summary>
    ''' Discards unsaved changes in DS_tbl_TRANSPORTS1 and closes with ShowNext False, so closing
    ''' signals that nothing was created.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DS_tbl_TRANSPORTS1.RejectChanges()
        ShowNext = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Validates the number, rejects duplicates, builds the record from the selected source, saves
    ''' it and then adds charges. Every exit after the counter is raised lowers XProcessCount again
    ''' and clears WorkingBit only when the count reaches zero. The form closes on success and on
    ''' failed creation, but stays open after a duplicate or a refused lock.
    ''' </summary>
    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        ' The trimmed value is used for the empty check, both duplicate lookups and the log lines
        ' below.
        Dim TRNInvoiceNumber As String = RemoveApostrophe(txtInvoiceNumber.Text.Trim)

        'Edit Checks
        If TRNInvoiceNumber = "" Then
            ' Leaving here comes before XProcessCount is raised, so nothing needs to be unwound.
            MsgBox("Please enter the Invoice number you want to add", MsgBoxStyle.OkOnly, "Missing Invoice Number")
            Exit Sub
        End If

        Dim CreateOK As Boolean = False
        WorkingBit = True
        ' XProcessCount counts nested busy operations, and only the outermost one sets progress to
        ' 1 of 100 and starts NewCount.
        XProcessCount += 1
        Dim NewCount As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            'stay
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            NewCount.Start()
        End If

        AppendSB("Click Add New Invoice: " & TRNInvoiceNumber)

        'Check for exsiting Invoice
        If Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & TRNInvoiceNumber & "'") > 0 Then
            CreateOK = False
            ProcessingPause = True
            MsgBox("Invoice # " & TRNInvoiceNumber.ToString & " already exists", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        ElseIf Not DBLockedProceed Then
            CreateOK = False
        Else
            ' The archive is also checked on SQL databases or when the archive file sits in
            ' DBLocation; otherwise passing the main check is enough.
            If SQL_DatabaseType = "SQL" Or File.Exists(DBLocation & "\TowAdmin_Archive.mde") Then
                ' The True argument makes Load_tbl_TRANSPORTS build its connection string for the
                ' archive.
                If Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & TRNInvoiceNumber & "'", True) > 0 Then
                    CreateOK = False
                    ProcessingPause = True
                    MsgBox("Invoice # " & TRNInvoiceNumber.ToString & " already exists in the Archive Database", MsgBoxStyle.OkOnly, "Create New Invoice")
                    ProcessingPause = False
                ElseIf Not DBLockedProceed Then
                    CreateOK = False
                Else
                    CreateOK = True
                End If
            Else
                CreateOK = True
            End If
        End If

        ' Points the shared connection back at the main database, since the archive lookup leaves
        ' it on the archive and the save below uses this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        If CreateOK Then
            ' Each source branch below sets CreateOK again, so it starts False here.
            CreateOK = False
            If chkQuickCreate.Checked Then
                ' Copied into the shared QuickCreate flag before any source method runs.
                QuickCreate = True
            Else
                QuickCreate = False
            End If

            If radUseTemplate.Checked Then
                If cboTemplates.Text <> "" Then
                    CreateOK = True
                    ' A template path needs a non-empty template name and ApplyTemplate returning
                    ' True; either failure shows its own message.
                    If ApplyTemplate(cboTemplates.Text) Then
                        CreateOK = True
                    Else
                        CreateOK = False
                        ProcessingPause = True
                        MsgBox("Unable to apply the template listed: " & cboTemplates.Text, MsgBoxStyle.OkOnly, "Create New Invoice")
                        ProcessingPause = False
                    End If
                Else
                    CreateOK = False
                    ProcessingPause = True
                    MsgBox("No template is selected.", MsgBoxStyle.OkOnly, "Create New Invoice")
                    ProcessingPause = False
                End If
            ElseIf radCopyInvoice.Checked Then
                If txtCopyInvoice.Text <> "" Then
                    CreateOK = True
                    ' A copy path needs a source number and CopyInvoice returning True.
                    If CopyInvoice(txtCopyInvoice.Text) Then
                        CreateOK = True
                    Else
                        CreateOK = False
                        ProcessingPause = True
                        MsgBox("Unable to copy the invoice: " & txtCopyInvoice.Text, MsgBoxStyle.OkOnly, "Create New Invoice")
                        ProcessingPause = False
                    End If
                Else
                    CreateOK = False
                    ProcessingPause = True
                    MsgBox("Please enter an Invoice Number to copy from.", MsgBoxStyle.OkOnly, "Create New Invoice")
                    ProcessingPause = False
                End If
            Else
                ' With neither option chosen, NewPayment starts a blank record and creation always
                ' proceeds.
                CreateOK = True
                NewPayment()
            End If

            If CreateOK Then
                ' DBLockedProceed is read right after the save to decide whether it went through.
                Save_tbl_TRANSPORTS()
                If DBLockedProceed Then
                    ' Stores the new number in TRNSQLCriteria after a successful save.
                    TRNSQLCriteria = TRNInvoiceNumber
                    If radUseTemplate.Checked Then
                        ' Charges are added only after the transport row is saved, and they are
                        ' saved only when ApplyCharges or CopyCharges returns True.
                        If ApplyCharges(cboTemplates.Text) Then Save_tbl_CHARGES_TRANSPORT()
                    ElseIf radCopyInvoice.Checked Then
                        If CopyCharges(txtCopyInvoice.Text) Then Save_tbl_CHARGES_TRANSPORT()
                    End If
                    ' Marks success; the form is closed at the common exit below.
                    ShowNext = True
                Else
                    ' Failed save: the counter is unwound and the form closed before the log is
                    ' flushed.
                    AppendSB("Save Dataset Failed")
                    ShowNext = False
                    XProcessCount -= 1
                    If XProcessCount > 0 Then
                        'stay on
                    Else
                        XProcessCount = 0
                        WorkingBit = False
                        NewCount = Nothing
                        GC.Collect()
                    End If
                    Me.Close()
                    LogGSB()
                    Exit Sub
                End If
            Else
                ' The selected source failed: the same unwinding and close as a failed save.
                ShowNext = False
                XProcessCount -= 1
                If XProcessCount > 0 Then
                    'stay on
                Else
                    XProcessCount = 0
                    WorkingBit = False
                    NewCount = Nothing
                    GC.Collect()
                End If
                Me.Close()
                LogGSB()
                Exit Sub
            End If
        Else
            ' Duplicate number or refused lock: ShowNext stays False and the form remains open so
            ' the user can enter another number.
            ShowNext = False
        End If

        ' Common exit: log flushed, counter lowered, and the form closed only when the invoice was
        ' created.
        LogGSB()
        XProcessCount -= 1
        If XProcessCount > 0 Then
            'stay on
        Else
            XProcessCount = 0
            WorkingBit = False
            NewCount = Nothing
            GC.Collect()
        End If
        If ShowNext Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' With DEFAutoSeqTRN set, proposes the larger of DEFAutoNumberTRN and the highest numeric
    ''' invoice plus one. For example, a maximum of 1500 with a default of 1000 gives 1501, and a
    ''' default of 2000 gives 2000. Without sequencing it uses a timestamp. Any exception is logged
    ''' and shown instead of filling the box.
    ''' </summary>
    Private Sub btnAutoNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoNumber.Click
        Try
            If DEFAutoSeqTRN Then
                ' DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1 holds the maximum and
                ' DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2 the count, both filled by
                ' Load_tbl_TRANSPORTS_max.
                If BindingContext(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1, "tbl_TRANSPORTS").Count > 0 Then
                    ' A count of zero means the table has no invoice numbers, so the default is
                    ' used as it stands.
                    If DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.tbl_TRANSPORTS(0).max_INVOICE_NUMBER > 0 Then
                        If IsNumeric(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER) Then
                            If DEFAutoNumberTRN > DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER Then
                                txtInvoiceNumber.Text = CStr(DEFAutoNumberTRN)
                            Else
                                txtInvoiceNumber.Text = CStr(DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.tbl_TRANSPORTS(0).max_INVOICE_NUMBER + 1)
                            End If
                        Else
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (1 - IsNumeric)", MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                            SplashPause = False
                            ProcessingPause = False
                        End If
                    Else
                        ' A negative default is treated as unusable, and only a message is shown.
                        If DEFAutoNumberTRN >= 0 Then
                            txtInvoiceNumber.Text = DEFAutoNumberTRN.ToString
                        Else
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Unable Create an Auto-Number based on your current default settings. (2 - EmptyDS)", MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                            SplashPause = False
                            ProcessingPause = False
                        End If
                    End If
                Else
                    ' No maximum row at all: the same fallback to a non-negative default.
                    If DEFAutoNumberTRN >= 0 Then
                        txtInvoiceNumber.Text = DEFAutoNumberTRN.ToString
                    Else
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("Unable Create an Auto-Number based on your current default settings. (3 - NoCount)", MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
                        SplashPause = False
                        ProcessingPause = False
                    End If
                End If
            Else
                ' Builds twelve digits, two each for year, month, day, 24-hour hour, minute and
                ' second. Two clicks within one second give the same number, and the duplicate
                ' check in btnAddNew rejects the second one.
                Dim MySBDate As New System.Text.StringBuilder
                Dim MyDateTime As Date = Now
                ' Inserting at position 0 of the empty builder has the same effect as appending.
                MySBDate.Insert(0, Format(MyDateTime, "yy"))
                MySBDate.Append(Format(MyDateTime, "MM"))
                MySBDate.Append(Format(MyDateTime, "dd"))
                MySBDate.Append(Format(MyDateTime, "HH"))
                MySBDate.Append(Format(MyDateTime, "mm"))
                MySBDate.Append(Format(MyDateTime, "ss"))
                txtInvoiceNumber.Text = MySBDate.ToString
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": AutoNumber")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected, unable to create an auto-number: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Create Auto-Number")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs SELECT with FieldList_tbl_TRANSPORTS and WhereClause into DS_tbl_TRANSPORTS2, retrying
    ''' while the database is locked, and returns the row count. WhereClause must begin with a
    ''' space, as callers pass " WHERE ...". When the user stops waiting, or a non-lock error
    ''' occurs, DBLockedProceed ends False and the function returns Integer's default of 0.
    ''' </summary>
    Private Function Load_tbl_TRANSPORTS(ByVal WhereClause As String, Optional ByVal parUseArchive As Boolean = False) As Integer
        Try
            ' Resets the shared lock flags, so each call starts with a fresh retry count and a
            ' pending attempt.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Set on every attempt so the parUseArchive choice applies to retries too.
                    OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, parUseArchive)
                    DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & WhereClause
                    ' A failed CheckDBConnection is raised as an exception so it goes through the
                    ' same DBException lock test as real errors.
                    If CheckDBConnection(True) Then
                        ' Cleared first so the returned count reflects only this query.
                        DS_tbl_TRANSPORTS2.Clear()
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS2)
                    Else
                        Dim ErrMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw ErrMSG
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides whether the error is a lock. After five lock retries the
                    ' user is asked whether to keep waiting: No ends the loop with DBLockedProceed
                    ' False, and Yes resets the counter for five more.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                                        MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            ' Spins while DBLockedPause stays True, then sets it True again so the
                            ' next retry waits as well.
                            While DBLockedPause = True
                                'stay
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Non-lock error: flags mark failure for the caller and the exception goes
                        ' to the outer handler, which logs and shows it.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, including retried ones, so the connection is
                    ' closed between retries and after the load.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the flags to their idle values for the next load.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Without this guard the count of a stale or cleared dataset could be returned, so a
        ' caller tells "no rows" from "gave up" only through DBLockedProceed.
        If DBLockedProceed Then
            Load_tbl_TRANSPORTS = BindingContext(DS_tbl_TRANSPORTS2, "tbl_TRANSPORTS").Count
        Else
            'nothing
        End If

    End Function

    ''' <summary>
    ''' Fills DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1 with the highest invoice number converted to a
    ''' float, and DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2 with the invoice count, for
    ''' btnAutoNumber_Click. It uses the same lock-retry loop and flags as Load_tbl_TRANSPORTS.
    ''' Invoice numbers that fail the numeric conversion switch off DEFAutoSeqTRN, so auto-numbering
    ''' falls back to timestamps.
    ''' </summary>
    Private Sub Load_tbl_TRANSPORTS_max()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Both are cleared even when sequencing is off, so btnAutoNumber_Click never
                    ' reads rows from an earlier call.
                    DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1.Clear()
                    DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2.Clear()

                    If DEFAutoSeqTRN Then
                        ' Find current database amount to see if the default value needs to be overridden.
                        Try
                            ' MDE and any unlisted type use the CDBL syntax; SQL uses CONVERT to
                            ' FLOAT.
                            Select Case SQL_DatabaseType
                                Case "MDE"
                                    Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                Case "SQL"
                                    Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CONVERT(FLOAT, INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                Case Else
                                    Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                            End Select

                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.Fill(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER1)
                                Select Case SQL_DatabaseType
                                    Case "MDE"
                                        ' The same adapter is reused for the count, aliased as
                                        ' max_INVOICE_NUMBER so it fills the same table shape in
                                        ' the second dataset.
                                        Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                    Case "SQL"
                                        Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CONVERT(FLOAT, COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                    Case Else
                                        Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.SelectCommand.CommandText = "SELECT CDBL(COUNT(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_TRANSPORTS"
                                End Select
                                Me.DA_tbl_TRANSPORTS_max_INVOICE_NUMBER.Fill(Me.DS_tbl_TRANSPORTS_max_INVOICE_NUMBER2)
                            Else
                                Dim ErrMSG As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                                Throw ErrMSG
                            End If

                        Catch ex As Exception
                            ' A non-numeric invoice number makes the conversion fail with one of
                            ' these engine messages. Sequencing is turned off and the load ends
                            ' normally; other errors, including the in-use exception, go to the
                            ' lock handler.
                            If ex.Message Like "*Data type mismatch*" Then
                                DEFAutoSeqTRN = False
                            ElseIf ex.Message Like "*converting data type*" Then
                                DEFAutoSeqTRN = False
                            Else
                                Throw ex
                            End If
                        End Try
                    End If
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False
                Catch ex As Exception
                    ' Same lock handling as Load_tbl_TRANSPORTS: five retries, then a prompt whose
                    ' No answer ends the loop with DBLockedProceed False.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                                        MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            While DBLockedPause = True
                                'stay
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load Transport (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the idle flag values, matching the end of Load_tbl_TRANSPORTS.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            'nothing
        Else
            'nothing
        End If

    End Sub

End Class
