' Loads tow-web and auction-history rows into the form's datasets and writes pending impound and
' linked-file edits back through OleDb data adapters on the shared connection OleDbConnection1.
' Every routine wraps its database work in the same retry loop, driven by form-level flags.
' DBLocked keeps the loop running, DBLockedRetry counts lock failures, DBLockedProceed and
' DBLockedFail record the outcome, and DBLockedPause gates each wait between attempts. DBException
' classifies an error by its message: a lock error is retried, and the user is asked after every
' fifth retry whether to keep waiting. Any other error is logged through AppendSB and LogGSB and
' ends the loop, and each loop puts the flags back to idle values when it finishes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.Threading.Thread
Imports System.Data.OleDb

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

#Region " Datasets & Datatables "

    ''' <summary>
    ''' Fills DS_tbl_WS_TOWWEB1 from tbl_WS_TOWWEB, using the column list from
    ''' FieldList_tbl_WS_TOWWEB and a filter built by the caller. It returns nothing, so a caller
    ''' reads the outcome from DBLockedFail. That flag is True when the user stopped waiting or a
    ''' non-lock error occurred, and in the second case the outer Catch has also shown an error box.
    ''' </summary>
    Private Sub Load_tbl_WS_TOWWEB(ByVal WhereClause As String)

        Try

            ' Reset the shared retry state, because a previous routine may have left
            ' DBLockedProceed False or DBLockedFail True.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try

                    ' WhereClause is appended straight after the table name with no separator, so
                    ' a non-empty value must start with its own space, as in " WHERE ...".
                    Me.DA_tbl_WS_TOWWEB.SelectCommand.CommandText = "SELECT " & FieldList_tbl_WS_TOWWEB() & " " & "FROM tbl_WS_TOWWEB" & WhereClause

                    ' When CheckDBConnection(True) reports False, no query runs. The exception
                    ' thrown below lands in the same Catch as a real failure, so DBException
                    ' decides whether it is retried or treated as fatal.
                    If (CheckDBConnection(True) = True) Then
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then
                            Me.OleDbConnection1.Open()
                        End If
                        ' Clear first so that Fill replaces the previous result instead of adding
                        ' new rows to it.
                        Me.DS_tbl_WS_TOWWEB1.Clear()
                        Me.DA_tbl_WS_TOWWEB.Fill(Me.DS_tbl_WS_TOWWEB1)
                    Else
                        Dim myException As New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw myException
                    End If
                    ' A positive count means earlier passes hit a lock, so the log records that
                    ' the lock cleared.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception
                    ' For a lock error, the first five failures each log "Retry n of 5" and wait.
                    ' The sixth failure sees DBLockedRetry = 5 and asks the user. No ends the loop
                    ' with DBLockedFail True. Yes resets the count, so the next question comes at
                    ' the eleventh failure.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            ' ProcessingPause is held True only while this modal question is open.
                            Dim Answer As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = MsgBoxResult.No Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Busy-waits until other code sets DBLockedPause to False, then
                            ' re-arms it so the next retry waits again. This method only ever sets
                            ' the flag True.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' Any other error is logged, marks the load as failed and is rethrown. The
                        ' Finally below runs first, then the outer Catch shows the error.
                        AppendSB(Me.Name.ToString & ": Load Company")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If

                Finally
                    ' With KeepDBConnectionOpen True, the connection stays open across passes and
                    ' after the load. Otherwise it is closed after every attempt, successful or
                    ' not.
                    If KeepDBConnectionOpen = False Then
                        Me.OleDbConnection1.Close()
                    End If
                End Try
            Loop

            ' Idle values for the next routine. This reset is skipped when an exception escapes
            ' the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Company")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal error box is displayed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
    ''' <summary>
    ''' Loads the auction-history rows for one invoice number into DS_tbl_WS_AUCTION_HISTORY1. It
    ''' returns True only when the load was allowed to proceed and at least one row is bound. A
    ''' declined wait, a non-lock error or no matching rows all give False.
    ''' </summary>
    Private Function Load_tbl_WS_AUCTION_HISTORY(ByVal parInvoiceNumber As String) As Boolean

        Dim myReturn As Boolean = False

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try

                    ' In OleDb the ? placeholder is positional, so the parameter's name is not
                    ' used for binding; only the single value added below fills it.
                    Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand.CommandText = "SELECT WS_AUCTION_HISTORY_AUCTION_DATE, WS_AUCTION_HISTORY_AUCTION_ID, WS_AUCTION_HISTORY_FULL_VIN, WS_AUCTION_HISTORY_ID, WS_AUCTION_HISTORY_INVOICE_NUMBER, WS_AUCTION_HISTORY_MAKE, WS_AUCTION_HISTORY_MODEL, WS_AUCTION_HISTORY_STATUS, WS_AUCTION_HISTORY_UPLOAD_DATE, WS_AUCTION_HISTORY_VIN5, WS_AUCTION_HISTORY_YEAR, WS_AUCTION_HISTORY_INVENTORY_ID " & _
                                                                             "FROM tbl_WS_AUCTION_HISTORY " & _
                                                                             "WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = ?"
                    ' The same command object is reused on every retry and every call. Clearing it
                    ' keeps exactly one parameter, since leftovers would add extra positional
                    ' values.
                    Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand.Parameters.Clear()
                    ' Nothing is replaced by an empty string, so the parameter always carries a
                    ' value.
                    Me.DA_tbl_WS_AUCTION_HISTORY.SelectCommand.Parameters.AddWithValue("@InvoiceNumber", If(parInvoiceNumber, String.Empty))

                    If (CheckDBConnection(True) = True) Then

                        If Me.OleDbConnection1.State = ConnectionState.Closed Then
                            Me.OleDbConnection1.Open()
                        End If

                        ' Cleared so that rows from a previous invoice cannot remain and inflate
                        ' the count checked at the end.
                        Me.DS_tbl_WS_AUCTION_HISTORY1.Clear()
                        Me.DA_tbl_WS_AUCTION_HISTORY.Fill(Me.DS_tbl_WS_AUCTION_HISTORY1)

                    Else

                        Dim myException As New Exception("Database is in use; LocalStack :" & Me.Name & ": LoadDS")
                        Throw myException

                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    ' Same lock handling as the tow-web load: ask the user after five retries,
                    ' otherwise wait on DBLockedPause and run the query again.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then

                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = MsgBoxResult.No Then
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
                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True

                        End If

                    Else

                        AppendSB(Me.Name.ToString & ": Load Load AuctionHistory (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' DBLockedProceed is set False before the rethrow, which makes the
                        ' function return False after the outer Catch has shown the error.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex

                    End If

                Finally
                    If KeepDBConnectionOpen = False Then
                        Me.OleDbConnection1.Close()
                    End If
                End Try
            Loop

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": Load AuctionHistory (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' DBLockedProceed is False after a declined wait or a non-lock error, which leaves
        ' myReturn False. Otherwise the count comes from the form's binding manager for the table.
        ' For example, an invoice with two auction records gives Count 2 and a result of True.
        If DBLockedProceed = True Then
            If Me.BindingContext.Item(Me.DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").Count > 0 Then
                myReturn = True
            Else
                myReturn = False
            End If
        End If

        Return myReturn

    End Function
    ''' <summary>
    ''' Writes pending tbl_IMPOUNDS edits from DS_IMP_Information1 through DA_Impounds and returns
    ''' DBLockedProceed. The result is True when the save succeeded or there was nothing to save. It
    ''' is False when the user stopped waiting or any other error occurred.
    ''' </summary>
    Private Function Save_tbl_IMPOUNDS() As Boolean

        Dim myReturn As Boolean = False

        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try

                    ' Commit the in-progress edit from the bound controls into the dataset first.
                    ' Without this step, the current record's latest changes would be missing from
                    ' GetChanges.
                    Me.BindingContext.Item(Me.DS_IMP_Information1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim myProposedChanges As New DS_IMP_Information

                    ' GetChanges returns only added, modified and deleted rows, or Nothing when
                    ' there are none. With Nothing, no connection is opened and the save still
                    ' counts as a success. This assignment replaces the New instance created
                    ' above.
                    myProposedChanges = Me.DS_IMP_Information1.GetChanges()

                    If (Not (myProposedChanges Is Nothing)) Then
                        Try
                            ' Opened here when closed and closed in both Finally blocks, so it
                            ' is closed after every save attempt.
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                Me.OleDbConnection1.Open()
                            End If

                            ' Update sends the copy of the changes. Merging it back brings any
                            ' values the adapter refreshed into the main dataset. AcceptChanges
                            ' then marks the rows unchanged so a later save does not send them
                            ' again. For example, an edit to one impound row gives num = 1.
                            Dim num As Integer = Me.DA_Impounds.Update(myProposedChanges)
                            Me.DS_IMP_Information1.Merge(myProposedChanges)
                            Me.DS_IMP_Information1.AcceptChanges()

                            DBLockedProceed = True

                        Catch ex As Exception
                            ' This inner Catch only logs the failing stage and rethrows, so the
                            ' loop's Catch decides between retrying and giving up.
                            AppendSB(Me.Name.ToString & ": Save_tbl_IMPOUNDS (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = MsgBoxResult.No Then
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged and ends the loop without a rethrow or a
                        ' message box, so the function just returns False.
                        AppendSB(Me.Name.ToString & ": Save_tbl_IMPOUNDS (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If

                Finally
                    Me.OleDbConnection1.Close()
                End Try
            Loop

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' Reached only by exceptions that escape the retry loop. DBLockedProceed is forced
            ' False so that the return value reports failure.
            DBLockedProceed = False
            AppendSB(Me.Name.ToString & ": Save_tbl_IMPOUNDS (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        Return DBLockedProceed

    End Function
    ''' <summary>
    ''' Saves in two separate phases: first the pending impound edits through DA_Impounds, then the
    ''' pending linked-file edits from DS_Linked_Files1 through DA_Linked_Files. Each phase resets
    ''' the retry flags, so a declined wait or a failure in the first phase does not stop the
    ''' second. The routine returns nothing, and afterwards DBLockedFail reflects only the
    ''' linked-files phase.
    ''' </summary>
    Private Sub SaveIMPLFDS()
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    ' As in Save_tbl_IMPOUNDS, the current edit is pushed into the dataset before
                    ' changes are collected, and the connection is closed after every attempt.
                    Me.BindingContext.Item(Me.DS_IMP_Information1, "tbl_IMPOUNDS").EndCurrentEdit()
                    Dim myProposedChanges As New DS_IMP_Information

                    myProposedChanges = Me.DS_IMP_Information1.GetChanges()

                    If (Not (myProposedChanges Is Nothing)) Then
                        Try
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                Me.OleDbConnection1.Open()
                            End If

                            Dim num As Integer = Me.DA_Impounds.Update(myProposedChanges)
                            Me.DS_IMP_Information1.Merge(myProposedChanges)
                            Me.DS_IMP_Information1.AcceptChanges()

                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    ' A non-lock error is logged and shown but not rethrown, so the loop ends and
                    ' the linked-files block below still runs.
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = MsgBoxResult.No Then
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
                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True

                        End If
                    Else

                        AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Here the error box is shown directly, because nothing is rethrown to the
                        ' outer Catch.
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                    End If

                Finally

                    Me.OleDbConnection1.Close()

                End Try
            Loop

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' Second phase, starting with fresh flags however the first phase ended.
        Try

            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    ' tbl_LINKED_FILES edits are committed, collected, written, merged and
                    ' accepted in the same order as the impound rows.
                    Me.BindingContext.Item(Me.DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                    Dim myProposedChanges As New DS_Linked_Files

                    myProposedChanges = Me.DS_Linked_Files1.GetChanges()

                    If (Not (myProposedChanges Is Nothing)) Then
                        Try
                            ' Opened without a state check. Every earlier Finally closes the
                            ' connection, including this phase's own after a failed attempt, so it
                            ' is closed when execution reaches this line.
                            Me.OleDbConnection1.Open()

                            Dim num As Integer = Me.DA_Linked_Files.Update(myProposedChanges)
                            Me.DS_Linked_Files1.Merge(myProposedChanges)
                            Me.DS_Linked_Files1.AcceptChanges()

                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": SaveMPIPLFDS (6)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            Dim Answer As MsgBoxResult = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If Answer = MsgBoxResult.No Then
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
                        If DBLockedProceed = True Then

                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True

                        End If
                    Else

                        ' A non-lock error in this phase is only logged, with no message box, and
                        ' ends the phase with DBLockedFail True.
                        AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (3)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                    End If

                Finally

                    Me.OleDbConnection1.Close()

                End Try
            Loop

            ' Idle values for the next routine, as at the end of each loop above.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            ' Only exceptions that escape this phase's loop reach here and are shown to the user.
            AppendSB(Me.Name.ToString & ": SaveIMPIPLFDS (6)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub
#End Region

End Class
