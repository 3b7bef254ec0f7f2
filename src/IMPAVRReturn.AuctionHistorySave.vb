' Saves pending edits in the auction history dataset back to the database through an OleDb
' adapter, and retries while the database reports a lock. Each attempt commits the bound edit,
' sends only the changed rows, then merges and accepts them. Form-level flags (DBLocked,
' DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause) steer the retry loop, and failures
' are logged through AppendSB and LogGSB. Any error that escapes the loop is shown in a message
' box and is not passed to the caller.
Imports System.Data.OleDb

Partial Public Class IMPAVRReturn
    Inherits System.Windows.Forms.Form

    Private Sub Save_tbl_WS_AUCTION_HISTORY()
        Try
            ' Reset the lock state so each call starts a fresh retry count, and DBLocked True
            ' makes the loop run at least once.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    ' Commits any edit still open in a bound control so that GetChanges includes
                    ' it.
                    Me.BindingContext(DS_tbl_WS_AUCTION_HISTORY1, "tbl_WS_AUCTION_HISTORY").EndCurrentEdit()
                    Dim DSChanges_tbl_WS_AUCTION_HISTORY As New DS_tbl_WS_AUCTION_HISTORY

                    ' GetChanges returns Nothing when no rows changed, and then no connection is
                    ' opened. The instance created just above is discarded.
                    DSChanges_tbl_WS_AUCTION_HISTORY = DS_tbl_WS_AUCTION_HISTORY1.GetChanges()
                    If Not DSChanges_tbl_WS_AUCTION_HISTORY Is Nothing Then
                        Try
                            OleDbConnection1.Open()
                            Me.DA_tbl_WS_AUCTION_HISTORY.Update(DSChanges_tbl_WS_AUCTION_HISTORY)
                            ' Merge brings back values the adapter set on the sent rows, and
                            ' AcceptChanges clears row states so the same rows are not sent again
                            ' on the next save.
                            DS_tbl_WS_AUCTION_HISTORY1.Merge(DSChanges_tbl_WS_AUCTION_HISTORY)
                            DS_tbl_WS_AUCTION_HISTORY1.AcceptChanges()

                        Catch exMerge As Exception
                            AppendSB(Name.ToString & ": Save AuctionHistory (1)")
                            AppendSB("Message: " & exMerge.Message)
                            AppendSB("Stack: " & exMerge.StackTrace)
                            LogGSB()
                            ' The rethrown error reaches the handler below, where DBException
                            ' decides whether it is a lock to retry.
                            Throw exMerge

                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        ' Retries are logged as 1 to 5; the sixth lock failure finds DBLockedRetry
                        ' at 5 and asks the user. Yes resets the count for five more tries, and No
                        ' ends the loop with DBLockedFail set.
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
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1
                            ' Spins until DBLockedPause is False, then re-arms it so the next
                            ' retry waits again.
                            Do While DBLockedPause
                            Loop
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save AuctionHistory (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' Any error that is not a lock stops the loop and goes to the outer
                        ' handler.
                        Throw ex
                    End If

                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restore the idle defaults; DBLockedFail is not reset, so it still shows a declined
            ' wait or a failed save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save AuctionHistory (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are held True only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Sets SubFormLoading when this form closes.
    ''' </summary>
    Private Sub IMPAVRReturn_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

End Class
