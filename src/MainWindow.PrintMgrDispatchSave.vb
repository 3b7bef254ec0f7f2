' Loads linked-file and print-manager rows into the form's typed DataSets, and saves pending edits
' from the print-manager, dispatch and web-tow DataSets back through their data adapters. Every
' method wraps its database work in the same loop. A failure that DBException recognises is
' retried, and the user is asked whether to keep waiting after each run of five retries. Any other
' failure is logged through AppendSB and LogGSB, then either rethrown to an outer handler that
' shows a message box or, in the two print-manager methods, simply ends the loop. The loop state
' lives in shared form fields (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail,
' DBLockedPause) that each method resets on entry and re-arms after the loop, so a call running at
' the same time as another would disturb its loop. Each save runs EndCurrentEdit, GetChanges,
' Update, Merge and AcceptChanges in that order.
Imports System.ComponentModel 'BindingList
Imports System.Globalization 'Numbers Only
Imports System.IO 'for FileStream
Imports System.Security.AccessControl 'Directory Security Control
Imports System.Text 'for StringBuilder
Imports System.Text.RegularExpressions 'RegEx
Imports System.Windows.Forms 'SystemInformation

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the fill went ahead and the binding context for tbl_LINKED_FILES then
    ''' holds at least one row. With parDMV True the query is narrowed to the IMPOUND row named
    ''' DMVReport.txt for the invoice; otherwise every linked file of the invoice is loaded.
    ''' </summary>
    Private Function Load_tbl_LINKED_FILES(ByVal parInvoiceNumber As String, ByVal parDMV As Boolean) As Boolean
        Load_tbl_LINKED_FILES = False
        'Fill Adapter/DataSet to Grid
        Try
            ' Resets the shared retry state for this call: DBLocked keeps the While running until
            ' an attempt succeeds or is abandoned, and DBLockedProceed turns False when the user
            ' gives up or a non-lock error occurs.
            DBLockedRetry = 0 : DBLockedProceed = True
            DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    'Select
                    If parDMV Then
                        DA_tbl_LINKED_FILES.SelectCommand.CommandText = "SELECT " + FieldList_tbl_LINKED_FILES() + " FROM tbl_LINKED_FILES WHERE (LINKED_FILE_INVOICE_NUMBER = ?) AND (LINKED_FILE_TYPE = 'IMPOUND') AND (LINKED_FILE_NAME = 'DMVReport.txt')"
                    Else
                        DA_tbl_LINKED_FILES.SelectCommand.CommandText = "SELECT " + FieldList_tbl_LINKED_FILES() + " FROM tbl_LINKED_FILES WHERE (LINKED_FILE_INVOICE_NUMBER = ?)"
                    End If
                    ' The same SelectCommand is reused on every call, so old parameters are
                    ' cleared first; the single value binds to the one ? placeholder, and a
                    ' Nothing invoice number is sent as an empty string.
                    DA_tbl_LINKED_FILES.SelectCommand.Parameters.Clear()
                    DA_tbl_LINKED_FILES.SelectCommand.Parameters.AddWithValue("@InvoiceNumber", If(parInvoiceNumber, ""))

                    ' Opened only when closed, because KeepDBConnectionOpen can leave it open
                    ' after an earlier attempt.
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    ' Clearing before Fill keeps rows from an earlier invoice from staying
                    ' alongside the new ones.
                    DS_tbl_LINKED_FILES1.Clear()
                    DA_tbl_LINKED_FILES.Fill(DS_tbl_LINKED_FILES1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the failure is a
                    ' lock worth retrying; anything else goes to the Else branch.
                    If DBException(ex.Message.ToString) Then
                        ' Example: the first five lock failures log Retry 1 of 5 through Retry 5
                        ' of 5 and raise DBLockedRetry to 5; the sixth finds 5 and asks the user.
                        ' Yes resets the count to 0, so the next message is Retry 1 of 5 again; No
                        ' clears DBLocked so the While ends, and DBLockedProceed False makes the
                        ' function return False.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' Both pause flags are raised only while the dialog is open and
                            ' lowered right after it.
                            ProcessingPause = True : SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                        MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False : ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' The retry waits here until DBLockedPause is False. None of these
                            ' methods clears it, so the wait ends only when other code does; it is
                            ' set back to True afterwards so the next retry waits again.
                            While DBLockedPause
                                'Do nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Raise an Exception to be handled by the calling Procedure
                        AppendSB(Me.Name.ToString & ": xxx")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ' The rethrow lands in the outer Catch below, which shows the error;
                        ' DBLockedProceed False then makes the function return False.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, successful or not, so the connection stays open
                    ' only when KeepDBConnectionOpen is set.
                    If Not KeepDBConnectionOpen Then oConnTowAdmin.Close()
                End Try
            End While

            ' Re-arms DBLocked, DBLockedPause and the retry count for the next method that uses
            ' the loop, while DBLockedFail and DBLockedProceed keep this call's outcome; it is
            ' skipped when an exception reaches the outer Catch.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": xxx")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine +
                ex.Message + vbNewLine +
                ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        ' A lock the user gave up on or any logged error leaves DBLockedProceed False, so the
        ' earlier False stands; otherwise the result depends only on the row count.
        If DBLockedProceed Then
            'Determine Count, Position, and if more than one record exists if from Search, otherwise toggle Add button
            If Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").Count > 0 Then
                Load_tbl_LINKED_FILES = True
            Else
                Load_tbl_LINKED_FILES = False
            End If
        Else
            'Recover from Locked Database Failure
        End If
    End Function
    ''' <summary>
    ''' Fills DS_tbl_PRINT_MGR1 with six print-manager columns. parWhereClause is appended directly
    ''' after FROM tbl_PRINT_MGR, so it must start with a space, as in " WHERE ...", and an empty
    ''' string loads every row. A failure DBException does not recognise is only logged here and is
    ''' never shown in a message box.
    ''' </summary>
    Private Sub Load_tbl_PRINT_MGR(ByVal parWhereClause As String)
        'Fill Adapter/DataSet to Grid
        Try
            DBLockedRetry = 0 : DBLockedProceed = True
            DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    'Select
                    DA_tbl_PRINT_MGR.SelectCommand.CommandText = "SELECT PRINT_MGR_ID, PRINT_MGR_INVOICE, PRINT_MGR_QTY, PRINT_MGR_REPORT, PRINT_MGR_STATUS, PRINT_MGR_DATE FROM tbl_PRINT_MGR" + parWhereClause
                    ' Cleared before Fill so repeated loads replace the rows instead of adding to
                    ' them.
                    DS_tbl_PRINT_MGR1.Clear()
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    DA_tbl_PRINT_MGR.Fill(DS_tbl_PRINT_MGR1)
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' Only ProcessingPause is raised around this dialog; SplashPause is
                            ' left as it was.
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                            MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Do nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Raise an Exception to be handled by the calling Procedure
                        AppendSB(Me.Name.ToString + ": Load PrintMGR (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ' This branch does not rethrow, so the loop just ends with DBLockedFail
                        ' True and the outer message box is not shown.
                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                Finally
                    ' The connection is closed after every attempt, whatever KeepDBConnectionOpen
                    ' holds.
                    oConnTowAdmin.Close()
                End Try
            End While

            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Load PrintMGR (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine +
                ex.Message + vbNewLine +
                ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False : ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Writes pending print-manager edits back. The inner Try logs a failed Update and rethrows it
    ''' into the loop's Catch, which either retries it as a lock or logs it a second time and ends
    ''' the loop. No value is returned; the outcome is left only in DBLockedFail and
    ''' DBLockedProceed.
    ''' </summary>
    Private Sub Save_tbl_PRINT_MGR()
        Try
            DBLockedRetry = 0 : DBLockedProceed = True
            DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    ' Commits the row still being edited through the binding so that GetChanges
                    ' includes it.
                    Me.BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").EndCurrentEdit()
                    Dim DSchanged As New DS_tbl_PRINT_MGR
                    ' GetChanges gives Nothing when no row is added, modified or deleted; then
                    ' nothing is sent and the attempt counts as a success.
                    DSchanged = DS_tbl_PRINT_MGR1.GetChanges
                    If Not DSchanged Is Nothing Then
                        Try
                            oConnTowAdmin.Open()
                            ' Update works on the copy only. Merging it back brings any values the
                            ' adapter wrote into those rows into the bound DataSet, and
                            ' AcceptChanges marks every row unchanged so the same edits are not
                            ' sent on the next save.
                            DA_tbl_PRINT_MGR.Update(DSchanged)
                            DS_tbl_PRINT_MGR1.Merge(DSchanged)
                            DS_tbl_PRINT_MGR1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString + ": Save PrintMGR1 (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            ' The rethrow goes to the loop's Catch. On a lock retry,
                            ' EndCurrentEdit and GetChanges run again, and because the base
                            ' DataSet has not accepted its changes, the same rows are sent again.
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                            MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Do nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Raise an Exception to be handled by the calling Procedure
                        AppendSB(Me.Name.ToString + ": Save PrintMGR1 (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While

            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save PrintMGR1 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine +
                ex.Message + vbNewLine +
                ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False : ProcessingPause = False
        End Try
    End Sub
    ''' <summary>
    ''' Saves pending dispatch changes. A duplicate call number is reported to the user and added to
    ''' gvListTDCallDup instead of being treated as an error. It returns False for a duplicate, when
    ''' the user stops waiting on a lock or when another error occurs.
    ''' </summary>
    Private Function Save_tbl_DISPATCH(ByVal parKeepDBConnOpen As Boolean, ByVal parCallID As String) As Boolean
        Try
            DBLockedRetry = 0 : DBLockedProceed = True
            DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    ' Same save order as Save_tbl_PRINT_MGR, applied to DS_tbl_DISPATCH1.
                    Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").EndCurrentEdit()
                    Dim DSchanged As New DS_tbl_DISPATCH
                    DSchanged = DS_tbl_DISPATCH1.GetChanges
                    If Not DSchanged Is Nothing Then
                        Try
                            oConnTowAdmin.Open()
                            DA_tbl_DISPATCH.Update(DSchanged)
                            DS_tbl_DISPATCH1.Merge(DSchanged)
                            DS_tbl_DISPATCH1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save Dispatch (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            Throw ex
                        Finally
                            ' With parKeepDBConnOpen True this Finally leaves the connection open,
                            ' but the loop's Finally below still closes it after the attempt.
                            If Not parKeepDBConnOpen Then oConnTowAdmin.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' Duplicate keys are found by matching the message text, and this is tested
                    ' before DBException so a duplicate is never retried as a lock. The call
                    ' number is recorded in gvListTDCallDup, the pending changes are dropped and
                    ' the loop ends with DBLockedFail still False.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then 'Duplicate Record
                        gvListTDCallDup.Add(parCallID)
                        ProcessingPause = True
                        MsgBox("A duplicate call in the cloud was detected: Call Number " & parCallID & " already exists in the local Database.",, "Duplicate Call Number")
                        ProcessingPause = False
                        DBLockedProceed = False : DBLocked = False : ShowNext = False
                        ' After RejectChanges, no further call sees the rejected dispatch rows in
                        ' GetChanges.
                        DS_tbl_DISPATCH1.RejectChanges()
                    ElseIf DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True : SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                                MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False : ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Do nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Raise an Exception to be handled by the calling Procedure
                        AppendSB(Me.Name.ToString & ": Save Dispatch (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        ' The rethrow reaches the outer Catch, which shows the error in a message
                        ' box; DBLockedProceed is already False, so the function returns False.
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While

            ' Re-arms the loop fields for the next caller; it is not reached when an error is
            ' rethrown to the outer Catch.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save Dispatch (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine +
                ex.Message + vbNewLine +
                ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        ' True also covers the case where there were no pending changes to send.
        If DBLockedProceed Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Uses the same save order as Save_tbl_PRINT_MGR for DS_tbl_WS_TOWWEB1, except that a failure
    ''' DBException does not recognise is rethrown to the outer handler and shown in a message box.
    ''' It returns True when the save went ahead or there was nothing to save.
    ''' </summary>
    Private Function Save_tbl_WS_TOWWEB() As Boolean
        'Save the detail information in a Transaction
        Try
            DBLockedRetry = 0 : DBLockedProceed = True
            DBLocked = True : DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").EndCurrentEdit()

                    'Issue Update Statement to the Database to commit any modifications
                    Dim DSchanged As New DS_tbl_WS_TOWWEB
                    DSchanged = DS_tbl_WS_TOWWEB1.GetChanges
                    If Not DSchanged Is Nothing Then

                        Try
                            ' Opened without checking its state, so this relies on the previous
                            ' attempt's Finally having closed the connection.
                            oConnTowAdmin.Open()
                            DA_tbl_WS_TOWWEB.Update(DSchanged)

                            'Merge the updated and persisted DSchanged back into the Base DataSet
                            DS_tbl_WS_TOWWEB1.Merge(DSchanged)
                            ' Marks the merged rows unchanged so a later save does not send them
                            ' again.
                            DS_tbl_WS_TOWWEB1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save TowWeb (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()

                            ' Logged once here and again by the loop's Catch when DBException does
                            ' not treat the failure as a lock.
                            Throw ex
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True : SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?",
                            MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False : ProcessingPause = False
                        End If
                        ' Reached with DBLockedProceed True either before the limit or after the
                        ' user chose to keep waiting; it logs the attempt number, then waits for
                        ' DBLockedPause to clear.
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'Do nothing
                            End While
                            DBLockedPause = True
                        End If
                    Else 'Raise an Exception to be handled by the calling Procedure
                        AppendSB(Me.Name.ToString & ": Save TowWeb (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While

            ' Re-arms DBLocked, DBLockedPause and the retry count for the next method that uses
            ' the shared loop.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString + ": Save TowWeb (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine +
                ex.Message + vbNewLine +
                ex.StackTrace,
                MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        ' False means the user stopped waiting on a lock or an error was logged and shown.
        If DBLockedProceed Then Return True Else Return False
    End Function

End Class
