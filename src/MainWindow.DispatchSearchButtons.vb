Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private Sub FNDDSPbtnQuickFind_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnQuickFind.Click
        ' Quick Find routine for Find Dispatch.

        ' Because this is reentrant...
        If FNDDSPtxtQuickFind.Text = "" Then
            ' Nothing entered yet..
            Exit Sub
        End If
        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Quick Find")
        Try
            Dim SelectStatement As String
            SelectStatement = DSPFindByCallNumber(FNDDSPtxtQuickFind.Text)
            DA_DSP_Details.SelectCommand.CommandText = SelectStatement
            RefreshDSPDetailsDS()
            ' Moved Quick Find to use the same Dataset as the Detail Dispatch page so
            ' that it is not necessary to refetch when switching from Find to Detail
            If Not DBLockedProceed Then
                ' Error - Cannot proceed
                ProcessingPause = True
                MsgBox("Unable to Load Dispatch Information (MainWindow_QuickFind)", MsgBoxStyle.OkOnly, "Load Dispatch Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")
            Else
                ' Setup to activate the tab
                If Me.BindingContext(DS_DSP_Details1, "tbl_DISPATCH").Count > 0 Then
                    MasterTab.SelectedIndex = TPDispatch.TabIndex
                    DispatchTab.SelectedIndex = TPDispatchDetails.TabIndex
                Else
                    ProcessingPause = True
                    MsgBox("No record found with Call Number " & FNDDSPtxtQuickFind.Text, MsgBoxStyle.OkOnly, "Record Not Found")
                    ProcessingPause = False
                End If
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FNDDSP QuickFind")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        FNDDSPtxtQuickFind.Text = ""

        AppendSB("End Quick Find")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()
    End Sub
    Private Sub FNDDSPbtnRequestedDate_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnRequestedDate.Click
        ' Requested Pickup Date routine for Find Dispatch

        ' Turn on the reentrantcy
        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Requested Pickup Date")

        ' Fetch the Date pieces from Form
        Dim PickDateDD As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
        Dim PickDateMM As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
        Dim PickDateYY As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

        ' Format the month and day pieces.
        If PickDateDD < 10 Then PickDateDD = "0" & PickDateDD
        If PickDateMM < 10 Then PickDateMM = "0" & PickDateMM


        Dim SelectStatement As String
        SelectStatement = DSPFindByRequestedPickupDate(PickDateDD, PickDateMM, PickDateYY)
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SelectStatement

        ' Copy the Selection SQL to the Report SQL
        TempSQLWhereDSP = SQLWhereClause

        ' Put Selection in Form Label
        FNDDSPlblQueryType.Text = "Requested Pickup Date is " & DateSerial(PickDateYY, PickDateMM, PickDateDD)

        FillDSPFindView()

        AppendSB("End Requeted Pickup Date")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()

    End Sub
    Private Sub FNDDSPbtnRequestedDateRange_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnRequestedDateRange.Click
        ' Requested Pickup Date routine for Find Dispatch

        ' Turn on the reentrantcy
        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Requested Pickup Date Range")

        ' Fetch the Date pieces from Form
        Dim StartDD As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
        Dim StartMM As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
        Dim StartYY As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

        Dim EndDD As String = DatePart(DateInterval.Day, FNDDSPdtpEndDate.Value)
        Dim EndMM As String = DatePart(DateInterval.Month, FNDDSPdtpEndDate.Value)
        Dim EndYY As String = DatePart(DateInterval.Year, FNDDSPdtpEndDate.Value)

        ' Format the month and day pieces.
        If StartDD < 10 Then StartDD = "0" & StartDD
        If StartMM < 10 Then StartMM = "0" & StartMM
        If EndDD < 10 Then EndDD = "0" & EndDD
        If EndMM < 10 Then EndMM = "0" & EndMM


        Dim SelectStatement As String
        SelectStatement = DSPFindByRequestedPickupDateRange(StartDD, StartMM, StartYY, EndDD, EndMM, EndYY, "")
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SelectStatement
        ' Copy the Selection SQL to the Report SQL
        TempSQLWhereDSP = SQLWhereClause

        ' Put Selection in Form Label
        FNDDSPlblQueryType.Text = "Requested Date is between " & DateSerial(StartYY, StartMM, StartDD) & " and " & DateSerial(EndYY, EndMM, EndDD)

        FillDSPFindView()

        AppendSB("End Pickup Date Range")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()

    End Sub

    Private Sub FNDDSPbtnPickupDate_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnPickupDate.Click
        ' Pickup Date routine for Find Dispatch

        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Pickup Date")

        ' Fetch the Date pieces from Form
        Dim PickDateDD As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
        Dim PickDateMM As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
        Dim PickDateYY As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

        ' Format the month and day pieces.
        If PickDateDD < 10 Then PickDateDD = "0" & PickDateDD
        If PickDateMM < 10 Then PickDateMM = "0" & PickDateMM


        Dim SelectStatement As String
        SelectStatement = DSPFindByPickupDate(PickDateDD, PickDateMM, PickDateYY)
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SelectStatement
        ' Copy the Selection SQL to the Report SQL
        TempSQLWhereDSP = SQLWhereClause

        ' Put Selection in Form Label
        FNDDSPlblQueryType.Text = "Pickup Date is " & DateSerial(PickDateYY, PickDateMM, PickDateDD)

        FillDSPFindView()

        AppendSB("End Pickup Date")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()

    End Sub
    Private Sub DSPbtnFNDPickupDateRange_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnPickupDateRange.Click
        ' Pickup Date Range routine for Find Dispatch

        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Pickup Date Range")

        ' Fetch the Date pieces from Form
        Dim StartDD As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
        Dim StartMM As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
        Dim StartYY As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

        Dim EndDD As String = DatePart(DateInterval.Day, FNDDSPdtpEndDate.Value)
        Dim EndMM As String = DatePart(DateInterval.Month, FNDDSPdtpEndDate.Value)
        Dim EndYY As String = DatePart(DateInterval.Year, FNDDSPdtpEndDate.Value)

        ' Format the month and day pieces.
        If StartDD < 10 Then StartDD = "0" & StartDD
        If StartMM < 10 Then StartMM = "0" & StartMM
        If EndDD < 10 Then EndDD = "0" & EndDD
        If EndMM < 10 Then EndMM = "0" & EndMM


        Dim SelectStatement As String
        SelectStatement = DSPFindByPickupDateRange(StartDD, StartMM, StartYY, EndDD, EndMM, EndYY, "", False)
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SelectStatement
        ' Copy the Selection SQL to the Report SQL
        TempSQLWhereDSP = SQLWhereClause

        ' Put Selection in Form Label
        FNDDSPlblQueryType.Text = "Pickup Date is between " & DateSerial(StartYY, StartMM, StartDD) & " and " & DateSerial(EndYY, EndMM, EndDD)

        FillDSPFindView()

        AppendSB("End Pickup Date Range")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()
    End Sub
    Private Sub FNDDSPbtnDropDate_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnDropDate.Click
        ' Drop Date routine for Find Dispatch

        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Drop Date")

        ' Fetch the Date pieces from Form
        Dim PickDateDD As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
        Dim PickDateMM As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
        Dim PickDateYY As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

        ' Format the month and day pieces.
        If PickDateDD < 10 Then PickDateDD = "0" & PickDateDD
        If PickDateMM < 10 Then PickDateMM = "0" & PickDateMM


        Dim SelectStatement As String
        SelectStatement = DSPFindByDropDate(PickDateDD, PickDateMM, PickDateYY)
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SelectStatement
        ' Copy the Selection SQL to the Report SQL
        TempSQLWhereDSP = SQLWhereClause

        ' Put Selection in Form Label
        FNDDSPlblQueryType.Text = "Drop Date is " & DateSerial(PickDateYY, PickDateMM, PickDateDD)

        FillDSPFindView()

        AppendSB("End Drop Date")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()

    End Sub

    Private Sub FNDDSPbtnDropDateRange_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnDropDateRange.Click
        ' Drop Date Range routine for Find Dispatch

        WorkingBit = True
        XProcessCount += 1
        Dim Xclass As New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' This means there is another process running already
            ' So don't create a new Xprocess
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            Xclass.Start()
        End If

        AppendSB("Dispatch Search - Click Drop Date Range")

        ' Fetch the Date pieces from Form
        Dim StartDD As String = DatePart(DateInterval.Day, FNDDSPdtpStartDate.Value)
        Dim StartMM As String = DatePart(DateInterval.Month, FNDDSPdtpStartDate.Value)
        Dim StartYY As String = DatePart(DateInterval.Year, FNDDSPdtpStartDate.Value)

        Dim EndDD As String = DatePart(DateInterval.Day, FNDDSPdtpEndDate.Value)
        Dim EndMM As String = DatePart(DateInterval.Month, FNDDSPdtpEndDate.Value)
        Dim EndYY As String = DatePart(DateInterval.Year, FNDDSPdtpEndDate.Value)

        ' Format the month and day pieces.
        If StartDD < 10 Then StartDD = "0" & StartDD
        If StartMM < 10 Then StartMM = "0" & StartMM
        If EndDD < 10 Then EndDD = "0" & EndDD
        If EndMM < 10 Then EndMM = "0" & EndMM


        Dim SelectStatement As String
        SelectStatement = DSPFindByDropDateRange(StartDD, StartMM, StartYY, EndDD, EndMM, EndYY, "")
        DA_tbl_DISPATCH_Find.SelectCommand.CommandText = SelectStatement
        ' Copy the Selection SQL to the Report SQL
        TempSQLWhereDSP = SQLWhereClause

        ' Put Selection in Form Label
        FNDDSPlblQueryType.Text = "Drop Date is between " & DateSerial(StartYY, StartMM, StartDD) & " and " & DateSerial(EndYY, EndMM, EndDD)

        FillDSPFindView()

        AppendSB("End Drop Date Range")
        LogGSB()

        XProcessCount -= 1
        If XProcessCount > 0 Then Exit Sub
        XProcessCount = 0
        WorkingBit = False
        Xclass = Nothing
        GC.Collect()

    End Sub

    Private Sub FNDDSPbtnDetails_Click(sender As Object, e As EventArgs) Handles FNDDSPbtnDetails.Click
        ' Retreive the selected Dispatch Record and make it the displayed Dispatch

        If FNDDSPlvwFindSum.SelectedItems.Count = 0 Then
            ' No item selected
            ProcessingPause = True
            MsgBox("Please select a Call Number to view", MsgBoxStyle.OkOnly, "No Call Number Selected")
            ProcessingPause = False
            Exit Sub
        End If
        AppendSB("Dispatch Search - Click Details")
        Try
            RowID = FNDDSPlvwFindSum.SelectedItems(0).Text
            Dim SelectStatement As String
            SelectStatement = DSPCallNumber(RowID)
            DA_DSP_Details.SelectCommand.CommandText = SelectStatement
            RefreshDSPDetailsDS()

            If DBLockedProceed Then
                ' Switch to Detail Screen
                MasterTab.SelectedIndex = TPDispatch.TabIndex
                DispatchTab.SelectedIndex = TPDispatchDetails.TabIndex
            Else
                ' Data UNAVAILABLE - DISPLAY ERROR MESSAGE AND QUIT
                ProcessingPause = True
                MsgBox("Unable to Load Dispatch Information (MainWindow_Details)", MsgBoxStyle.OkOnly, "Load Dispatch Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_Details")

            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FNDDSP Details")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        AppendSB("End Details")
        LogGSB()

    End Sub
End Class
