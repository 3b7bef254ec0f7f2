' Rebuilds missing tow-ticket commission records and then removes duplicates, all inside one
' link-click handler on the ROIReports form. The handler runs three passes in a fixed order. The
' first two passes cover impound rows and then standard tow rows that are flagged for commission,
' and each adds records for any invoice that has no commission row of the matching type. The last
' pass scans the whole commission table for repeated entries. Every pass ends with
' Save_tbl_COMMISSION, and each added or removed record is written to a text report that is opened
' at the end. Shared form state (WorkingBit, XProcessCount, ProcessingPause, SplashPause and the
' splash progress values) coordinates the work with the timers and the progress display.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Drawing.Drawing2D
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports System.IO


Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors are logged and shown in a dialog, and processing then continues. An error outside the
    ''' per-row blocks skips the rest of the impound and standard passes, but the duplicate check
    ''' and the report still run.
    ''' </summary>
    Private Sub lnkVerifyUpgrade_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkVerifyUpgrade.LinkClicked
        ' This routine verifies and corrects the Tow Tickets in the COMMISSION table.
        ' 2 records are required for each Tow Ticket, one for the Mileage, and the other for the Base Rate.
        ' The Tow Tickets are taken from the Impound and the Standard Tow data.
        '
        WorkingBit = True    ' when this flag is on, timers are NOT allowed to run.
        ' XProcessCount counts overlapping processing runs. Only the first run starts the
        ' animation and resets the progress values, and the matching decrement at the end clears
        ' WorkingBit only when the count returns to zero.
        XProcessCount = XProcessCount + 1
        ' The animation object is created on every call, but Start is called only when this is the
        ' sole active run.
        Dim xProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If
        ' sb collects the lines of the VerifyCommission.txt report, one per added or removed
        ' commission. It is separate from the splash and log messages sent through AppendSB.
        Dim sb As New System.Text.StringBuilder

        AppendSB("Verify Commission Table Post-Upgrade...")     'splash screen update

        Try

            COMlvwROI.Items.Clear()  ' clear ROI Listview
            ' Set query commands by database type
            DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_TYPE = 'IMP')"
            ' The select command is set to impound commissions just before loading, so the invoice
            ' lookups in the loop below match only existing IMP rows.
            Load_tbl_COMMISSION()
            Dim MileageTotal As Single    ' mileage total
            ' SQL Server compares the commission flag with 1 because it is a bit column there.
            ' Access (MDE) and any unrecognised type compare it with TRUE.
            Select Case SQL_DatabaseType
                Case "MDE"
                    DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (COMMISSION = TRUE)"
                Case "SQL"
                    DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (COMMISSION = 1)"
                Case Else
                    DA_qry_IMPOUND_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & " FROM qry_IMPOUND_PRINT_DATA WHERE (COMMISSION = TRUE)"
            End Select
            AppendSB("Load Impound Data...")  ' splash screen update

            Try
                ' we are not trying to calculate the correct mileage here, every tow has to have its own record!!
                OleDbConnection1.Open()
                ' Clearing first keeps rows from an earlier run out of the count taken below.
                DS_IMP_Print_Data1.Clear()
                DA_qry_IMPOUND_PRINT_DATA.Fill(DS_IMP_Print_Data1)
                DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data1)
            Catch ex As Exception
                ' A failed load is reported but not rethrown, so the loop below runs over whatever
                ' rows were filled, possibly none.
                AppendSB(Me.Name.ToString & ": Verfiy (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True  ' stop time while splash screen is deactivated
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try
            Dim x = 0    ' init table counter
            Dim y = 0     ' init records in table
            Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = 0
            ' y is the number of impound rows seen through the binding. Moving Position in step
            ' with x keeps any controls bound to this list on the row being processed.
            y = Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Count
            AppendSB("Parse Impound Data...")
            ' The maximum is y + 2, while progress starts at 1 and rises once per row. For
            ' example, 40 rows give a maximum of 42 and a final value of 41.
            SplashProgressMax = y + 2    ' set splash screen progress bar max
            SplashProgress = 1  ' set splashscreen progress bar default value
            While x < y
                ' Only invoices with no commission row at all get new records, and an invoice that
                ' already has any is left alone. Single quotes are doubled to keep the filter
                ' expression well formed, so A'12 is matched as 'A''12'.
                If DS_tbl_COMMISSION1.tbl_COMMISSION.Select("COMMISSION_INVOICE = '" & Replace(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).INVOICE_NUMBER, "'", "''") & "'").Length < 1 Then
                    Try
                        ' Mileage is pickup distance times pickup rate plus drop distance times
                        ' drop rate. For example, 5 miles at 2.50 and 3 miles at 2.00 give 12.5 +
                        ' 6 = 18.5.
                        MileageTotal = (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).PICKUP_DISTANCE * Convert.ToSingle(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).PICKUP_RATE)) + (DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).DROP_DISTANCE * Convert.ToSingle(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).DROP_RATE))
                        ' Two records are added per invoice, and both carry the mileage total. The
                        ' first carries the agency hourly rate and the second the base rate, and
                        ' the two boolean flags are swapped between the calls.
                        Add_tbl_COMMISSION(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).EMPLOYEE_NAME,
                                           Convert.ToSingle(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).AGENCY_HOURLY_RATE), MileageTotal, "IMP", True, False)
                        Add_tbl_COMMISSION(DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).INVOICE_NUMBER, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).IMPOUND_END, DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).EMPLOYEE_NAME,
                                           DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).BASE_RATE, MileageTotal, "IMP", False, True)      ' 10-10-16 Added to remove the qry dependency
                        ' The report labels the first record as the base tow and the second as the
                        ' mileage.
                        sb.Append("Add - Impound Invoice: " & DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).INVOICE_NUMBER & _
                                      ", Base Tow: " & DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).AGENCY_HOURLY_RATE & vbCrLf)
                        sb.Append("Add - Impound Invoice: " & DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).INVOICE_NUMBER & _
                                      ", Mileage: " & MileageTotal & vbCrLf)
                    Catch ex As Exception
                        ' A failure on one row is reported with its invoice number, and the loop
                        ' moves on. If the first Add_tbl_COMMISSION call had already succeeded,
                        ' that single record remains.
                        AppendSB(Me.Name.ToString & ": Verfiy (1.1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        AppendSB("Invoice: " & DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA(x).INVOICE_NUMBER)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True  ' stop time while splash screen is deactivated
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    Finally
                        ' OleDbConnection.Close has no effect on a connection that is already
                        ' closed, which is the usual state inside this loop.
                        OleDbConnection1.Close()
                    End Try
                End If
                x = x + 1
                Me.BindingContext(DS_IMP_Print_Data1, "qry_IMPOUND_PRINT_DATA").Position = x
                SplashProgress = SplashProgress + 1   ' increment progress bar on splash screen
            End While
            ' Impound additions are saved before the table is reloaded for the standard-tow pass.
            Save_tbl_COMMISSION()
            AppendSB("Impound Complete")

            ' +++++++++++++++++++++++++++++++++++++++++++++

            ' Set query commands by database type
            DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_TYPE = 'STD')"
            ' This pass follows the same pattern as the impound pass, now limited to STD
            ' commission rows.
            Load_tbl_COMMISSION()
            Select Case SQL_DatabaseType
                Case "MDE"
                    DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (COMMISSION = TRUE)"
                Case "SQL"
                    DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (COMMISSION = 1)"
                Case Else
                    DA_qry_TRANSPORT_PRINT_DATA.SelectCommand.CommandText = "SELECT " & FieldList_qry_TRANSPORT_PRINT_DATA() & " FROM qry_TRANSPORT_PRINT_DATA WHERE (COMMISSION = TRUE)"
            End Select
            AppendSB("Load Standard Tow Data...")  ' splash screen update

            Try
                ' load the current Standard Tow values with their mileage amount
                OleDbConnection1.Open()
                DS_TRN_Print_Data1.Clear()
                ' Unlike the impound load, this load does not fill tbl_VERSIONS.
                DA_qry_TRANSPORT_PRINT_DATA.Fill(DS_TRN_Print_Data1)

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Verify (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True  ' stop time while splash screen is deactivated
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                OleDbConnection1.Close()
            End Try
            x = 0    ' init table counter
            y = 0     ' init records in table
            Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = 0
            y = Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Count
            AppendSB("Parse Standard Tow Data...")
            SplashProgressMax = y + 2    ' set splash screen progress bar max
            SplashProgress = 1  ' set splashscreen progress bar default value
            While x < y
                ' An invoice gets new records only if no STD commission row with that invoice
                ' exists.
                If DS_tbl_COMMISSION1.tbl_COMMISSION.Select("COMMISSION_INVOICE = '" & Replace(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).INVOICE_NUMBER, "'", "''") & "'").Length < 1 Then
                    Try
                        ' Standard tows add a third term for extra miles. For example, 4 miles at
                        ' 3.00, 2 at 3.00 and 10 extra at 1.50 give 12 + 6 + 15 = 33.
                        MileageTotal = (DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).PICKUP_DISTANCE * Convert.ToSingle(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).PICKUP_RATE)) +
                                  (DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).DROP_DISTANCE * Convert.ToSingle(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).DROP_RATE)) +
                                  (DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).EXTRA_MILES * Convert.ToSingle(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).EXTRA_MILES_RATE))
                        ' Both calls pass the transport base rate and the employee code, and only
                        ' the two boolean flags differ between them.
                        Add_tbl_COMMISSION(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).INVOICE_NUMBER, DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).TOW_START, DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).EMPLOYEE_CODE, Convert.ToSingle(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).TRANSPORT_BASE_RATE), MileageTotal, "STD", True, False)
                        Add_tbl_COMMISSION(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).INVOICE_NUMBER, DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).TOW_START, DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).EMPLOYEE_CODE, Convert.ToSingle(DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).TRANSPORT_BASE_RATE), MileageTotal, "STD", False, True)
                        sb.Append("Add - Std Tow Invoice: " & DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).INVOICE_NUMBER & _
                                      ", Base Tow: " & DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).TRANSPORT_BASE_RATE & vbCrLf)
                        sb.Append("Add - Std Tow Invoice: " & DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).INVOICE_NUMBER & _
                                      ", Mileage: " & MileageTotal & vbCrLf)
                    Catch ex As Exception
                        ' As in the impound loop, the error is reported with the invoice number
                        ' and the next row is tried.
                        AppendSB(Me.Name.ToString & ": Verfiy (2.1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        AppendSB("Invoice: " & DS_TRN_Print_Data1.qry_TRANSPORT_PRINT_DATA(x).INVOICE_NUMBER)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True  ' stop time while splash screen is deactivated
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    Finally
                        OleDbConnection1.Close()
                    End Try
                End If
                x = x + 1
                Me.BindingContext(DS_TRN_Print_Data1, "qry_TRANSPORT_PRINT_DATA").Position = x
                SplashProgress = SplashProgress + 1   ' increment progress bar on splash screen
            End While
            ' Standard-tow additions are saved before the full table is reloaded for the duplicate
            ' check.
            Save_tbl_COMMISSION()
            AppendSB("Standard Tow Complete")

            ' ==========================================================================================

        Catch ex As Exception
            ' Reaching this handler abandons whatever remains of both passes. Execution still
            ' continues past the Finally to the duplicate check.
            AppendSB(Me.Name.ToString & ": Verfiy (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True  ' stop time while splash screen is deactivated
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
        AppendSB("Check for duplicates...")
        ' The duplicate check loads every commission row with no type filter, so it covers IMP,
        ' STD and any other type.
        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION"
        Load_tbl_COMMISSION()
        ' Check for duplicate commissions
        Dim x1 = 0    ' init table counter
        Dim y1 = 0      ' init table record length
        Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = x1
        ' y1 is fixed before the loop, so deletions inside it don't change how many indexes are
        ' visited.
        y1 = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
        SplashProgressMax = y1 + 2    ' set splash screen progress bar max
        SplashProgress = 1  ' set splashscreen progress bar default value
        While x1 < y1
            ' A row is treated as a duplicate when another current row matches it on invoice,
            ' description, type and driver id. DataTable.Select skips rows already marked deleted,
            ' so in a group of three matching rows the first two are deleted. The third is kept
            ' because its lookup then finds only itself.
            If DS_tbl_COMMISSION1.tbl_COMMISSION.Select("COMMISSION_INVOICE = '" & Replace(DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_INVOICE, "'", "''") & _
                                                            "' AND COMMISSION_DESCRIPTION = '" & Replace(DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_DESCRIPTION, "'", "''") & _
                                                            "' AND COMMISSION_TYPE = '" & Replace(DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_TYPE, "'", "''") & _
                                                            "' AND COMMISSION_DRIVER_ID = '" & Replace(DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_DRIVER_ID, "'", "''") & "'").Length > 1 Then
                sb.Append(vbCrLf & "Remove Duplicate Commission: " & DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_INVOICE & "-" & DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_TYPE & _
                          ", " & DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_DESCRIPTION & ": " & DS_tbl_COMMISSION1.tbl_COMMISSION(x1).COMMISSION_AMOUNT)
                ' Delete only marks a row loaded from the database as deleted and leaves it in
                ' place, so x1 still lines up with the rows that follow. Its fields are read for
                ' the report before this call because a deleted row's values can no longer be
                ' read.
                DS_tbl_COMMISSION1.tbl_COMMISSION(x1).Delete()
            End If
            SplashProgress = SplashProgress + 1   ' increment progress bar on splash screen
            x1 = x1 + 1    ' increment table record counter
        End While
        ' The report overwrites any earlier file in the current directory, but only when something
        ' was added or removed. Otherwise nothing is written this run, and the check below finds
        ' either an earlier report or none.
        If sb.Length > 0 Then
            Dim sw = New StreamWriter(CurDir() & "\VerifyCommission.txt", False)
            sw.Write(sb.ToString)
            sw.Close()
        End If

        ' This save writes the deletions made by the duplicate scan.
        Save_tbl_COMMISSION()
        AppendSB("Duplicate check complete!")
        ' ==========================================================================================

        If File.Exists(CurDir() & "\VerifyCommission.txt") Then
            Try
                ' An error opening the report is shown but does not stop the final cleanup.
                OpenFileForViewing(CurDir() & "\VerifyCommission.txt")
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Open Verification Report")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True  ' stop time while splash screen is deactivated
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ' The timers are paused only while the not-found dialog is open.
            ProcessingPause = True  ' stop timers 
            MsgBox("The Tow Administrator could not find the Commission Verification Report.", , "File Not Found")
            ProcessingPause = False
        End If
        AppendSB("Verify Complete!")
        LogGSB()
        ' This decrement matches the increment at the start. Only the outermost run clears
        ' WorkingBit and releases the animation object, and the count is clamped at zero.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0    ' tell timer that the processing has completed
            WorkingBit = False   ' tell timers that database processing is done
            xProcess = Nothing   ' kill the processing animation instance
            GC.Collect()
        End If

    End Sub

End Class
