Imports System.Data.OleDb
Imports System.Xml.XPath
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same invoice-number lookup as the Impound tab quick find, but reads the Find tab
    ''' box. Only the dataset load is wrapped, in Try/Finally, so the connection flag is reset and
    ''' the connection closed even when a load throws.
    ''' </summary>
    Private Sub FNDIMPbtnQuickFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnQuickFind.Click
        If FNDIMPtxtQuickFind.Text = "" Then
            Return
        End If


        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim SQLI As String

        Dim XThis As New ClassXProcessing(10)
        ' The test is written as <= 1 here instead of an empty If branch, but the rule is the
        ' same: only the outermost operation resets the splash progress and starts the processing
        ' object.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If
        AppendSB("Impound Search - Click Quick Search")

        SQLI = IMPInvoiceNumber(FNDIMPtxtQuickFind.Text)

        ' Empty cases (FL, TX, WA and any other state) deliberately leave their adapters alone;
        ' only the CA and IN lien adapters take the current StateSQL.
        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select


        ' Only the adapter's live query is set before the load; DA_Impound_Info_CommandText and
        ' DA_Lien_CommandText are updated further down, and only when a row is found.
        DA_Impound_Info.SelectCommand.CommandText = SQLI

        'this is to keep from locking the database while we still need it open
        KeepDBConnectionOpen = True
        Try
            LoadDataSet()
            StateFillDataSet()
        Finally
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
        End Try


        ' After the load, DBLockedProceed decides between the not-found message and the
        ' load-failure message that shows OopsMessage.
        If DBLockedProceed = True Then
            ' A positive row count on qry_IMPOUND_INFO is the only test for a match; any count
            ' above zero selects the first bound row's details.
            If Me.BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Count > 0 Then
                DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                DA_Lien_CommandText = StateSQL

                DS_Impound_Info1_PositionChanged()

                Me.MasterTab.SelectedIndex = TPImpound.TabIndex
                Me.ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                Me.IMPlblQueryType.Text = "Quick Find: Invoice Number " & FNDIMPtxtQuickFind.Text
            Else
                ProcessingPause = True
                MsgBox("No record found with Invoice Number " & FNDIMPtxtQuickFind.Text, MsgBoxStyle.OkOnly, "Record Not Found")
                ProcessingPause = False
            End If
        Else
            ProcessingPause = True
            MsgBox("Unable to Load Impound Information (MainWindow_QuickFind). Exception Code:" & vbCrLf & vbCrLf & _
                OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - MainWindow_QuickFind")
        End If

        AppendSB("End Click Quick Search")
        LogGSB()

        ' Decrement pairs with the increment at the top; reaching zero means no other counted
        ' operation is running, so the busy flag is cleared and the processing object released.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If

        ' Clearing the box happens whether or not a record was found.
        FNDIMPtxtQuickFind.Text = ""


    End Sub

    ''' <summary>
    ''' Lists every invoice in the Find view. Unlike the quick find, these list searches hand the
    ''' query to FillIMPFindView instead of loading and checking DBLockedProceed in the handler
    ''' itself.
    ''' </summary>
    Private Sub FNDIMPbtnAllInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnAllInvoices.Click

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XThis As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If
        AppendSB("Impound Search - Click All Invoices")

        Dim sqlnew As String

        ' SQLWhereClause is emptied before the builder runs, and whatever the builder leaves in it
        ' is what gets copied into TempSQLWhereIMP below.
        SQLWhereClause = ""

        sqlnew = IMPAllInvoices()

        DA_Impound_Info.SelectCommand.CommandText = sqlnew

        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select

        ' The label text and the three Temp fields are set before FillIMPFindView, so they
        ' describe the query about to fill the view.
        FNDIMPlblQueryType.Text = "All Invoices"
        TempSQLIMP1 = sqlnew
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause

        FillIMPFindView()

        AppendSB("End All Invoices")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If


    End Sub

    ''' <summary>
    ''' Both InputBox prompts run before the counter is incremented and the splash starts, so
    ''' cancelling or leaving a box empty returns without touching XProcessCount or WorkingBit.
    ''' </summary>
    Private Sub FNDIMPbtnInvoiceRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnInvoiceRange.Click
        Dim temp As String


        AppendSB("Impound Search - Click Invoice Range")

        temp = InputBox("Please Enter Starting Invoice Number", _
        "Find Impound by Invoice Range")

        ' InputBox returns an empty string on Cancel as well as on blank entry; an empty start
        ' value returns silently, while an empty end value shows a message.
        If temp = "" Then
            Return
        End If

        Dim temp2 As String
        temp2 = InputBox("Please Enter Ending Invoice Number", _
        "Find Impound by Invoice Range")


        If temp2 = "" Then
            ProcessingPause = True
            MsgBox("Invalid input, please try again", MsgBoxStyle.OkOnly, "Invalid Input")
            ProcessingPause = False
            Return
        End If
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim SQLI As String

        Dim XThis As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If

        SQLWhereClause = ""

        ' Both bounds are passed as the raw strings the user typed; this handler does no numeric
        ' check or ordering of start and end.
        SQLI = IMPInvoiceRange(temp, temp2)

        DA_Impound_Info.SelectCommand.CommandText = SQLI

        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select

        FNDIMPlblQueryType.Text = "Invoice Range from " & temp & " to " & temp2
        TempSQLIMP1 = SQLI
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause


        FillIMPFindView()

        AppendSB("End Invoice Range")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Searches by impound date, using only the start date picker. The date is split into text day,
    ''' month and year parts that are handed to the SQL builder.
    ''' </summary>
    Private Sub FNDIMPbtnImpoundDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnImpoundDate.Click

        Dim SQLI As String


        AppendSB("Impound Search - Click Impound Date")

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XThis As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If

        SQLWhereClause = ""

        Dim dayx, monx, yearx As String

        ' The week arguments to DatePart matter only for week intervals; for Day, Month and Year
        ' they do not change the result.
        dayx = CStr(DateAndTime.DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        monx = CStr(DateAndTime.DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        yearx = CStr(DateAndTime.DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        ' Day and month are zero-padded to two characters: day 3 becomes "03" and month 7 becomes
        ' "07", while day 15 stays "15". The year is not padded.
        If CDbl(dayx) < 10 Then
            dayx = "0" & dayx
        End If

        If CDbl(monx) < 10 Then
            monx = "0" & monx
        End If

        SQLI = IMPImpoundDate(dayx, monx, yearx)

        DA_Impound_Info.SelectCommand.CommandText = SQLI


        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select

        ' DateSerial rebuilds the date from the padded strings ("03" converts to 3), so the label
        ' shows the date's default string form rather than the padded parts.
        FNDIMPlblQueryType.Text = "Impound Date is " & DateSerial(CType(yearx, Integer), CType(monx, Integer), CType(dayx, Integer))
        TempSQLIMP1 = SQLI
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause

        FillIMPFindView()

        AppendSB("End Impound Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Searches between the start and end date pickers. Both dates get the same split and
    ''' zero-padding, and they are passed in picker order with no check that the start comes first.
    ''' </summary>
    Private Sub FNDIMPbtnImpoundDateRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnImpoundDateRange.Click

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XThis As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If

        AppendSB("Impound Search  - Click Impound Date Range")

        Dim SQLI As String

        SQLWhereClause = ""

        Dim dayx, monx, yearx As String

        dayx = CStr(DateAndTime.DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        monx = CStr(DateAndTime.DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        yearx = CStr(DateAndTime.DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        Dim dayxe, monxe, yearxe As String

        ' The end date is split the same way as the start date, into its own dayxe, monxe and
        ' yearxe strings.
        dayxe = CStr(DateAndTime.DatePart(DateInterval.Day, FNDIMPdtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        monxe = CStr(DateAndTime.DatePart(DateInterval.Month, FNDIMPdtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        yearxe = CStr(DateAndTime.DatePart(DateInterval.Year, FNDIMPdtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        If CDbl(dayx) < 10 Then
            dayx = "0" & dayx
        End If

        If CDbl(monx) < 10 Then
            monx = "0" & monx
        End If

        ' Padding the end date mirrors the start date, so both bounds reach the builder in the
        ' same two-digit day and month form.
        If CDbl(dayxe) < 10 Then
            dayxe = "0" & dayxe
        End If

        If CDbl(monxe) < 10 Then
            monxe = "0" & monxe
        End If

        SQLI = IMPImpoundDateRange(dayx, monx, yearx, dayxe, monxe, yearxe, "", False)

        DA_Impound_Info.SelectCommand.CommandText = SQLI

        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select

        ' The label rebuilds both dates with DateSerial from the padded parts, giving the same
        ' text form as the single-date searches.
        FNDIMPlblQueryType.Text = "Impound Date is between " & DateSerial(CType(yearx, Integer), CType(monx, Integer), CType(dayx, Integer)) & " and " & DateSerial(CType(yearxe, Integer), CType(monxe, Integer), CType(dayxe, Integer))
        TempSQLIMP1 = SQLI
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause

        FillIMPFindView()

        AppendSB("End Impound Date Range")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Searches by release date from the start date picker, with the same day and month padding as
    ''' the impound date search.
    ''' </summary>
    Private Sub FNDIMPbtnReleaseDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnReleaseDate.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XThis As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If

        AppendSB("Impound Search - Click Release Date")

        Dim SQLI As String

        SQLWhereClause = ""

        Dim dayx, monx, yearx As String

        dayx = CStr(DateAndTime.DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        monx = CStr(DateAndTime.DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        yearx = CStr(DateAndTime.DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        If CDbl(dayx) < 10 Then
            dayx = "0" & dayx
        End If

        If CDbl(monx) < 10 Then
            monx = "0" & monx
        End If


        ' Unlike the other builders, IMPReleaseDate also receives StateSQL; the state switch below
        ' then applies StateSQL as it stands after this call.
        SQLI = IMPReleaseDate(dayx, monx, yearx, StateSQL)

        DA_Impound_Info.SelectCommand.CommandText = SQLI


        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select

        FNDIMPlblQueryType.Text = "Release Date is " & DateSerial(CType(yearx, Integer), CType(monx, Integer), CType(dayx, Integer))
        TempSQLIMP1 = SQLI
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause

        FillIMPFindView()

        AppendSB("End Release Date")
        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Searches by auction date from the start date picker; apart from the builder call and the
    ''' label, the flow matches the release date search.
    ''' </summary>
    Private Sub FNDIMPbtnAuctionDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDIMPbtnAuctionDate.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XThis As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XThis.Start()
        End If

        AppendSB("Impound Search - Click Auction Date")

        Dim SQLI As String

        SQLWhereClause = ""

        Dim dayx, monx, yearx As String

        dayx = CStr(DateAndTime.DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        monx = CStr(DateAndTime.DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        yearx = CStr(DateAndTime.DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))

        If CDbl(dayx) < 10 Then
            dayx = "0" & dayx
        End If

        If CDbl(monx) < 10 Then
            monx = "0" & monx
        End If

        ' The padded day and month and the unpadded year go to the builder, which returns the full
        ' select text for DA_Impound_Info.
        SQLI = IMPAuctionDate(dayx, monx, yearx)


        DA_Impound_Info.SelectCommand.CommandText = SQLI


        Select Case StateName
            Case "FL"
            Case "TX"
            Case "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select

        FNDIMPlblQueryType.Text = "Auction Date is " & DateSerial(CType(yearx, Integer), CType(monx, Integer), CType(dayx, Integer))
        TempSQLIMP1 = SQLI
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause

        FillIMPFindView()

        AppendSB("End Auction Date")
        LogGSB()

        ' Same closing sequence as the other searches: the counter drops, and only at zero is
        ' WorkingBit cleared and the processing object released before collection.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XThis = Nothing
            GC.Collect()
        End If

    End Sub

End Class
