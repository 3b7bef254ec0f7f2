' Moves the standard-tow and dispatch record sets selected by an IN-list string through a chain of
' per-table transfer routines, then through matching per-table clear routines. Each sync function
' runs its transfers in a fixed order, and the first False result skips every later transfer. It
' then calls the clear routines with a flag based on parToArchive and on whether the chain
' succeeded. The two functions share form-level state: WorkingBit, XProcessCount, the splash
' progress fields and KeepDBConnectionOpen. XProcessCount works as a nesting counter, so only the
' outermost call starts the progress display and only the last one to finish clears WorkingBit.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading
Imports System.Data.SqlClient
Imports TowAdmin.ClassExtras
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Archive
    Inherits System.Windows.Forms.Form

#Region "Sync All Std Tow"

    ''' <summary>
    ''' Returns True only when every transfer succeeded and every clear ran without throwing.
    ''' parINList is passed unchanged to each transfer and clear routine, and parToArchive chooses
    ''' the flag those routines receive.
    ''' </summary>
    Private Function SyncAllStdTow(ByVal parINList As String, parToArchive As Boolean) As Boolean

        WorkingBit = True
        ' The increment happens before the check below. A first call raises the count from 0 to 1
        ' and starts the display, while a call made during another run sees 2 or more and leaves
        ' the display alone.
        XProcessCount += 1

        ' A ClassXProcessing instance is built on every call, but Start is only called on it in
        ' the outermost call.
        Dim xClass As New ClassXProcessing(10)

        If XProcessCount <= 1 Then

            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1

            xClass.Start()

        End If

        AppendSB("Start Sync Std Tow")

        Dim bStatus As Boolean = False

        Try

            ' The order is transports, charges, commission, linked files, notes, payments, then RC
            ' data. Once bStatus is False the later transfers are skipped, but every one-second
            ' sleep still runs, so this block always blocks the calling thread for about seven
            ' seconds.
            bStatus = Transfer_tbl_TRANSPORTS(parINList, parToArchive)
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_CHARGES_TRANSPORT(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_COMMISSION_STD(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_LINKED_FILES_STD(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_NOTES_STD(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_PAYMENTS_TRANSPORT(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_RC_DATA_STD(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                AppendSB("Data transfer successful")
            Else
                AppendSB("Data transfer failed")
            End If


        Catch ex As Exception
            ' An exception from any transfer is logged with its stack trace and treated like a
            ' False result, which sends control to the failure branch below.
            AppendSB(ex.Message)
            AppendSB(ex.StackTrace)

            bStatus = False

        End Try

        SplashProgressMax = 100
        If bStatus = True Then

            'Delete data source 
            Try
                ' On success each clear routine receives the negation of parToArchive. The failure
                ' branch passes parToArchive itself, so the two branches call the same routines
                ' with opposite flags.
                If parToArchive = True Then
                    'Delete data source 
                    Clear_tbl_TRANSPORTS(parINList, False, KeepDBConnectionOpen)

                    ' Each clear adds 4 to the progress. In an outermost call progress starts at
                    ' 1, so seven steps bring it to 29 out of a maximum of 100.
                    SplashProgress += 4
                    Clear_tbl_CHARGES_TRANSPORT(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_COMMISSION_STD(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_LINKED_FILES_STD(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_NOTES_STD(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_PAYMENTS_TRANSPORT(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_RC_DATA_STD(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                Else
                    'Delete data source 
                    Clear_tbl_TRANSPORTS(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_CHARGES_TRANSPORT(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_COMMISSION_STD(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_LINKED_FILES_STD(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_NOTES_STD(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_PAYMENTS_TRANSPORT(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_RC_DATA_STD(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                End If

            Catch ex As Exception
                ' If a clear throws, the remaining clears in this branch are skipped and the
                ' function reports failure, even though every transfer succeeded.
                AppendSB(ex.Message)
                AppendSB(ex.StackTrace)

                bStatus = False

            Finally

            End Try

            ' An exception while clearing the source is logged above and the call returns False.
        Else

            ' The failure branch advances no progress and runs the clears in the same table order
            ' as the success branch.
            Try
                If parToArchive = True Then
                    Clear_tbl_TRANSPORTS(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_CHARGES_TRANSPORT(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_COMMISSION_STD(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_LINKED_FILES_STD(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_NOTES_STD(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_PAYMENTS_TRANSPORT(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_RC_DATA_STD(parINList, True, KeepDBConnectionOpen)
                Else
                    Clear_tbl_TRANSPORTS(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_CHARGES_TRANSPORT(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_COMMISSION_STD(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_LINKED_FILES_STD(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_NOTES_STD(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_PAYMENTS_TRANSPORT(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_RC_DATA_STD(parINList, False, KeepDBConnectionOpen)
                End If

            Catch ex As Exception
                AppendSB(ex.Message)
                AppendSB(ex.StackTrace)

                bStatus = False

            Finally

            End Try

            ' Failure is forced here so that a successful set of clears in this branch cannot turn
            ' the overall result into True.
            bStatus = False

        End If

        ' Reset after all clears so that the next sync starts with the shared flag off, whatever a
        ' caller set before this call.
        KeepDBConnectionOpen = False

        AppendSB("End Sync Std Tow")

        XProcessCount -= 1

        ' Only the call that brings the counter back to zero clears WorkingBit and releases its
        ' ClassXProcessing reference. The count is clamped at zero so an unbalanced decrement
        ' cannot leave it negative.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xClass = Nothing

            GC.Collect()
        End If

        ' True means every transfer succeeded and the source clears finished without an exception.
        Return bStatus

    End Function

#End Region

#Region "Sync All Dispatch"

    ''' <summary>
    ''' Follows the same pattern as SyncAllStdTow over three tables. parNotINList and
    ''' parFromIMPStdTow are used only by the RC data transfer and play no part in the clear calls.
    ''' </summary>
    Private Function SyncAllDispatch(ByVal parINList As String, parToArchive As Boolean, ByVal parNotINList As String, ByVal parFromIMPStdTow As Boolean) As Boolean

        WorkingBit = True
        XProcessCount += 1

        Dim xClass As New ClassXProcessing(10)

        If XProcessCount <= 1 Then

            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1

            xClass.Start()

        End If

        AppendSB("Start Sync Dispatch")

        Dim bStatus As Boolean = False

        Try

            ' The order is dispatch, notes, then RC data. A False result skips the later
            ' transfers, but the three sleeps still run, adding about three seconds.
            bStatus = Transfer_tbl_DISPATCH(parINList, parToArchive)
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_NOTES_DSP(parINList, parToArchive)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                bStatus = Transfer_tbl_RC_DATA_DSP(parINList, parToArchive, parNotINList, parFromIMPStdTow)
            End If
            Threading.Thread.Sleep(1000)

            If bStatus = True Then
                AppendSB("Data transfer successful")
            Else
                AppendSB("Data transfer failed")
            End If


        Catch ex As Exception
            ' An exception from a transfer is logged and counts as failure, just like a False
            ' return.
            AppendSB(ex.Message)
            AppendSB(ex.StackTrace)

            bStatus = False

        End Try

        SplashProgressMax = 100
        If bStatus = True Then

            'Delete data source 
            Try
                ' As in the standard-tow sync, the success branch passes the negation of
                ' parToArchive to each clear routine.
                If parToArchive = True Then
                    'Delete data source 
                    Clear_tbl_DISPATCH(parINList, False, KeepDBConnectionOpen)

                    ' With three clears of 4 each, an outermost call moves progress from 1 to 13.
                    SplashProgress += 4
                    Clear_tbl_NOTES_DSP(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_RC_DATA_DSP(parINList, False, KeepDBConnectionOpen)

                    SplashProgress += 4
                Else
                    'Delete data source 
                    Clear_tbl_DISPATCH(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_NOTES_DSP(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                    Clear_tbl_RC_DATA_DSP(parINList, True, KeepDBConnectionOpen)

                    SplashProgress += 4
                End If

            Catch ex As Exception
                AppendSB(ex.Message)
                AppendSB(ex.StackTrace)

                bStatus = False

            Finally

            End Try

            ' As above, a clearing error is logged and the call returns False.
        Else

            ' The failure branch passes parToArchive unchanged to each clear routine and does not
            ' advance progress.
            Try

                If parToArchive = True Then
                    Clear_tbl_DISPATCH(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_NOTES_DSP(parINList, True, KeepDBConnectionOpen)
                    Clear_tbl_RC_DATA_DSP(parINList, True, KeepDBConnectionOpen)
                Else
                    Clear_tbl_DISPATCH(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_NOTES_DSP(parINList, False, KeepDBConnectionOpen)
                    Clear_tbl_RC_DATA_DSP(parINList, False, KeepDBConnectionOpen)
                End If

            Catch ex As Exception
                AppendSB(ex.Message)
                AppendSB(ex.StackTrace)

                bStatus = False

            Finally

            End Try

            ' Failure is forced regardless of how the clears went.
            bStatus = False

        End If

        ' The shared connection flag is reset only after both branches have finished their clears.
        KeepDBConnectionOpen = False

        AppendSB("End Sync Dispatch")

        XProcessCount -= 1

        ' The nesting counter is wound down the same way here, so a dispatch sync nested inside
        ' another run leaves WorkingBit set.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xClass = Nothing

            GC.Collect()
        End If

        Return bStatus

    End Function

#End Region

End Class
