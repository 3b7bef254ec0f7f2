' Creates a state-specific lien record for the invoice on this form, and keeps the quick-create,
' template and copy-invoice controls in step with their option buttons. CreateStateLien picks a
' table by StateName and queries it for the invoice in IMPSQLCriteria. Only when no row comes back
' does it add one holding the text of txtInvoiceNumber, with every other argument a 1/1/1901 date
' or False. It then writes that row through the matching data adapter inside a retry loop driven
' by the shared DBLocked, DBLockedRetry, DBLockedPause, DBLockedProceed and DBLockedFail fields,
' and reports the outcome through ShowNext and DBLockedFail. The CheckedChanged handlers act only
' while SubFormLoading is False, which the Closed handler sets to True.
Partial Public Class IMPNewImpound1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters, so StateName, SQL_DatabaseType and IMPSQLCriteria must be set before
    ''' the call, and ShowNext and DBLockedFail are read afterwards. When the invoice already has a
    ''' row, nothing is written and those flags keep their earlier values.
    ''' </summary>
    Friend Sub CreateStateLien()
        ' Held as a String taken from the text box as typed. It becomes the invoice-number
        ' argument of the new row, while the existence check uses IMPSQLCriteria, so both must
        ' name the same invoice or the check and the insert concern different invoices.
        Dim sngID As String = txtInvoiceNumber.Text
        ' FormatDateTime returns a String, which is converted back to a Date on assignment (this
        ' relies on Option Strict being Off). The result is 1/1/1901 at midnight, the same date
        ' the other database branches pass as a literal.
        Dim dtNull As Date = FormatDateTime(#1/1/1901#, DateFormat.ShortDate)
        ' Only the CA and IN cases have code; FL, TX, WA and every other value return without
        ' touching any table or flag.
        Select Case StateName
            Case "FL"

            Case "TX"

            Case "WA"

            Case "CA"
                ' The column list comes from FieldList_tbl_LIEN_CA, so it must line up with the
                ' typed table in DS_Lien_CA1 for Fill to map columns. The text is set on
                ' OleDbSelectCommand2 while the Fill goes through DA_Lien_CA, so the filter takes
                ' effect only as that adapter's select command.
                Me.OleDbSelectCommand2.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = ?"
                Me.OleDbSelectCommand2.Parameters.Clear()
                ' OLE DB binds ? placeholders by position, so the parameter name is only a label.
                ' A Nothing IMPSQLCriteria is replaced by String.Empty so the parameter always has
                ' a value.
                Me.OleDbSelectCommand2.Parameters.AddWithValue("CA_INVOICE_NUMBER", If(IMPSQLCriteria, String.Empty))
                ' Clearing first makes the Count below reflect only this query, not rows left over
                ' from an earlier invoice.
                DS_Lien_CA1.Clear()
                Me.DA_Lien_CA.Fill(Me.DS_Lien_CA1)
                ' An existing row skips both the insert and the save through the empty Then
                ' branch; only a count of zero reaches the Else path.
                If Me.BindingContext(DS_Lien_CA1, "tbl_Lien_CA").Count > 0 Then
                Else
                    Try
                        ' All three cases pass the same date, 1/1/1901. Only the SQL case goes
                        ' through dtNull, while MDE and any unrecognised database type use the
                        ' literal.
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                ' Typed-dataset Add methods take values in column order: the
                                ' invoice number is seventh of twenty-two here, so reordering
                                ' columns in DS_Lien_CA1 means changing all three calls.
                                DS_Lien_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(#1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   #1/1/1901#,
                                                                   sngID,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#)
                            Case "SQL"
                                DS_Lien_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(dtNull,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   dtNull,
                                                                   dtNull,
                                                                   sngID,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   False,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   False,
                                                                   dtNull,
                                                                   dtNull,
                                                                   False,
                                                                   dtNull)
                            ' Identical to the MDE call, so an unrecognised SQL_DatabaseType still
                            ' creates the row.
                            Case Else
                                DS_Lien_CA1.tbl_LIEN_CA.Addtbl_LIEN_CARow(#1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   #1/1/1901#,
                                                                   sngID,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#)
                        End Select
                    Catch ex As Exception
                        ' If the row cannot be added, the error is logged and shown, but execution
                        ' still continues into the save loop. With nothing added, GetChanges
                        ' returns Nothing and the loop ends after one pass with ShowNext True.
                        AppendSB(Me.Name.ToString & ": CreateStateLien CA (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Both pause flags are True only while the modal message box is open, and
                        ' are lowered as soon as it closes.
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try
                    Try
                        '' Set DB Access Retries
                        DBLockedRetry = 0
                        ' Starts the shared retry state. DBLocked True lets the loop run at least
                        ' once, and DBLockedFail starts False so only a failure inside the loop
                        ' can set it.
                        DBLockedProceed = True
                        DBLocked = True
                        DBLockedFail = False
                        '' DB Access Retries Loop
                        Do While DBLocked
                            ' Each pass ends in one of four ways: the save succeeds, a duplicate
                            ' key is treated as success, an unrecoverable error or a user refusal
                            ' ends it as a failure, or a lock makes it wait and repeat. The loop
                            ' runs as long as DBLocked stays True.
                            Try
                                ' Pushes any edit still pending in the binding manager into the
                                ' row, so GetChanges sees it.
                                Me.BindingContext(DS_Lien_CA1, "tbl_Lien_CA").EndCurrentEdit()
                                Dim dsDataset As New DS_Lien_CA
                                ' GetChanges returns only added or modified rows, or Nothing when
                                ' there are none, as happens when the insert above failed. The New
                                ' instance on the previous line is replaced by this result.
                                dsDataset = DS_Lien_CA1.GetChanges()
                                If dsDataset IsNot Nothing Then
                                    Try
                                        If dsDataset IsNot Nothing Then
                                            ' A False result from CheckDBConnection is turned into
                                            ' an exception. Its message then goes through the same
                                            ' classification below as a driver error.
                                            If CheckDBConnection(True) = True Then
                                                If OleDbConnection1.State = ConnectionState.Closed Then
                                                    OleDbConnection1.Open()
                                                End If
                                                ' Update sends the added row through the adapter's
                                                ' insert command, working on the change copy rather
                                                ' than the bound dataset.
                                                Me.DA_Lien_CA.Update(dsDataset)
                                                ' Merging the saved copy back brings the bound
                                                ' dataset in line with what was written.
                                                ' AcceptChanges then marks every row unchanged, so a
                                                ' later pass or call does not insert it again.
                                                ' Calling AcceptChanges before Update would leave
                                                ' Update nothing to insert.
                                                DS_Lien_CA1.Merge(dsDataset)
                                                DS_Lien_CA1.AcceptChanges()
                                            Else
                                                ' This message is checked by DBException in the
                                                ' outer handler like any other error text.
                                                Dim DBException1 As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                                                Throw DBException1
                                            End If
                                        End If
                                    Catch ex As Exception
                                        AppendSB(Me.Name.ToString & ": CreateStateLien CA (2)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        ' Rethrowing hands the error to the outer handler, which
                                        ' decides whether to end, retry or fail. The Finally below
                                        ' closes the connection before control gets there.
                                        Throw ex
                                    Finally
                                        OleDbConnection1.Close()
                                    End Try
                                End If
                                ' Logged only when at least one retry happened, so a lock that
                                ' cleared gets a matching success line.
                                If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                                ' Reached both after a real save and when there was nothing to
                                ' save; the caller sees both as success.
                                ShowNext = True
                                DBLocked = False
                            Catch ex As Exception
                                ' A key or uniqueness violation is taken as the row already
                                ' existing, so it ends the loop like a success, with ShowNext True
                                ' and nothing logged. Like matches with * standing for any text
                                ' around the phrase.
                                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                    ShowNext = True
                                    DBLocked = False
                                ElseIf DBException(ex.Message.ToString) Then
                                    ' After five retries in a row, the user is asked whether to
                                    ' keep waiting. Failures one to five log Retry 1 of 5 to Retry
                                    ' 5 of 5 and raise the count to 5. The sixth failure brings
                                    ' the prompt: Yes resets the count and logs Retry 1 of 5
                                    ' again, and No ends the loop.
                                    If DBLockedRetry >= 5 Then
                                        AppendSB("Continue to Wait?")
                                        ProcessingPause = True
                                        ' No marks the save as abandoned: ShowNext False,
                                        ' DBLockedFail True, DBLocked False to leave the loop, and
                                        ' DBLockedProceed False to skip the retry block below.
                                        If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                            AppendSB("No")
                                            ShowNext = False
                                            DBLockedProceed = False
                                            DBLocked = False
                                            DBLockedFail = True
                                        Else
                                            AppendSB("Yes")
                                        End If
                                        ' Reset after either answer, so a Yes grants another five
                                        ' retries.
                                        DBLockedRetry = 0
                                        ProcessingPause = False
                                    End If
                                    If DBLockedProceed = True Then
                                        ' Shows the number of the retry about to run, which is one
                                        ' more than the count before the increment.
                                        AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                        DBLockedRetry = DBLockedRetry + 1
                                        ' Waits here until DBLockedPause is set to False
                                        ' elsewhere; only then does the next pass retry the save.
                                        Do While DBLockedPause = True
                                        Loop
                                        ' Raised again so the next retry also waits for a fresh
                                        ' release.
                                        DBLockedPause = True
                                    End If
                                Else
                                    ' Any other error is logged and ends the loop as a failure,
                                    ' with no dialog; ShowNext keeps whatever value it already
                                    ' had.
                                    AppendSB(Me.Name.ToString & ": CreateStateLien CA (3)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                End If
                            End Try
                        Loop
                        '' Reset  
                        DBLocked = True
                        ' Together with the line above, puts the shared lock fields back to their
                        ' starting values for the next code that uses them. DBLockedFail,
                        ' DBLockedProceed and ShowNext stay as set, so the caller can read the
                        ' outcome.
                        DBLockedPause = True
                        DBLockedRetry = 0
                    Catch ex As Exception
                        ' Catches only what escapes the inner handler, and logs and shows it the
                        ' same way as an insert failure.
                        AppendSB(Me.Name.ToString & ": CreateStateLien CA (4)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    Finally
                        ' Runs on every exit, including when the connection was never opened.
                        OleDbConnection1.Close()
                    End Try
                End If

            ' Same sequence as CA, against tbl_LIEN_IN: query, insert only when missing, then save
            ' through the same retry loop and shared flags.
            Case "IN"
                ' Unlike the CA branch, the query text is set on the adapter's own SelectCommand,
                ' so the Fill below is sure to use this filter.
                Me.DA_tbl_LIEN_IN.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_IN() & " FROM tbl_LIEN_IN WHERE IN_INVOICE_NUMBER = ?"
                Me.DA_tbl_LIEN_IN.SelectCommand.Parameters.Clear()
                Me.DA_tbl_LIEN_IN.SelectCommand.Parameters.AddWithValue("IN_INVOICE_NUMBER", If(IMPSQLCriteria, String.Empty))
                DS_tbl_LIEN_IN1.Clear()
                Me.DA_tbl_LIEN_IN.Fill(Me.DS_tbl_LIEN_IN1)
                ' An existing IN row leaves the table and all flags untouched.
                If Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_Lien_IN").Count > 0 Then
                Else
                    Try
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                ' This table takes thirteen values, with the invoice number
                                ' fourth; the three calls differ only in how the date is written.
                                DS_tbl_LIEN_IN1.tbl_LIEN_IN.Addtbl_LIEN_INRow(#1/1/1901#,
                                                                   #1/1/1901#,
                                                                   #1/1/1901#,
                                                                   sngID,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#)
                            Case "SQL"
                                DS_tbl_LIEN_IN1.tbl_LIEN_IN.Addtbl_LIEN_INRow(dtNull,
                                                                   dtNull,
                                                                   dtNull,
                                                                   sngID,
                                                                   False,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   dtNull,
                                                                   False,
                                                                   dtNull)
                            Case Else
                                DS_tbl_LIEN_IN1.tbl_LIEN_IN.Addtbl_LIEN_INRow(#1/1/1901#,
                                                                   #1/1/1901#,
                                                                   #1/1/1901#,
                                                                   sngID,
                                                                   False,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#,
                                                                   False,
                                                                   #1/1/1901#)
                        End Select
                    Catch ex As Exception
                        ' Log tags tell the stages apart: (1) the insert, (2) the write, (3) an
                        ' unclassified error in the loop, (4) anything escaping the loop.
                        AppendSB(Me.Name.ToString & ": CreateStateLien IN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try
                    Try
                        '' Set DB Access Retries
                        DBLockedRetry = 0
                        ' Same starting state as the CA loop, so a flag left over from an earlier
                        ' call cannot end this loop early.
                        DBLockedProceed = True
                        DBLocked = True
                        DBLockedFail = False
                        '' DB Access Retries Loop
                        Do While DBLocked
                            Try
                                ' Commits the pending edit on the IN binding before the changes
                                ' are collected.
                                Me.BindingContext(DS_tbl_LIEN_IN1, "tbl_Lien_IN").EndCurrentEdit()
                                Dim dsDataset As New DS_tbl_LIEN_IN
                                ' Nothing is returned when no row was added, which ends the loop
                                ' on its first pass.
                                dsDataset = DS_tbl_LIEN_IN1.GetChanges()
                                If dsDataset IsNot Nothing Then
                                    Try
                                        If dsDataset IsNot Nothing Then
                                            If CheckDBConnection(True) = True Then
                                                If OleDbConnection1.State = ConnectionState.Closed Then
                                                    OleDbConnection1.Open()
                                                End If
                                                ' Update, Merge and AcceptChanges must stay in this
                                                ' order, as in the CA branch.
                                                Me.DA_tbl_LIEN_IN.Update(dsDataset)
                                                DS_tbl_LIEN_IN1.Merge(dsDataset)
                                                DS_tbl_LIEN_IN1.AcceptChanges()
                                            Else
                                                Dim DBException1 As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                                                Throw DBException1
                                            End If
                                        End If
                                    Catch ex As Exception
                                        AppendSB(Me.Name.ToString & ": CreateStateLien IN (2)")
                                        AppendSB("Message: " & ex.Message)
                                        AppendSB("Stack: " & ex.StackTrace)
                                        LogGSB()
                                        ' The connection is closed in Finally before the outer
                                        ' handler classifies this error.
                                        Throw ex
                                    Finally
                                        OleDbConnection1.Close()
                                    End Try
                                End If
                                If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                                ShowNext = True
                                DBLocked = False
                            Catch ex As Exception
                                ' Duplicate-key messages end the loop as success here too, so an
                                ' IN row that already exists is not reported as an error.
                                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                                    ShowNext = True
                                    DBLocked = False
                                ElseIf DBException(ex.Message.ToString) Then
                                    ' Same prompt cycle as CA: the user is asked after every five
                                    ' consecutive lock failures.
                                    If DBLockedRetry >= 5 Then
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
                                    If DBLockedProceed = True Then
                                        AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                        DBLockedRetry = DBLockedRetry + 1
                                        ' Holds the retry until other code sets DBLockedPause to
                                        ' False.
                                        Do While DBLockedPause = True
                                        Loop
                                        DBLockedPause = True
                                    End If
                                Else
                                    ' Reached for errors that are neither key violations nor
                                    ' recognised by DBException; the save is marked failed.
                                    AppendSB(Me.Name.ToString & ": CreateStateLien IN (3)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                End If
                            End Try
                        Loop
                        '' Reset  
                        DBLocked = True
                        ' Returns the shared lock fields to their start values after the IN loop,
                        ' as the CA branch does.
                        DBLockedPause = True
                        DBLockedRetry = 0
                    Catch ex As Exception
                        ' Only errors that escape the inner handler reach this point.
                        AppendSB(Me.Name.ToString & ": CreateStateLien IN (4)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    Finally
                        OleDbConnection1.Close()
                    End Try
                End If

            ' Any state code not listed above, including an empty StateName, ends here without a
            ' query.
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Setting SubFormLoading to True makes the CheckedChanged handlers below ignore events.
    ''' Because the flag is shared, code that opens a form must set it back to False once the form's
    ''' controls are filled.
    ''' </summary>
    Private Sub IMPNewImpound1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

    ''' <summary>
    ''' Copies the box into the shared QuickCreate flag only while SubFormLoading is False, so
    ''' setting the box during loading leaves the flag unchanged.
    ''' </summary>
    Private Sub chkQuickCreate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQuickCreate.CheckedChanged
        If SubFormLoading = False Then
            If chkQuickCreate.Checked Then
                QuickCreate = True
            Else
                QuickCreate = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking enables the template list and disables the copy-invoice box. Unchecking disables
    ''' only the list, leaving the copy-invoice box to the radCopyInvoice handler.
    ''' </summary>
    Private Sub radUseTemplate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radUseTemplate.CheckedChanged
        If SubFormLoading = False Then
            If radUseTemplate.Checked Then
                cboTemplates.Enabled = True
                txtCopyInvoice.Enabled = False
            Else
                cboTemplates.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the template handler. When one button becomes checked and the other unchecked in
    ''' the same change, exactly one of cboTemplates and txtCopyInvoice ends up enabled, whichever
    ''' event fires first.
    ''' </summary>
    Private Sub radCopyInvoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCopyInvoice.CheckedChanged
        If SubFormLoading = False Then
            If radCopyInvoice.Checked Then
                txtCopyInvoice.Enabled = True
                cboTemplates.Enabled = False
            Else
                txtCopyInvoice.Enabled = False
            End If
        End If
    End Sub

End Class
