' Prints three vehicle reports (current inventory, one day's dispatches, or dispatches between two
' picked dates) in a sort order the user builds from five combo boxes. Each print button turns the
' combo choices into ORDER BY fragments through SortOrder and passes them to a shared SQL builder.
' It then writes the query, report file, dataset name and preview flag into shared values before
' opening PRINT_VIEW as a modal dialog. A shared XProcessCount counter lets overlapping print jobs
' share one progress display. The display starts only for the first job, and WorkingBit is cleared
' only when the last job finishes.
Public Partial Class IMPPrintInventoryDispatch



    Private Sub IMPPrintAuction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' SubFormLoading stays True while the controls are set up and goes back to False at the
        ' end; the Closed handler sets it True again.
        SubFormLoading = True

        ' Index 0 gives every sort list a starting choice, so SortOrder reads a real entry even if
        ' the user never opens the lists.
        cboFirst.SelectedIndex = 0
        cboSecond.SelectedIndex = 0
        cboThird.SelectedIndex = 0
        cboFourth.SelectedIndex = 0
        cboFifth.SelectedIndex = 0


        ' The print buttons are disabled only when security is active and print rights are denied;
        ' in every other case they keep their designer state.
        If Security_Activate = True Then
            If Security_Print = False Then
                btnPrintDispatchDaily.Enabled = False
                btnPrintDispatchRange.Enabled = False
                btnPrintInventory.Enabled = False
            End If
        End If

        SubFormLoading = False

    End Sub

#Region "Miscellaneous Functions"

    ''' <summary>
    ''' Concatenating First to Fifth in order gives one clause, because only First starts with "
    ''' ORDER BY" and the others start with a comma. For example, MAKE, YEAR, NONE, NONE, NONE gives
    ''' " ORDER BY VEHICLE_MAKE ASC, VEHICLE_YEAR ASC". Text that matches no case leaves the ByRef
    ''' argument unchanged.
    ''' </summary>
    Private Sub SortOrder(ByRef First As String, ByRef Second As String, ByRef Third As String, ByRef Fourth As String, ByRef Fifth As String)
        Dim X As String
        X = cboFirst.Text
        ' The first key has no "NONE" case, so an unmatched entry leaves First as the caller
        ' passed it.
        Select Case X
            Case "INVOICE #"
                First = " ORDER BY INVOICE_NUMBER ASC"
            Case "MAKE"
                First = " ORDER BY VEHICLE_MAKE ASC"
            Case "MODEL"
                First = " ORDER BY VEHICLE_MODEL ASC"
            Case "YEAR"
                First = " ORDER BY VEHICLE_YEAR ASC"
            Case "LOT #"
                First = " ORDER BY STORAGE_LOT ASC"
        End Select

        X = cboSecond.Text
        Select Case X
            ' "NONE" sets an empty fragment, which has the same effect as text that matches no
            ' case.
            Case "NONE"
                Second = ""
            Case "INVOICE #"
                Second = ", INVOICE_NUMBER ASC"
            Case "MAKE"
                Second = ", VEHICLE_MAKE ASC"
            Case "MODEL"
                Second = ", VEHICLE_MODEL ASC"
            Case "YEAR"
                Second = ", VEHICLE_YEAR ASC"
            Case "LOT #"
                Second = ", STORAGE_LOT ASC"
        End Select

        X = cboThird.Text
        Select Case X
            Case "NONE"
                Third = ""
            Case "INVOICE #"
                Third = ", INVOICE_NUMBER ASC"
            Case "MAKE"
                Third = ", VEHICLE_MAKE ASC"
            Case "MODEL"
                Third = ", VEHICLE_MODEL ASC"
            Case "YEAR"
                Third = ", VEHICLE_YEAR ASC"
            Case "LOT #"
                Third = ", STORAGE_LOT ASC"
        End Select

        X = cboFourth.Text
        Select Case X
            Case "NONE"
                Fourth = ""
            Case "INVOICE #"
                Fourth = ", INVOICE_NUMBER ASC"
            Case "MAKE"
                Fourth = ", VEHICLE_MAKE ASC"
            Case "MODEL"
                Fourth = ", VEHICLE_MODEL ASC"
            Case "YEAR"
                Fourth = ", VEHICLE_YEAR ASC"
            Case "LOT #"
                Fourth = ", STORAGE_LOT ASC"
        End Select

        X = cboFifth.Text
        Select Case X
            Case "NONE"
                Fifth = ""
            Case "INVOICE #"
                Fifth = ", INVOICE_NUMBER ASC"
            Case "MAKE"
                Fifth = ", VEHICLE_MAKE ASC"
            Case "MODEL"
                Fifth = ", VEHICLE_MODEL ASC"
            Case "YEAR"
                Fifth = ", VEHICLE_YEAR ASC"
            Case "LOT #"
                Fifth = ", STORAGE_LOT ASC"
        End Select

    End Sub

