' Writes the changed rows of a print dataset back to the database through a data adapter, retrying
' while a lock is reported. Shared flags in TowAdminGlobal carry the state: DBLocked keeps the
' loop going, DBLockedRetry counts attempts, and DBLockedProceed and DBLockedFail record whether
' to keep trying and whether the write was abandoned. After five retries the user is asked whether
' to keep waiting. The connection is opened on demand and closed afterwards unless
' KeepDBConnectionOpen is set.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports TelerikNS = Telerik.WinControls

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports TowAdmin.TowAdminGlobal

Partial Public Class MainWindow

    Inherits System.Windows.Forms.Form

    Public Sub UpdateDataSource(ChangedRows As DS_MAIN_Print_AVR)
        Try
            ' A Nothing argument skips the write, but the Finally block still runs and may close
            ' the connection.
            If Not ChangedRows Is Nothing Then

                If Me.oConnTowAdmin.State <> System.Data.ConnectionState.Open Then Me.oConnTowAdmin.Open()

                ' These flags are shared, so they are set to a known state before the first
                ' attempt.
                TowAdminGlobal.DBLockedRetry = 0
                TowAdminGlobal.DBLockedProceed = True
                TowAdminGlobal.DBLocked = True
                TowAdminGlobal.DBLockedFail = False
                While TowAdminGlobal.DBLocked
                    Try
                        Me.DA_Print_AVR.Update(ChangedRows)
                        If TowAdminGlobal.DBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        TowAdminGlobal.DBLocked = False
                    Catch ex As Exception
                        ' Only errors that DBException accepts are retried; any other error ends
                        ' the loop with DBLockedFail set.
                        If TowAdminGlobal.DBException(ex.Message.ToString) Then
                            ' Trace: failures one to five log "Retry 1 of 5" to "Retry 5 of 5".
                            ' The sixth failure finds the counter at 5 and prompts the user.
                            If TowAdminGlobal.DBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                ' Both pause flags stay raised while the message box is open.
                                TowAdminGlobal.ProcessingPause = True
                                TowAdminGlobal.SplashPause = True
                                If vbNo = MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") Then
                                    TowAdminGlobal.AppendSB("No")
                                    TowAdminGlobal.DBLockedProceed = False
                                    TowAdminGlobal.DBLocked = False
                                    TowAdminGlobal.DBLockedFail = True
                                Else
                                    TowAdminGlobal.AppendSB("Yes")
                                End If
                                ' After a Yes the counter restarts at 0, so the next message reads
                                ' "Retry 1 of 5" again.
                                TowAdminGlobal.DBLockedRetry = 0
                                TowAdminGlobal.SplashPause = False
                                TowAdminGlobal.ProcessingPause = False
                            End If
                            If TowAdminGlobal.DBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                                TowAdminGlobal.DBLockedRetry += 1
                                ' Waits one moment, unless the splash screen's timer has cleared
                                ' DBLockedPause already, then re-arms it so the next retry waits again.
                                While TowAdminGlobal.DBLockedPause
                                    System.Threading.Thread.Sleep(1000)
                                    TowAdminGlobal.DBLockedPause = False
                                End While
                                TowAdminGlobal.DBLockedPause = True
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDatasource (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()

                            TowAdminGlobal.DBLockedProceed = False
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                        End If
                    End Try
                End While
                ' The flags are returned to their armed state so that the next call starts clean.
                TowAdminGlobal.DBLocked = True
                TowAdminGlobal.DBLockedPause = True
                TowAdminGlobal.DBLockedRetry = 0

            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDatasource (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            ' This runs on success, on failure and on a rethrow alike.
            If Not TowAdminGlobal.KeepDBConnectionOpen Then Me.oConnTowAdmin.Close()
        End Try
    End Sub

End Class
