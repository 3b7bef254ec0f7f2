' Loads and saves charge rows from tbl_CHARGES, tbl_CHARGES_IMPOUND and tbl_RC_DATA into the
' form's typed datasets through OLE DB data adapters, retrying when the database reports a lock.
' Every loader and saver drives the same form-level flags. DBLockedRetry counts attempts and
' DBLocked keeps the retry loop running. DBLockedProceed and DBLockedFail record that the user
' gave up or that a non-lock error occurred, and DBLockedPause is spun on between attempts.
' Loaders return the bound row count, or 0 after a failure. UpdateLienFee chains a charge lookup,
' an impound load and a save, and because the flags are shared these calls must run one after
' another.
Imports Telerik.Windows.Documents.Fixed
Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

#Region "Subs_and_Functions"
#Region "Load Data"

    ''' <summary>
    ''' parSQLWhereClause is appended straight after "FROM tbl_CHARGES", so it must begin with a
    ''' space, as in " WHERE ...", and an empty string loads every row. The result is the row count
    ''' seen through the form's BindingContext for tbl_CHARGES, or 0 when the user stops waiting on
    ''' a lock or a non-lock error is caught.
    ''' </summary>
    Private Function Load_tbl_CHARGES(ByVal parSQLWhereClause As String) As Integer
        Try
            ' Resets the shared flags so that state left by an earlier load or save cannot end
            ' this loop early or skip its retries; DBLocked set to True is what lets the loop
            ' start.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim SBPosition As Integer
            SBPosition = insertPosition
            ' Each pass is one attempt. The loop ends when the fill succeeds, when the user
            ' declines to keep waiting, or when a non-lock error is rethrown out of it.
            While DBLocked
                Try
                    DA_tbl_CHARGES.SelectCommand.CommandText = "" &
                      "SELECT CHARGE_BASE, CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_TAX " &
                      "FROM tbl_CHARGES" & parSQLWhereClause

                    ' The connection is opened only when closed, and the Finally below closes it
                    ' after every attempt, so each retry reopens it.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing first means the dataset holds only the rows of this query, not rows
                    ' left from an earlier where clause.
                    Me.DS_tbl_CHARGES1.Clear()
                    DA_tbl_CHARGES.Fill(DS_tbl_CHARGES1)
                    ' This message is logged only when at least one retry happened, which pairs it
                    ' with the earlier "Database is Locked" lines.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException judges from the message text alone whether this is a lock; any
                    ' other error takes the Else branch and ends the load.
                    If DBException(ex.Message.ToString) Then
                        ' Example trace: the first failure finds DBLockedRetry = 0, logs "Retry 1
                        ' of 5" and raises it to 1. The fifth logs "Retry 5 of 5" and raises it to
                        ' 5, so the sixth failure reaches this prompt.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' Answering No clears DBLocked so the loop exits and marks the load as
                            ' failed; Yes leaves the flags alone and the loop keeps retrying.
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            ' The counter restarts after the prompt, so a Yes grants another five
                            ' attempts before the user is asked again.
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        ' This check is False here only when the user just answered No, so no
                        ' further retry is logged or waited for.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of " & 5 & " in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' The attempt waits by spinning until DBLockedPause is False, and then
                            ' sets it back to True so the next failure waits again. The form
                            ' cannot repaint or process messages while it spins.
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Errors that are not locks are logged with the "(1)" tag and flagged as
                        ' failed. They are then rethrown to the outer Catch, which logs them again
                        ' with "(2)" and shows them to the user.
                        AppendSB(Me.Name.ToString & ": LoadCharges (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, whether it succeeded or
                    ' failed, so no attempt leaves it open.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores DBLocked, DBLockedPause and the counter to their starting values for the
            ' next caller. DBLockedFail is left as set, so callers such as UpdateLienFee can read
            ' it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            ' The outer Catch does not rethrow. After a rethrown non-lock error DBLockedProceed is
            ' False, so the function falls through to return 0.
            AppendSB(Me.Name.ToString & ": LoadCharges (2)")
            AppendSB("Message: " & exp.Message)
            AppendSB("Stack: " & exp.StackTrace)
            LogGSB()
            ' ProcessingPause and SplashPause stay True only while the error box is open and are
            ' cleared as soon as it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                       exp.Message & vbCrLf & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' The currency manager's Count is the number of rows the bound view of tbl_CHARGES
            ' exposes after the fill.
            Return Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Writes pending edits in DS_tbl_CHARGES1 back to tbl_CHARGES, using the same lock-retry loop
    ''' and flags as the loaders.
    ''' </summary>
    Private Sub Save_tbl_CHARGES()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Ending the current edit pushes any value still being typed in a bound
                    ' control into the row, so GetChanges below includes it.
                    Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").EndCurrentEdit()
                    Dim parDS_tbl_CHARGES1 As New TowAdmin.DS_tbl_CHARGES
                    ' The new instance is replaced at once. GetChanges returns Nothing when no
                    ' rows were added, changed or deleted, and in that case nothing is written but
                    ' the attempt still counts as a success.
                    parDS_tbl_CHARGES1 = DS_tbl_CHARGES1.GetChanges
                    If Not parDS_tbl_CHARGES1 Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Update sends the inserts, updates and deletes. Merge then copies the
                            ' updated rows back into the bound dataset, and AcceptChanges marks
                            ' every row unchanged so a later save does not resend them.
                            DA_tbl_CHARGES.Update(parDS_tbl_CHARGES1)
                            DS_tbl_CHARGES1.Merge(parDS_tbl_CHARGES1)
                            DS_tbl_CHARGES1.AcceptChanges()
                        Catch exp As Exception
                            ' Return the exception to the calling routine
                            Throw exp
                        Finally
                            ' Close the connection
                            OleDbConnection1.Close()
                        End Try
                    End If
                    ' A save with no changes also reaches this line, which ends the loop as a
                    ' success.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' A lock raised by Open or Update arrives here through the inner Catch. It is
                    ' retried in exactly the same way as a load, including the prompt after five
                    ' failures.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of " & 5 & " in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors end the save, are logged and are rethrown to the outer
                        ' Catch below. The outer Finally is empty because the inner one already
                        ' closes the connection.
                        AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally

                End Try
            End While
            ' Restores the loop flags for the next caller in the same way as the loaders, leaving
            ' DBLockedFail as set.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            ' Shows the error to the user and does not rethrow, so a failed save returns normally
            ' to its caller.
            AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
            AppendSB("Message: " & exp.Message)
            AppendSB("Stack: " & exp.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                       exp.Message & vbCrLf & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' Follows the same retry pattern as Load_tbl_CHARGES, but fills DS_tbl_CHARGES_IMPOUND1 with
    ''' the eight impound charge columns. parSQLWhereClause must again begin with a space.
    ''' </summary>
    Private Function Load_tbl_CHARGES_IMPOUND(ByVal parSQLWhereClause As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim SBPosition As Integer
            SBPosition = insertPosition
            While DBLocked
                Try
                    DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "" &
                        "SELECT CHARGE_BASE_RATE, CHARGE_CODE, CHARGE_COMMISSION, CHARGE_DESCRIPTION, CHARGE_ID, CHARGE_QTY, CHARGE_TAX_RATE, INVOICE_NUMBER " &
                        "FROM tbl_CHARGES_IMPOUND" & parSQLWhereClause

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' Clearing before the fill keeps only this query's rows. UpdateLienFee depends
                    ' on this, because its count and Item(0) must refer to a single invoice's
                    ' rows.
                    Me.DS_tbl_CHARGES_IMPOUND1.Clear()
                    DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors are retried with the five-attempt prompt; any other error is
                    ' logged, flagged and rethrown.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of " & 5 & " in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": LoadChargesImpound (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after every attempt, so the next pass reopens it
                    ' with the check above.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Resets the loop flags for the next caller while keeping DBLockedFail readable.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": LoadChargesImpound (2)")
            AppendSB("Message: " & exp.Message)
            AppendSB("Stack: " & exp.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                       exp.Message & vbCrLf & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' Returns the row count seen through the BindingContext for tbl_CHARGES_IMPOUND; it is
            ' 0 after any failure.
            Return Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Saves pending rows of DS_tbl_CHARGES_IMPOUND1, such as the lien fee rows that UpdateLienFee
    ''' adds or edits.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commits any in-progress bound edit so that it is part of the change set.
                    Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim parDS_tbl_CHARGES_IMPOUND1 As New TowAdmin.DS_tbl_CHARGES_IMPOUND
                    ' When there are no changes GetChanges returns Nothing, and the block below is
                    ' skipped.
                    parDS_tbl_CHARGES_IMPOUND1 = DS_tbl_CHARGES_IMPOUND1.GetChanges
                    If Not parDS_tbl_CHARGES_IMPOUND1 Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            ' Sends the changes, merges the updated rows back into the bound
                            ' dataset and accepts them, so the rows just written are not sent
                            ' again on the next save.
                            DA_tbl_CHARGES_IMPOUND.Update(parDS_tbl_CHARGES_IMPOUND1)
                            DS_tbl_CHARGES_IMPOUND1.Merge(parDS_tbl_CHARGES_IMPOUND1)
                            DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                        Catch exp As Exception
                            ' Return the exception to the calling routine
                            Throw exp
                        Finally
                            ' Close the connection
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock errors retry with the same five-attempt prompt; other errors are
                    ' rethrown to the outer Catch.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of " & 5 & " in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": SaveLienIN (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally

                End Try
            End While
            ' Restores the loop flags after the save finishes or is abandoned.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            ' Logs and shows the error without rethrowing it, so UpdateLienFee simply returns
            ' after this call.
            AppendSB(Me.Name.ToString & ": SaveLienIN (2)")
            AppendSB("Message: " & exp.Message)
            AppendSB("Stack: " & exp.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                       exp.Message & vbCrLf & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' The column list comes from FieldList_tbl_RC_DATA, and parWhereClause is appended after "FROM
    ''' tbl_RC_DATA". parTableName chooses which dataset receives the rows.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(ByVal parWhereClause As String, ByVal parTableName As String) As Integer
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Dim SBPosition As Integer
            SBPosition = insertPosition
            While DBLocked
                Try
                    DA_tbl_RC_DATA.SelectCommand.CommandText = "" &
                        "SELECT " & FieldList_tbl_RC_DATA() & " " &
                        "FROM tbl_RC_DATA" & parWhereClause
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    ' For DISPATCH and IMPOUND only the tbl_RC_DATA table is cleared, so the other
                    ' tables already loaded in those datasets are kept. Any other name fills
                    ' nothing, yet the loop still ends as a success.
                    Select Case parTableName
                        Case "RC_DATA"
                            Me.DS_tbl_RC_DATA1.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)
                        Case "DISPATCH"
                            DS_tbl_DISPATCH1.tbl_RC_DATA.Clear()
                            DA_tbl_RC_DATA.Fill(DS_tbl_DISPATCH1)
                        Case "IMPOUND"
                            DS_IMP_Print_Data1.tbl_RC_DATA.Clear()
                            DA_tbl_RC_DATA.Fill(DS_IMP_Print_Data1)
                    End Select
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Lock handling is the same as in the other loaders: five retries, then a
                    ' prompt asking whether to keep waiting.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of " & 5 & " in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do Until DBLockedPause = False
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged under the method name, flagged and rethrown
                        ' to the outer Catch.
                        AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The connection is closed after each attempt, whichever dataset was filled.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Resets the loop flags for the next caller.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch exp As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & exp.Message)
            AppendSB("Stack: " & exp.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf &
                       exp.Message & vbCrLf & exp.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            ' The count is read from DS_tbl_RC_DATA1's binding for tbl_RC_DATA, and it is 0 after
            ' any failure.
            Return Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Adds or updates "LIEN FEE" rows for one invoice, but only when tbl_CHARGES has a charge
    ''' whose description contains AUTO LIEN FEE. parMaxCount caps how many lien fee rows may exist,
    ''' and parOverWrite decides whether the fee is replaced once that cap is reached.
    ''' </summary>
    Private Sub UpdateLienFee(ByVal parInvoiceNumber As String, ByVal parFeeAmount As Double, ByVal parMaxCount As Integer, ByVal parOverWrite As Boolean)
        Dim LienFeeCount As Integer = 0
        ' If no auto lien fee charge is found, or this load fails and returns 0, the method does
        ' nothing.
        If Load_tbl_CHARGES(" WHERE CHARGE_DESCRIPTION LIKE '%AUTO LIEN FEE%'") > 0 Then
            ' Single quotes in the invoice number are doubled so that the literal stays valid; for
            ' example AB'12 becomes 'AB''12'.
            LienFeeCount = Load_tbl_CHARGES_IMPOUND(" WHERE (INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "') AND (CHARGE_DESCRIPTION = 'LIEN FEE')")
            ' A failed or abandoned impound load also returns 0. Without this check that result
            ' would be read as "no lien fee yet", and a row would be added.
            If DBLockedFail Then Exit Sub
            If LienFeeCount > 0 Then
                ' Example: with parMaxCount = 2, a count of 1 adds a second row, while a count of
                ' 2 moves to the overwrite branch.
                If LienFeeCount < parMaxCount Then
                    ' Appends a new row for the invoice to the freshly loaded table, with the fee
                    ' converted to Decimal; the save that follows writes it.
                    DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(CDec(parFeeAmount), "LIEN FEE", False, "LIEN FEE", 1.0F, 0.0F, parInvoiceNumber)
                    Save_tbl_CHARGES_IMPOUND()
                Else
                    If parOverWrite Then
                        ' Only Item(0), the first loaded lien fee row, receives the new amount,
                        ' and any other lien fee rows for the invoice keep theirs.
                        DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Item(0).CHARGE_BASE_RATE = CDec(parFeeAmount)
                        Save_tbl_CHARGES_IMPOUND()
                    End If
                End If
            Else
                ' When the invoice has no lien fee rows, the first one is added and saved.
                DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(CDec(parFeeAmount), "LIEN FEE", False, "LIEN FEE", 1.0F, 0.0F, parInvoiceNumber)
                Save_tbl_CHARGES_IMPOUND()
            End If
        Else

        End If
    End Sub
#End Region
#End Region
End Class