#End Region

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnPrintInventory_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintInventory.Click

        ' The counter is raised before the check, so only a job that finds no other job running
        ' resets the progress values to 1 of 100 and starts the display.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XPInventoryPrint As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XPInventoryPrint.Start()
        End If

        AppendSB("Start Loading Dataset...")

        'Print Criteria
        Dim OrderPart1 As String
        Dim OrderPart2 As String
        Dim OrderPart3 As String
        Dim OrderPart4 As String
        Dim OrderPart5 As String

        ' The parts are cleared first because SortOrder leaves any part untouched when its combo
        ' text matches no case.
        OrderPart1 = ""
        OrderPart2 = ""
        OrderPart3 = ""
        OrderPart4 = ""
        OrderPart5 = ""
        SortOrder(OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)

        ' The not-removed filter is written as 0 for the "SQL" database type and as FALSE for
        ' "MDE" and for any other value.
        Dim SQLSelectClauseLoc As String
        'Print Dataset

        Select Case SQL_DatabaseType
            Case "MDE"
                SQLSelectClauseLoc = PrintInventorySQL(" WHERE REMOVE_INVENTORY = FALSE", OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)
            Case "SQL"
                SQLSelectClauseLoc = PrintInventorySQL(" WHERE REMOVE_INVENTORY = 0", OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)
            Case Else
                SQLSelectClauseLoc = PrintInventorySQL(" WHERE REMOVE_INVENTORY = FALSE", OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)
        End Select

        ' Only the inventory report sets PrintPrev True; both dispatch buttons set it False.
        PrintPrev = True
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_INVENTORY"
        ReportSource = "CR_XI_INVENTORY.rpt"

        ' The same filter is stored separately in SQLWhereClause, using the same database-type
        ' rule as the select clause.
        Select Case SQL_DatabaseType
            Case "MDE"
                SQLWhereClause = " WHERE REMOVE_INVENTORY = FALSE"
            Case "SQL"
                SQLWhereClause = " WHERE REMOVE_INVENTORY = 0"
            Case Else
                SQLWhereClause = " WHERE REMOVE_INVENTORY = FALSE"
        End Select

        SQLSelectClause = SQLSelectClauseLoc


        ' ShowDialog blocks, so the logging and counter cleanup below run only after the view has
        ' closed; Dispose then releases the dialog.
        Dim Choice As PRINT_VIEW = New PRINT_VIEW
        Choice.ShowDialog(Me)
        Choice.Dispose()

        AppendSB("End Loading Dataset")

        LogGSB()

        ' Only the job that brings the counter to zero clears WorkingBit and drops the progress
        ' object. Clamping to 0 keeps later increments starting from a sane base.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XPInventoryPrint = Nothing
            GC.Collect()
        End If

    End Sub

    Private Sub btnPrintDispatchDaily_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintDispatchDaily.Click

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XPDailyDispatchPrint As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XPDailyDispatchPrint.Start()
        End If

        AppendSB("Start Loading Dataset...")

        'Print Criteria
        Dim OrderPart1 As String
        Dim OrderPart2 As String
        Dim OrderPart3 As String
        Dim OrderPart4 As String
        Dim OrderPart5 As String

        OrderPart1 = ""
        OrderPart2 = ""
        OrderPart3 = ""
        OrderPart4 = ""
        OrderPart5 = ""
        SortOrder(OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)

        Dim SQLSelectClauseLoc As String
        Dim XDay As String
        Dim XMonth As String
        Dim XYear As String
        ' DatePart returns numbers, which are turned into text here; the year is kept as it is.
        XDay = CStr(DatePart(DateInterval.Day, DateTimePicker1.Value))
        XMonth = CStr(DatePart(DateInterval.Month, DateTimePicker1.Value))
        XYear = CStr(DatePart(DateInterval.Year, DateTimePicker1.Value))
        ' The string is compared to 10 numerically, and a leading zero is added to single-digit
        ' values: day 5 becomes "05", while month 12 stays "12".
        If XDay < 10 Then XDay = "0" & XDay
        If XMonth < 10 Then XMonth = "0" & XMonth

        'Print Dataset
        SQLSelectClauseLoc = PrintDispatchSQL(XDay, XMonth, XYear, OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_DISPATCH"
        ReportSource = "CR_XI_DISPATCH.rpt"

        ' This replaces any filter that an earlier inventory print left in the shared value.
        SQLWhereClause = ""

        SQLSelectClause = SQLSelectClauseLoc

        Dim Choice As PRINT_VIEW = New PRINT_VIEW
        Choice.ShowDialog(Me)
        Choice.Dispose()

        AppendSB("End Loading Dataset")

        LogGSB()

        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XPDailyDispatchPrint = Nothing
            GC.Collect()
        End If

    End Sub

    Private Sub btnPrintDispatchRange_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintDispatchRange.Click

        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XPRangeDispatchPrint As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XPRangeDispatchPrint.Start()
        End If

        AppendSB("Start Loading Dataset...")

        'Print Criteria
        Dim OrderPart1 As String
        Dim OrderPart2 As String
        Dim OrderPart3 As String
        Dim OrderPart4 As String
        Dim OrderPart5 As String

        OrderPart1 = ""
        OrderPart2 = ""
        OrderPart3 = ""
        OrderPart4 = ""
        OrderPart5 = ""
        SortOrder(OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)

        Dim SQLSelectClauseLoc As String
        Dim XDay1 As String
        Dim XMonth1 As String
        Dim XYear1 As String
        Dim XDay2 As String
        Dim XMonth2 As String
        Dim XYear2 As String

        ' The start date comes from DateTimePicker1 and the end date from DateTimePicker2, and
        ' both are passed in that order without being compared.
        XDay1 = CStr(DatePart(DateInterval.Day, DateTimePicker1.Value))
        XMonth1 = CStr(DatePart(DateInterval.Month, DateTimePicker1.Value))
        XYear1 = CStr(DatePart(DateInterval.Year, DateTimePicker1.Value))

        XDay2 = CStr(DatePart(DateInterval.Day, DateTimePicker2.Value))
        XMonth2 = CStr(DatePart(DateInterval.Month, DateTimePicker2.Value))
        XYear2 = CStr(DatePart(DateInterval.Year, DateTimePicker2.Value))

        ' All four day and month parts get the same two-digit padding as in the daily report, so 3
        ' becomes "03".
        If XDay1 < 10 Then XDay1 = "0" & XDay1
        If XMonth1 < 10 Then XMonth1 = "0" & XMonth1
        If XDay2 < 10 Then XDay2 = "0" & XDay2
        If XMonth2 < 10 Then XMonth2 = "0" & XMonth2

        'Print Dataset
        SQLSelectClauseLoc = PrintDispatchRangeSQL(XDay1, XMonth1, XYear1, XDay2, XMonth2, XYear2, OrderPart1, OrderPart2, OrderPart3, OrderPart4, OrderPart5)

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_XI_DISPATCH"
        ReportSource = "CR_XI_DISPATCH.rpt"

        ' This is cleared for the same reason as in the daily dispatch print.
        SQLWhereClause = ""

        SQLSelectClause = SQLSelectClauseLoc

        Dim Choice As PRINT_VIEW = New PRINT_VIEW
        Choice.ShowDialog(Me)
        Choice.Dispose()

        AppendSB("End Loading Dataset")

        LogGSB()

        ' This is the same counter cleanup as the other print buttons, so overlapping jobs of any
        ' report type share one display.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XPRangeDispatchPrint = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Setting SubFormLoading to True on close means that a form opened later finds the flag raised
    ''' until its own Load handler clears it.
    ''' </summary>
    Private Sub IMPPrintInventoryDispatch_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        SubFormLoading = True

    End Sub

End Class
