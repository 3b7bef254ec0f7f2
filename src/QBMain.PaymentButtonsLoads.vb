' Button handlers and loaders on the main form that move payments toward an export queue. The
' first handler looks up payments for a typed invoice number in either the impound or the
' transport payments table and lists them in PMTlvwPaymentList. A selected payment can be copied
' into PMTlvwInvoiceList, which asks for confirmation if tbl_QB_HISTORY already holds it. An entry
' can be taken back out of that list, which deletes its tbl_QB_PPE row if one exists. Long steps
' bracket their work with WorkingBit and the XProcessCount nesting counter, and modal boxes are
' bracketed by ProcessingPause. The four Load_ methods share one retry loop built on the DBLocked*
' fields, which asks the user whether to keep waiting after five lock failures in a row.
Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when the invoice box is empty. Otherwise the list is rebuilt with five columns:
    ''' payment id, type letter ("I" impound, "T" transport), invoice number, date and total paid.
    ''' </summary>
    Private Sub PMTbtnAddInvoice_Click(sender As Object, e As EventArgs) Handles PMTbtnAddInvoice.Click
        If Not PMTtxtAddInvoice.Text = "" Then
            WorkingBit = True
            ' XProcessCount counts nested busy sections. Only the outermost one, when the count
            ' becomes 1, resets the splash progress and calls Start; for example, a count going
            ' from 1 to 2 creates a ClassXProcessing but never starts it.
            XProcessCount += 1
            Dim Processing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                Processing.Start()
            End If
            Dim PaymentID As Integer = 0
            ' The list must be empty before the loop, because PaymentID serves both as the dataset
            ' row index and as the ListView item index. The two only line up when item 0 is the
            ' first row added.
            PMTlvwPaymentList.Items.Clear()
            Dim PaymentListCount As Integer
            If radImpound.Checked = True Then
                ' Single quotes are doubled so the typed text stays inside one SQL string literal;
                ' for example, 12'A is sent as '12''A'.
                Load_tbl_PAYMENTS_IMPOUND(" WHERE " &
                                            "INVOICE_NUMBER = '" & Replace(PMTtxtAddInvoice.Text, "'", "''") & "'")
                ' The row count is read through the form's BindingContext for the filled table,
                ' and it bounds the loop below.
                PaymentListCount = Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count
                Do While PaymentID < PaymentListCount
                    PMTlvwPaymentList.Items.Add(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(PaymentID).PAYMENT_ID.ToString)
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add("I")
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(PaymentID).INVOICE_NUMBER.ToString)
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add(Format(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(PaymentID).PAYMENT_DATE, "MM/dd/yy"))
                    ' The amount shown is base plus tax. For example, 100 + 8.25 is shown by
                    ' FormatCurrency as 108.25 in the current culture's currency format.
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add(FormatCurrency((DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(PaymentID).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(PaymentID).PAYMENT_TAX_PAID)))
                    PaymentID += 1
                Loop
                ' The box is cleared only when a payment type was chosen. In the Else branch the
                ' text is kept, so the user can pick Impound or Transport and click again.
                PMTtxtAddInvoice.Text = ""
            ElseIf radTransport.Checked = True Then
                Load_tbl_PAYMENTS_TRANSPORT(" WHERE " &
                                            "INVOICE_NUMBER = '" & Replace(PMTtxtAddInvoice.Text, "'", "''") & "'")
                PaymentListCount = Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count
                Do While PaymentID < PaymentListCount
                    PMTlvwPaymentList.Items.Add(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(PaymentID).PAYMENT_ID.ToString)
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add("T")
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(PaymentID).INVOICE_NUMBER.ToString)
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add(Format(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(PaymentID).PAYMENT_DATE, "MM/dd/yy"))
                    PMTlvwPaymentList.Items(PaymentID).SubItems.Add(FormatCurrency(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(PaymentID).PAYMENT_BASE_AMOUNT + DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(PaymentID).PAYMENT_TAX_PAID))
                    PaymentID += 1
                Loop
                PMTtxtAddInvoice.Text = ""
            Else
                ' ProcessingPause is raised only while the modal box is open. The same bracket
                ' wraps the other informational message boxes in this file.
                ProcessingPause = True
                MsgBox("Please select the type of invoice payment: Impound or Transport", vbOKOnly, "Select Invoice Type")
                ProcessingPause = False
                PaymentListCount = 0
            End If
            ' Mirrors the increment above. Only the call that brings the count back to zero clears
            ' WorkingBit, drops Processing and forces a collection, and the clamp keeps the count
            ' from going below zero.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                Processing = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works on exactly one selected export entry; zero or several selected only shows a message.
    ''' The id in the first column is looked up in tbl_QB_PPE. If a row exists, the user must
    ''' confirm before the row is deleted and the entry removed. If no row exists, the entry is
    ''' removed from the list at once, without a prompt.
    ''' </summary>
    Private Sub PMTbtnRemoveInvoice_Click(sender As Object, e As EventArgs) Handles PMTbtnRemoveInvoice.Click
        If PMTlvwInvoiceList.SelectedItems.Count = 1 Then
            Load_tbl_QB_PPE(" WHERE " &
                            "QB_PPE_PAYMENT_ID = " & PMTlvwInvoiceList.SelectedItems(0).SubItems(0).Text)
            If Me.BindingContext(DS_tbl_QB_PPE1, "tbl_QB_PPE").Count > 0 Then
                If MsgBox("Do you want to permanently remove this payment from the Payment Export Queue?",
                          vbYesNo, "Remove Payment from Export List") = MsgBoxResult.Yes Then
                    WorkingBit = True
                    XProcessCount += 1
                    Dim Processing As New ClassXProcessing(10)
                    If XProcessCount <= 1 Then
                        XProcessCount = 1
                        SplashProgressMax = 100
                        SplashProgress = 1
                        Processing.Start()
                    End If
                    ' Only the first loaded row is deleted. DataRow.Delete just marks the row in
                    ' the dataset, and Save_tbl_QB_PPE is called next to write the change back.
                    ' The list item goes only after that save call returns.
                    DS_tbl_QB_PPE1.tbl_QB_PPE(0).Delete()
                    Save_tbl_QB_PPE()
                    PMTlvwInvoiceList.SelectedItems(0).Remove()
                    XProcessCount -= 1
                    If XProcessCount <= 0 Then
                        XProcessCount = 0
                        WorkingBit = False
                        Processing = Nothing
                        GC.Collect()
                    End If
                End If
            Else
                PMTlvwInvoiceList.SelectedItems(0).Remove()
            End If
        Else
            ProcessingPause = True
            MsgBox("Please select an invoice to remove.", vbOKOnly, "No Invoice Selected")
            ProcessingPause = False
        End If

    End Sub
    ''' <summary>
    ''' Copies the one selected payment into PMTlvwInvoiceList. If tbl_QB_HISTORY already has a row
    ''' for that payment id, it is copied only when the user answers Yes to the re-export prompt.
    ''' </summary>
    Private Sub PMTbtnAddSelected_Click(sender As Object, e As EventArgs) Handles PMTbtnAddSelected.Click
        If PMTlvwPaymentList.SelectedItems.Count = 1 Then
            WorkingBit = True
            XProcessCount += 1
            Dim Processing As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                Processing.Start()
            End If
            ' The busy bracket wraps only this history query and is closed before the prompt. This
            ' way no splash progress is left running while the modal box waits.
            Load_tbl_QB_HISTORY(" WHERE QB_HISTORY_PAYMENT_ID = " & PMTlvwPaymentList.SelectedItems(0).Text)
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                Processing = Nothing
                GC.Collect()
            End If
            ' Any history row at all counts as a previous export. Answering No leaves both lists
            ' unchanged.
            If Me.BindingContext(DS_tbl_QB_HISTORY1, "tbl_QB_HISTORY").Count > 0 Then
                ProcessingPause = True
                If MsgBox("This payment has been previously exported. Do you wish to export it again?",
                                      vbYesNo, "Payment Previously Exported") = MsgBoxResult.Yes Then
                    Dim newitm As New ListViewItem
                    newitm.Text = PMTlvwPaymentList.SelectedItems(0).SubItems(0).Text
                    newitm.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(1).Text)
                    newitm.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(2).Text)
                    ' Column 3, the date, is skipped. An export entry therefore holds id, type
                    ' letter, invoice number and amount, such as 42, I, 1001, 108.25.
                    newitm.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(4).Text)
                    PMTlvwInvoiceList.Items.Add(newitm)
                End If
                ProcessingPause = False
            Else
                Dim newitm As New ListViewItem
                newitm.Text = PMTlvwPaymentList.SelectedItems(0).SubItems(0).Text
                newitm.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(1).Text)
                newitm.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(2).Text)
                newitm.SubItems.Add(PMTlvwPaymentList.SelectedItems(0).SubItems(4).Text)
                PMTlvwInvoiceList.Items.Add(newitm)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills DS_tbl_IMPOUNDS1 with FieldList_tbl_IMPOUNDS columns, filtered by WhereClause. The
    ''' clause is appended right after the table name, so it must begin with a space, as in " WHERE
    ''' ...". A lock error is retried; any other error is logged and ends in an error box. Nothing
    ''' is thrown to the caller, so DBLockedFail is what tells whether the fill was given up.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(WhereClause As String)
        Try
            ' Resets the shared flags, because every Load_ method uses the same fields. DBLocked
            ' keeps the loop going, DBLockedProceed goes False when the loop gives up, and
            ' DBLockedFail records that outcome.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    OleDbCommand3.CommandText =
                        "SELECT " & FieldList_tbl_IMPOUNDS() &
                        " FROM tbl_IMPOUNDS" & WhereClause
                    ' The dataset is cleared on every attempt, so a retry does not stack rows on
                    ' top of a partial earlier fill.
                    DS_tbl_IMPOUNDS1.Clear()
                    ' Opens the connection only if it is closed. The Finally below closes it after
                    ' every attempt, so each retry starts from a closed connection.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' When DBException returns True for the message, the failure is treated as a
                    ' lock and retried. Any other error is logged and rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' Retries are counted 1 to 5, and the sixth lock failure in a row finds
                        ' DBLockedRetry at 5 and asks the user. Yes resets the counter for another
                        ' five tries. No sets the flags that end the loop and mark the load as
                        ' failed.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim UserRetryResponse As MsgBoxResult =
                                MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If UserRetryResponse = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The empty loop spins until DBLockedPause is cleared. The flag is
                            ' then set again at once, so the next retry also has to wait.
                            Do While DBLockedPause
                            Loop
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
                        ' The rethrow passes through the Finally, which closes the connection, and
                        ' then reaches the outer Catch. There the error is logged a second time
                        ' under tag (2) and shown to the user.
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Sets DBLocked, DBLockedPause and DBLockedRetry back to their resting values for the
            ' next loader. DBLockedFail and DBLockedProceed keep the result of this call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": Load Impound (2)")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace,
                     vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        End If
    End Sub
    ''' <summary>
    ''' Same retry and error pattern as Load_tbl_IMPOUNDS, filling DS_tbl_TRANSPORTS1 from
    ''' tbl_TRANSPORTS with the caller's WhereClause appended.
    ''' </summary>
    Private Sub Load_tbl_TRANSPORTS(WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    OleDbSelectCommand2.CommandText =
                        "SELECT " & FieldList_tbl_TRANSPORTS() &
                        " FROM tbl_TRANSPORTS" & WhereClause
                    ' The clear runs on every attempt for the same reason as in the impound
                    ' loader: a retry must not add rows to an earlier partial fill.
                    DS_tbl_TRANSPORTS1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' After five retries in a row the user is asked whether to keep waiting.
                        ' Yes allows five more tries, and No marks the load as failed.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim UserRetryResponse As MsgBoxResult =
                                MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If UserRetryResponse = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop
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
                        ' A non-lock error is logged under tag (1) and then handled again by the
                        ' outer Catch under tag (2).
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Sets the loop flags back to their resting values. DBLockedFail still tells whether
            ' the transport fill was given up.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": Load Transport (2)")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace,
                     vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        End If
    End Sub
    ''' <summary>
    ''' Same retry and error pattern, filling DS_qry_IMPOUND_INFO1 from qry_IMPOUND_INFO. Log
    ''' entries use the ImpoundInfo tag, so its failures can be told apart from those of the other
    ''' loaders.
    ''' </summary>
    Private Sub Load_qry_IMPOUND_INFO(WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    OleDbSelectCommand6.CommandText =
                        "SELECT " & FieldList_qry_IMPOUND_INFO() &
                        " FROM qry_IMPOUND_INFO" & WhereClause
                    ' Cleared before every attempt so a retried fill does not duplicate rows.
                    DS_qry_IMPOUND_INFO1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_qry_IMPOUND_INFO.Fill(DS_qry_IMPOUND_INFO1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim UserRetryResponse As MsgBoxResult =
                                MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If UserRetryResponse = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is cleared, then arms it again for the
                            ' next retry.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load ImpoundInfo (1)")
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
            ' Restores the loop flags, while DBLockedFail keeps the outcome of this call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": Load ImpoundInfo (2)")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace,
                     vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        End If
    End Sub
    ''' <summary>
    ''' Same retry and error pattern, filling DS_qry_TRANSPORT_INFO1 from qry_TRANSPORT_INFO with
    ''' the TransportInfo log tag.
    ''' </summary>
    Private Sub Load_qry_TRANSPORT_INFO(WhereClause As String)
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try
                    ' Here the query text is set through the adapter's own SelectCommand, so the
                    ' Fill below is certain to run this text.
                    DA_qry_TRANSPORT_INFO.SelectCommand.CommandText =
                        "SELECT " & FieldList_qry_TRANSPORT_INFO() &
                        " FROM qry_TRANSPORT_INFO" & WhereClause
                    DS_qry_TRANSPORT_INFO1.Clear()
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_qry_TRANSPORT_INFO.Fill(DS_qry_TRANSPORT_INFO1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim UserRetryResponse As MsgBoxResult =
                                MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked")
                            If UserRetryResponse = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits until DBLockedPause is cleared, then arms it again for the
                            ' next retry.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load TransportInfo (1)")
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
            ' Restores the loop flags so the next loader starts from the same state.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch Ex As Exception
            AppendSB(Me.Name.ToString & ": Load TransportInfo (2)")
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & Ex.Message & vbCrLf & Ex.StackTrace,
                     vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        End If
    End Sub
End Class
