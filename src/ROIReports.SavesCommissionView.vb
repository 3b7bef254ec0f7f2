' Saves edited rows of the print-config, commission and truck datasets back to the database
' through their data adapters, and fills a list view with one driver's commission entries for a
' date range. Every save follows the same order: EndCurrentEdit, GetChanges, adapter Update,
' Merge, then AcceptChanges. The two Save_ methods wrap that order in a retry loop driven by the
' shared flags DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail and DBLockedPause. In that
' loop, failures that DBException judges to be locks are retried and the user is asked after five
' in a row, while other failures are logged through AppendSB/LogGSB and rethrown to an outer
' handler that shows a message box. COMbtnView_Click builds a database-specific SELECT, loads the
' rows, and works out each row's commission from either the employee's rate or a commission-rate
' table.
Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form

    Private Sub Save_tbl_PRINT_CONFIG()
        Try
            TempSQLConnection = OleDbConnection1.ConnectionString
            ' Print config is written through the local MDE connection, so the adapter's commands
            ' run against it until the Finally rebuilds the usual connection string from the SQL_
            ' settings and gvUseArchive.
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)

            ' Resets the retry state. DBLocked True makes the loop run at least once, and
            ' DBLockedFail ends True only when the user gives up or a non-lock error occurs.
            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    ' Commits the edit still pending in the bound controls into the dataset.
                    ' Without this, the row being typed in would be missing from GetChanges.
                    Me.BindingContext(DS_tbl_PRINT_CONFIG1, "tbl_PRINT_CONFIG").EndCurrentEdit()

                    Dim DSChangedRows As New DS_tbl_PRINT_CONFIG

                    ' GetChanges returns Nothing when no row is added, modified or deleted, which
                    ' replaces the instance made above. In that case the pass ends without opening
                    ' the connection.
                    DSChangedRows = DS_tbl_PRINT_CONFIG1.GetChanges()

                    If DSChangedRows IsNot Nothing Then
                        Try

                            OleDbConnection1.Open()
                            DA_tbl_PRINT_CONFIG.Update(DSChangedRows)

                            ' Merging the sent change set back copies any values the adapter
                            ' refreshed into the bound dataset. AcceptChanges then clears the row
                            ' states so the same rows are not sent again on the next save.
                            DS_tbl_PRINT_CONFIG1.Merge(DSChangedRows)
                            DS_tbl_PRINT_CONFIG1.AcceptChanges()
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException classifies the failure from its message text. Lock failures
                    ' retry, and anything else is logged, ends the loop with DBLockedFail set, and
                    ' is rethrown.
                    If DBException(ex.Message.ToString) Then
                        ' The counter starts at 0, so the first failure logs "Retry 1 of 5" and
                        ' sets it to 1. The sixth consecutive failure finds 5 and asks the user.
                        ' Yes resets the counter to 0 for another five tries, and No clears
                        ' DBLockedProceed and DBLocked so the loop exits.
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            ' Blocks on an empty loop until DBLockedPause becomes False somewhere
                            ' else, then sets it True again so the next retry also waits.
                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save Print Config (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        ' This goes to the outer Catch, which logs the error a second time under
                        ' "(2)" and shows the error box.
                        Throw ex
                    End If
                Finally
                    ' Runs after every pass, including retries. Closing an already closed
                    ' OleDbConnection does nothing.
                    OleDbConnection1.Close()
                End Try
            End While
            ' Puts the flags back to their defaults after the loop, including when the user chose
            ' not to wait. This is skipped when an exception leaves the loop.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save Print Config (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        End Try


    End Sub
    ''' <summary>
    ''' Uses the same retry loop as the print-config save but stays on the current connection.
    ''' Before writing, it also calls CheckDBConnection(True). A False result becomes an exception
    ''' that DBException classifies like any other failure, so it is retried only if DBException
    ''' treats its message as a lock. There is no connection-string restore here.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try

            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False


            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()

                    Dim DSChangedRows As New DS_tbl_COMMISSION

                    DSChangedRows = DS_tbl_COMMISSION1.GetChanges()

                    If DSChangedRows IsNot Nothing Then
                        Try

                            If CheckDBConnection(True) = True Then
                                ' The connection is opened only when it is closed. The Finally
                                ' blocks close it again after the attempt.
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                DA_tbl_COMMISSION.Update(DSChangedRows)

                                DS_tbl_COMMISSION1.Merge(DSChangedRows)
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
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
                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry = DBLockedRetry + 1

                            While DBLockedPause = True
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Name.ToString & ": Save_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            ' Restores the same defaults as the print-config save. When an exception leaves the
            ' loop, the outer Catch logs it and shows it instead.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Saves truck rows with no retry loop. If UpdateDataSource throws, Merge and AcceptChanges are
    ''' skipped, so the rows keep their pending states and can be sent again. The error is logged
    ''' here and in UpdateDataSource, then passed to the caller.
    ''' </summary>
    Public Sub UpdateDataSet()
        Dim DSChangedRows As New DS_ROI_Truck
        Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").EndCurrentEdit()

        DSChangedRows = DS_ROI_Truck1.GetChanges()

        If DSChangedRows IsNot Nothing Then
            Try
                UpdateDataSource(DSChangedRows)
                DS_ROI_Truck1.Merge(DSChangedRows)
                DS_ROI_Truck1.AcceptChanges()

            Catch ex As Exception
                AppendSB(Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only writes the given change set and always closes the connection. Accepting the changes is
    ''' left to UpdateDataSet.
    ''' </summary>
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_ROI_Truck)
        Try
            If ChangedRows IsNot Nothing Then
                OleDbConnection1.Open()
                DA_tbl_ROI_TRUCK.Update(ChangedRows)
            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Removes the row at the current binding position. The count check keeps RemoveAt from running
    ''' on an empty table. The change reaches the database only through a later UpdateDataSet.
    ''' </summary>
    Private Sub DeleteRow()
        If Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count > 0 Then
            Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").RemoveAt(Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position)
        End If
    End Sub
    Private Sub ROIReports_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SubFormLoading = True

    End Sub

    ''' <summary>
    ''' XProcessCount counts nested processing jobs. Only the outermost one (count 1) resets the
    ''' splash progress and starts objX. At the end, only the last one to finish clears WorkingBit
    ''' and releases objX.
    ''' </summary>
    Private Sub COMbtnView_Click(sender As Object, e As EventArgs) Handles COMbtnView.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim objX As New ClassXProcessing(10)
        If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : objX.Start()

        Dim proceed As Boolean = False

        ' With no driver chosen, proceed stays False, so the Try does nothing. "Report Complete!"
        ' is still logged and the counter is still decremented.
        If COMcboEmployee.Text <> "" Then
            AppendSB("View Commission Report...")
            proceed = True
        Else
            AppendSB("Driver not specified.")
            proceed = False
            ProcessingPause = True
            MsgBox("Driver not specified", vbOKOnly, "View Commission Report")
            ProcessingPause = False
        End If

        Try
            If proceed = True Then

                ' DatePart returns numbers that are stored as text. The "< 10" tests compare them
                ' numerically and zero-pad one-digit values. For example, month 3 and day 7 become
                ' "03" and "07", giving the key year & "0307".
                Dim CBD As String = DatePart(DateInterval.Day, COMdtpStart.Value)
                Dim CBM As String = DatePart(DateInterval.Month, COMdtpStart.Value)
                Dim CBY As String = DatePart(DateInterval.Year, COMdtpStart.Value)
                Dim CED As String = DatePart(DateInterval.Day, COMdtpEnd.Value)
                Dim CEM As String = DatePart(DateInterval.Month, COMdtpEnd.Value)
                Dim CEY As String = DatePart(DateInterval.Year, COMdtpEnd.Value)

                If CBD < 10 Then CBD = "0" & CBD
                If CBM < 10 Then CBM = "0" & CBM
                If CED < 10 Then CED = "0" & CED
                If CEM < 10 Then CEM = "0" & CEM

                ' Each branch turns COMMISSION_DATE into an 8-digit year-month-day string, using
                ' FORMAT in Access or CONVERT style 112 in SQL Server. A text BETWEEN on those
                ' strings therefore orders like dates and includes both end days whatever the time
                ' of day. Any type other than "SQL" uses the Access form. Only rows with a
                ' positive amount are selected.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_DRIVER_ID = ?) " &
                            "AND (FORMAT(YEAR(COMMISSION_DATE), '000#') & FORMAT(MONTH(COMMISSION_DATE), '0#') & FORMAT(DAY(COMMISSION_DATE), '0#')) BETWEEN '" & CBY & CBM & CBD & "' AND '" & CEY & CEM & CED & "' AND (COMMISSION_AMOUNT > 0)"
                    Case "SQL"
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_DRIVER_ID = ?) " &
                            "AND (CONVERT(VARCHAR, COMMISSION_DATE, 112)) BETWEEN '" & CBY & CBM & CBD & "' AND '" & CEY & CEM & CED & "' AND (COMMISSION_AMOUNT > 0)"
                    Case Else
                        DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_DRIVER_ID = ?) " &
                            "AND (FORMAT(YEAR(COMMISSION_DATE), '000#') & FORMAT(MONTH(COMMISSION_DATE), '0#') & FORMAT(DAY(COMMISSION_DATE), '0#')) BETWEEN '" & CBY & CBM & CBD & "' AND '" & CEY & CEM & CED & "' AND (COMMISSION_AMOUNT > 0)"
                End Select
                ' OleDb parameters bind by position, so clearing first makes the single ? take the
                ' driver code. The list is cleared again after loading so no value stays on the
                ' adapter's command.
                DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("@COMMISSION_DRIVER_ID", COMcboEmployee.Text)

                AppendSB("Load Commission Data...")
                ' Clearing before loading stops rows from an earlier report from piling up in the
                ' dataset.
                DS_tbl_COMMISSION1.Clear()
                Load_tbl_COMMISSION()
                DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()

                Dim i As Integer = 0
                Dim TruckNo As String
                Dim TripPrice As Single
                Dim TripDateTime As DateTime
                Dim TripID As Integer
                Dim CommissionRate As Single
                Dim TripTitle As String
                Dim TotalAmount As Single = 0
                Dim ix As Integer
                Dim dbl_TripPrice As Single

                If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = i
                    ix = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
                    AppendSB("Parse Commission Data...")
                    ' The progress maximum is the row count plus 2, and progress advances by one
                    ' per parsed row.
                    SplashProgressMax = ix + 2
                    SplashProgress = 1
                    COMlblTotal.Text = ""

                    COMlvwROI.Items.Clear()

                    ' i indexes both the typed table rows and the list view items. They stay
                    ' aligned because the list was just cleared and exactly one item is added per
                    ' row.
                    While i < ix
                        TripID = DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_RATE_ID
                        ' A rate ID of 0 means the driver's own EMPLOYEE_RATE is used. Otherwise
                        ' the rate comes from tbl_COMMISSION_RATE. Both are stored as percents and
                        ' divided by 100. If no row matches, the (0) index throws and the report
                        ' ends in the Catch.
                        If TripID = 0 Then
                            CommissionRate = CDbl(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE.[Select]("EMPLOYEE_CODE = '" & COMcboEmployee.Text & "'")(0)("EMPLOYEE_RATE")) / 100
                        Else
                            CommissionRate = CDbl(DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE.[Select]("COMMISSION_RATE_ID = " & TripID)(0)("COMMISSION_RATE_RATE")) / 100
                        End If

                        TruckNo = DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_INVOICE
                        TripDateTime = DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_DATE
                        TripPrice = Convert.ToSingle(DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_AMOUNT)
                        ' Example: an amount of 250 at a stored rate of 12.5 gives a
                        ' CommissionRate of 0.125 and a commission of 31.25. The rate column shows
                        ' "12.50%". All the arithmetic is Single precision.
                        dbl_TripPrice = TripPrice * CommissionRate
                        TripTitle = DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_TYPE.ToString & " / " & DS_tbl_COMMISSION1.tbl_COMMISSION(i).COMMISSION_DESCRIPTION

                        ' The columns are invoice, date, amount, rate, commission, and type /
                        ' description.
                        COMlvwROI.Items.Add(TruckNo)
                        COMlvwROI.Items(i).SubItems.Add(FormatDateTime(TripDateTime))
                        COMlvwROI.Items(i).SubItems.Add(FormatCurrency(TripPrice))
                        COMlvwROI.Items(i).SubItems.Add(FormatNumber(CommissionRate * 100, 2) & "%")
                        COMlvwROI.Items(i).SubItems.Add(FormatCurrency(dbl_TripPrice))
                        COMlvwROI.Items(i).SubItems.Add(TripTitle)

                        ' The total sums the computed commissions, not the trip amounts.
                        TotalAmount = TotalAmount + dbl_TripPrice

                        i = i + 1
                        ' Moves the binding position along with the loop, so controls bound to the
                        ' commission table follow the row just parsed.
                        Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = i
                        SplashProgress = SplashProgress + 1
                    End While
                    COMlblTotal.Text = "Total: " & FormatCurrency(TotalAmount).ToString
                Else

                    ProcessingPause = True
                    MsgBox("No commission entries found for this driver.", vbOKOnly, "Generate Commission Report")
                    ProcessingPause = False
                End If

            End If
        Catch ex As Exception
            AppendSB(Name.ToString & ": ADL View (4)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' This runs whether the report was built, skipped or failed.
        AppendSB("Report Complete!")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : objX = Nothing : System.GC.Collect()
    End Sub

End Class
