' Writes pending edits in the tbl_DB_PARAMETERS dataset back to the Jet database, retrying while
' the database reports a lock. The shared connection oConnTowAdmin is closed and given a
' read-write connection string for the save. Afterwards its previous string is restored, and it is
' reopened if it had been open. TowAdminGlobal flags coordinate the retries: DBLocked drives the
' loop, DBLockedRetry counts attempts, and DBLockedProceed and DBLockedFail record the outcome.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form
    Private Sub Save_tbl_DB_PARAMETERS()
        Dim dsChanges As DS_tbl_DB_PARAMETERS
        Dim bWasConnectionClosed As Boolean
        ' bWasConnectionClosed is True when the connection was open on entry, and the outer
        ' Finally reopens it only then.
        If oConnTowAdmin.State = ConnectionState.Open Then
            oConnTowAdmin.Close()
            bWasConnectionClosed = True
        Else
            bWasConnectionClosed = False
        End If
        Dim strCstringSave As String
        strCstringSave = oConnTowAdmin.ConnectionString
        Try
            ' DBLocked True enters the loop; only a successful save, a No answer or a non-lock
            ' error sets it False.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            While TowAdminGlobal.DBLocked
                Try
                    Dim sb As New System.Text.StringBuilder()
                    ' Rebuilt from CurDir on every attempt, so the database and system files must
                    ' be in the current directory at each try.
                    sb.Insert(0, "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" _
                        & ";User ID=Admin;Data Source=")
                    sb.Append(CurDir().ToString())
                    sb.Append("\TowAdmin.mde" _
                        & ";Mode=ReadWrite" _
                        & ";Extended Properties=""""" _
                        & ";Jet OLEDB:System database=")
                    sb.Append(CurDir().ToString())
                    sb.Append("\System.mdw" _
                        & ";Jet OLEDB:Registry Path=""""" _
                        & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD" _
                        & ";Jet OLEDB:Engine Type=5" _
                        & ";Jet OLEDB:Database Locking Mode=1" _
                        & ";Jet OLEDB:Global Partial Bulk Ops=2" _
                        & ";Jet OLEDB:Global Bulk Transactions=1" _
                        & ";Jet OLEDB:New Database Password=""""" _
                        & ";Jet OLEDB:Create System Database=False" _
                        & ";Jet OLEDB:Encrypt Database=False" _
                        & ";Jet OLEDB:Don't Copy Locale on Compact=False" _
                        & ";Jet OLEDB:Compact Without Replica Repair=False" _
                        & ";Jet OLEDB:SFP=False")
                    oConnTowAdmin.ConnectionString = sb.ToString()
                    sb.Remove(0, sb.Length)
                    ' Ends any pending edit on the bound row so GetChanges sees it.
                    CType(Me.BindingContext(DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS"), CurrencyManager).EndCurrentEdit()
                    dsChanges = New DS_tbl_DB_PARAMETERS
                    ' GetChanges returns Nothing when nothing was modified; then no connection is
                    ' opened and the attempt still counts as a success.
                    dsChanges = DS_tbl_DB_PARAMETERS1.GetChanges()
                    If (Not (dsChanges) Is Nothing) Then
                        Try
                            oConnTowAdmin.Open()
                            DA_tbl_DB_PARAMETERS.Update(dsChanges)
                            ' Merging back and calling AcceptChanges marks the main dataset
                            ' unchanged, so a later save does not resend these rows.
                            DS_tbl_DB_PARAMETERS1.Merge(dsChanges)
                            DS_tbl_DB_PARAMETERS1.AcceptChanges()
                        Catch exUD As Exception
                            Throw exUD
                        Finally
                            oConnTowAdmin.Close()
                        End Try
                    End If
                    If (TowAdminGlobal.DBLockedRetry > 0) Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False
                    sb.Remove(0, sb.Length)
                    sb = Nothing
                Catch ex As Exception
                    ' DBException decides whether the message is a lock worth retrying; any other
                    ' error ends the loop and goes to the outer handler.
                    If (TowAdminGlobal.DBException(ex.Message.ToString)) Then
                        ' After five lock retries the user is asked. No stops the loop with
                        ' DBLockedFail set; Yes resets the count to 0, so five more retries
                        ' follow.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            Dim iDBLockedWait As MsgBoxResult
                            iDBLockedWait = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If iDBLockedWait = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.SplashPause = False
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If (TowAdminGlobal.DBLockedProceed = True) Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " _
                                & (TowAdminGlobal.DBLockedRetry + 1) _
                                & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                            ' Spins without sleeping until DBLockedPause is False; setting it True
                            ' afterwards makes the next retry wait again.
                            While TowAdminGlobal.DBLockedPause Or False
                                'short wait pause for retry alert user view
                            End While
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged with their stack, mark the save failed, and
                        ' propagate to the outer Catch.
                        TowAdminGlobal.AppendSB(Me.Name.ToString() & ": xxx")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    oConnTowAdmin.Close()
                End Try
            End While
            ' Restores the starting flags for the next save; this is skipped when an error escapes
            ' the loop.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString() & ": Save_tbl_DB_PARAMETERS")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " _
                & vbCrLf _
                & vbCrLf _
                & ex.Message _
                & vbCrLf _
                & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString() & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            oConnTowAdmin.Close()
            ' The saved connection string is always put back.
            oConnTowAdmin.ConnectionString = strCstringSave
            If bWasConnectionClosed Then
                oConnTowAdmin.Open()
            End If
        End Try
        If TowAdminGlobal.DBLockedProceed Then
        Else
        End If
    End Sub
End Class
