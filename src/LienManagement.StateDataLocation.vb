' Loads state-specific lien data and finds where an impound's DMV report file is stored, both
' through the form's shared OleDbConnection1. StateFillDataSet wraps its fill in a retry loop run
' by the form-level DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause
' flags. After repeated lock errors it asks the user whether to keep waiting. GetDMVLocation
' queries tbl_LINKED_FILES for one invoice and builds a path from LinkedFileLoc plus the matching
' row's location and file name. Both methods log failures through AppendSB and LogGSB.
' GetDMVLocation also updates the XProcessCount nesting count, which controls the splash progress.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports Telerik.WinControls.Data

Imports Telerik.WinControls.Export
Imports System.Drawing.Printing
Imports Telerik.WinControls.Diagrams.Core

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the lien dataset for the state in TowAdminWA.StateName. Only CA loads data, so FL, TX,
    ''' WA and any other value leave the loop on its first pass with nothing filled. Non-lock errors
    ''' set DBLockedFail and end the loop without throwing. Errors outside the loop are logged and
    ''' rethrown.
    ''' </summary>
    Private Sub StateFillDataSet()

        Try

            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If

            ' Resets the lock state so each call starts with a fresh retry count. DBLocked stays
            ' True, keeping the loop running, until a fill succeeds or the user gives up.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked
                Try

                    Select Case TowAdminWA.StateName
                        Case "FL"

                        Case "TX"

                        Case "WA"

                        Case "CA"
                            ' Clearing first keeps rows from an earlier fill from staying beside
                            ' the refreshed ones.
                            DS_tbl_LIEN_CA1.Clear()
                            DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)

                        Case Else
                    End Select

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If

                    DBLocked = False

                Catch ex As Exception

                    ' DBException decides from the message text whether the failure counts as a
                    ' lock.
                    If DBException(ex.Message.ToString) Then

                        ' The counter runs from 0 to 4, showing "Retry 1 of 5" through "Retry 5 of
                        ' 5". On the sixth lock the counter is 5 and the user is asked. Answering
                        ' Yes resets it to 0, which allows five more retries.
                        If DBLockedRetry >= 5 Then

                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            Dim resp As Long = MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked")
                            If resp = vbNo Then
                                AppendSB("No")
                                AppendSB("Impound Locked")
                                AppendSB(ex.ToString)
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            SplashPause = False

                        End If

                        If DBLockedProceed Then

                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits while DBLockedPause is True, then sets it back to True so the
                            ' next retry waits as well.
                            Do While DBLockedPause
                                'pause here
                                'just need to let it sit here until it is started again
                            Loop
                            DBLockedPause = True
                        End If

                    Else

                        AppendSB((Me.Name.ToString & ": StateFillDataset (1)"))
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                    End If

                End Try

            Loop
            ' Restores the flags to their starting values for the next call.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception

            AppendSB((Me.Name.ToString & ": StateFillDataset (2)"))
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            Throw ex

        Finally

            ' The connection stays open only when KeepDBConnectionOpen is set.
            If KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Returns the full path of the invoice's IMPOUND DMVReport.txt linked file. It returns an
    ''' empty string when no row matches or the query fails.
    ''' </summary>
    Private Function GetDMVLocation(parInvoiceNumber As String) As String

        WorkingBit = True
        ' XProcessCount counts nested processing calls. Only the outermost call, with a count of
        ' 1, starts the splash progress.
        XProcessCount += 1
        Dim cXProcess As New ClassXProcessing(10)

        '***** Start Standard Splash Variables
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            cXProcess.Start()
        End If
        '***** End Standard Splash Variables

        Dim XLinked_File_Row_Count As Integer
        Dim XLinked_File_Exists As Boolean = False

        ' Single quotes in the invoice number are doubled, so AB'12 becomes AB''12 inside the SQL
        ' literal.
        DA_Linked_Files.SelectCommand.CommandText =
            "SELECT " & FieldList_tbl_LINKED_FILES() &
            " FROM tbl_LINKED_FILES" &
            " WHERE (LINKED_FILE_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "')" &
            " AND (LINKED_FILE_TYPE = 'IMPOUND') AND (LINKED_FILE_NAME = 'DMVReport.txt')"

        Try

            DS_Linked_Files1.Clear()
            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If
            DA_Linked_Files.Fill(DS_Linked_Files1)

            XLinked_File_Row_Count = Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Count
            If XLinked_File_Row_Count > 0 Then
                XLinked_File_Exists = True
            Else
                XLinked_File_Exists = False
            End If

        Catch Ex As Exception

            AppendSB((Me.Name.ToString & ": Load_tbl_LINKED_FILES"))
            AppendSB("Message: " & Ex.Message)
            AppendSB("Stack: " & Ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf _
                    & vbCrLf _
                    & Ex.Message & vbCrLf _
                    & Ex.StackTrace _
                    , MsgBoxStyle.OkOnly, (Me.Text.ToString & " Error"))
            SplashPause = False
            ProcessingPause = False

        Finally

            ' Unlike StateFillDataSet, this closes the connection whatever KeepDBConnectionOpen
            ' holds.
            OleDbConnection1.Close()

        End Try

        ' Process Completion logic
        XProcessCount -= 1
        ' WorkingBit is cleared only when the last nested call finishes.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            cXProcess = Nothing
            GC.Collect()
        End If

        If XLinked_File_Exists Then
            ' Uses the first matching row. The three parts are joined with no separator added, so
            ' any path separator must already be part of LinkedFileLoc or the stored location.
            Return LinkedFileLoc & DS_Linked_Files1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION.ToString & DS_Linked_Files1.tbl_LINKED_FILES(0).LINKED_FILE_NAME.ToString
        Else
            Return ""
        End If

    End Function

End Class
