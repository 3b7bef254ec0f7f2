' Queues print jobs and prints a stored DMV text report for an invoice. On load the form stays
' hidden and starts a two-minute timer, with the print manager flagged as suspended.
' LoadScheduleQueue checks the invoice, quantity and report picked on the form, then turns either
' a named print set or an ALL invoice list into tbl_PRINT_MGR rows and saves them. When a lien
' copy is wanted, it saves a SEPARATOR row and one-copy duplicates as a second batch.
' LoadPrintDMVReport first asks the database for a linked DMVReport.txt, then PrintDMVReport
' searches three folder layouts and pd_PrintPage draws the file page by page from the shared
' streamToPrint and printFont fields.
Imports System.Data.OleDb
Imports System.Text
Imports System.IO

Imports System.Threading

Imports System.Drawing.Printing


Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    Private Sub PrintManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both flags stay raised while the connection and timer are set up, and they are cleared
        ' only after Timer1 has started.
        SubFormLoading = True
        NoEvents = True
        ' The connection string is built from the shared database settings, with gvUseArchive
        ' passed through unchanged.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        PrintMGRIsLoading = True

        ' The manager starts suspended; nothing in this file sets StartPrintManager True or
        ' SuspendPrintManager False.
        StartPrintManager = False
        SuspendPrintManager = True

        ' 120000 ms gives two minutes between Timer1 ticks.
        Timer1.Interval = 120000
        Me.Visible = False

        Timer1.Start()

        SubFormLoading = False
        NoEvents = False

    End Sub

#Region "Load Schedule"


    ''' <summary>
    ''' Validation runs through a single Proceed flag: each check runs only if the earlier ones left
    ''' it True, and any failure shows a message and skips everything after it, including the save.
    ''' </summary>
    Private Sub LoadScheduleQueue()

        Try
            ' SBList holds the prepared invoice list when ALL is entered; it is counted with
            ' CustomArrayCount and read back one invoice at a time with ParseCustomArray.
            Dim SBList As New StringBuilder
            Dim Proceed As Boolean = False
            Dim InvoiceNumber As String = ""
            Dim ReportName As String = ""
            Dim Comments As String = ""
            Dim ReportsToPrintCount As Integer = 0


#Region "Check Intake"

            If txtInvoiceNumber.Text <> "" Then
                InvoiceNumber = txtInvoiceNumber.Text
                Proceed = True
            Else
                Proceed = False
                ' ProcessingPause is held True only while the modal message is open, the same
                ' pattern used around every MsgBox in this form.
                ProcessingPause = True
                MsgBox("Invoice Number cannot be blank, please enter an Invoice Number.", , "Add Job to Print Queue")
                ProcessingPause = False
            End If


            ' SingleQTY stays 0 when the quantity check below is skipped, which happens for the
            ' print-set entries.
            Dim SingleQTY As Integer

            If Proceed = True Then

                ' Quantity is required only for combo entries listed after the print sets, that
                ' is, at an index above PrintSetcboCount. For example, with PrintSetcboCount 5,
                ' index 6 needs a QTY while index 3 skips the check and takes its quantities from
                ' tbl_TEMPLATE_PRINT_SET.
                If cboReportType.SelectedIndex > PrintSetcboCount Then

                    If txtQTY.Text <> "" Then

                        If IsNumeric(txtQTY.Text) = True Then

                            ' This is an implicit String-to-Integer conversion. A numeric text too
                            ' large for Integer throws here and lands in the outer Catch.
                            SingleQTY = txtQTY.Text

                            If SingleQTY > 0 Then
                                Proceed = True
                            ElseIf SingleQTY = -1 Then
                                Proceed = True
                            Else
                                Proceed = True
                            End If

                        Else
                            Proceed = False
                            ProcessingPause = True
                            MsgBox("QTY must be a Number.", , "Add Job to Print Queue")
                            ProcessingPause = False
                        End If

                    Else
                        Proceed = False
                        ProcessingPause = True
                        MsgBox("QTY cannot be blank, please enter the number of prints you want.", , "Add Job to Print Queue")
                        ProcessingPause = False
                    End If

                End If

            End If

            If Proceed = True Then

                ' Header and divider entries in the combo are rejected by their exact text, so
                ' renaming a header in the combo list needs the same change here.
                Select Case cboReportType.Text
                    Case ""
                        Proceed = False
                        ProcessingPause = True
                        MsgBox("Invalid report selected, please select a report to print.", , "Add Job to Print Queue")
                        ProcessingPause = False
                    Case "-", "---<<< Print Sets >>>---", "---<<< State Forms >>>---", "---<<< TALVETIA Forms >>>---"
                        Proceed = False
                        ProcessingPause = True
                        MsgBox("Invalid report selected, please select a report to print.", , "Add Job to Print Queue")
                        ProcessingPause = False
                    Case Else
                        ReportName = cboReportType.Text
                End Select

            End If
#End Region

#Region "ALL Selection Code"

            If Proceed = True Then

                ' The literal ALL switches from one invoice to every invoice in a prepared list
                ' for the chosen form. Only the nine forms listed below have such a list.
                If InvoiceNumber = "ALL" Then

                    Select Case ReportName
                        Case "INF 1126"
                            ' SBList is empty at this point, so inserting at 0 simply copies the
                            ' prepared list in.
                            SBList.Insert(0, PrintList_CA_1126)
                        Case "REG 138"
                            SBList.Insert(0, PrintList_CA_138)
                        Case "REG 256"
                            SBList.Insert(0, PrintList_CA_256)
                        Case "REG 280"
                            SBList.Insert(0, PrintList_CA_280)
                        Case "REG 656"
                            SBList.Insert(0, PrintList_CA_656)
                        Case "REG 659"
                            SBList.Insert(0, PrintList_CA_659)
                        Case "REG 668"
                            SBList.Insert(0, PrintList_CA_668)
                        Case "REG 684"
                            SBList.Insert(0, PrintList_CA_684)
                        Case "REG 686"
                            SBList.Insert(0, PrintList_CA_686)
                        Case Else
                            Proceed = False
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("ALL is not an option for this report", , "Invalid Invoice Number")
                            ProcessingPause = False
                            SplashPause = False
                    End Select

                    If Proceed = True Then

                        ReportsToPrintCount = CustomArrayCount(SBList.ToString)

                        If ReportsToPrintCount <= 0 Then
                            Proceed = False
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("There are no invoices due for this report. Visit the Main Menu to refresh the report count.", , "No Invoices Due")
                            ProcessingPause = False
                            SplashPause = False
                        End If

                    Else
                        ' A zero count sends the code down the single-invoice path below.
                        ReportsToPrintCount = 0

                    End If

                End If

            End If
#End Region

            'Sort Collected Data
            If Proceed = True Then

                ' DS_tbl_PRINT_MGR3 gathers this request's lien copies, so it is emptied before
                ' any rows are added.
                DS_tbl_PRINT_MGR3.Clear()

                If ReportsToPrintCount = 0 Then

                    ' The chosen name is looked up as a print set. Apostrophes are doubled so that
                    ' a name containing one stays inside the SQL string literal.
                    Load_tbl_TEMPLATE_PRINT_SET("SELECT PRINT_SET_ID, PRINT_SET_NAME, PRINT_SET_QTY, PRINT_SET_REPORT_NAME FROM tbl_TEMPLATE_PRINT_SET WHERE PRINT_SET_NAME = '" & Replace(ReportName, "'", "''") & "'")

                    Dim x As Integer = 0
                    Dim y As Integer = Me.BindingContext(DS_tbl_TEMPLATE_PRINT_SET1, "tbl_TEMPLATE_PRINT_SET").Count
                    ' A match expands into one queue row per report in the set, each with that set
                    ' row's quantity. No match means the name is a single report, queued once with
                    ' the QTY entered. For example, a set of two rows with quantities 2 and 1 adds
                    ' two rows, and with lien copy checked it also adds two one-copy rows to
                    ' DS_tbl_PRINT_MGR3.
                    If y > 0 Then
                        Do While x < y

                            SingleQTY = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET(x).PRINT_SET_QTY
                            ReportName = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET(x).PRINT_SET_REPORT_NAME.ToString

                            ' Every queue row in this method has the same shape: NullDate,
                            ' invoice, quantity, report name and a trailing 0.
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, SingleQTY, ReportName, 0)

                            If chkGenerateLienCopy.Checked = True Then
                                DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, 1, ReportName, 0)
                            End If

                            x = x + 1

                        Loop
                    Else
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, SingleQTY, ReportName, 0)

                        If chkGenerateLienCopy.Checked = True Then
                            DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, 1, ReportName, 0)

                        End If
                    End If


                    ' The main jobs are saved before the separator batch is built.
                    Call Save_tbl_PRINT_MGR1()


                    If chkGenerateLienCopy.Checked = True Then
                        ' DS_tbl_PRINT_MGR1 is cleared so the main rows are not part of the second
                        ' save; only the SEPARATOR row and the merged lien copies follow it.
                        DS_tbl_PRINT_MGR1.Clear()
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, "SEPARATOR", 1, "SEPARATOR", 0)
                        ' Merge places the lien rows after the SEPARATOR row that was already
                        ' added.
                        DS_tbl_PRINT_MGR1.Merge(DS_tbl_PRINT_MGR3)
                        DS_tbl_PRINT_MGR3.Clear()

                        Call Save_tbl_PRINT_MGR1()
                    End If

                    RefreshAll()

                Else
                    Dim w As Integer = 0
                    Do While w < ReportsToPrintCount

                        ' Each pass takes the next invoice from the list. ParseCustomArray
                        ' receives both the builder's text and the builder itself, and the loop
                        ' makes exactly ReportsToPrintCount passes.
                        InvoiceNumber = ParseCustomArray(SBList.ToString, SBList)

                        Dim x As Integer = 0
                        Dim y As Integer = 0
                        If y > 0 Then
                            Do While x < y

                                SingleQTY = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET(x).PRINT_SET_QTY
                                ReportName = DS_tbl_TEMPLATE_PRINT_SET1.tbl_TEMPLATE_PRINT_SET(x).PRINT_SET_REPORT_NAME.ToString

                                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, SingleQTY, ReportName, 0)

                                If chkGenerateLienCopy.Checked = True Then
                                    DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, 1, ReportName, 0)
                                End If

                                x = x + 1

                            Loop
                        Else
                            ' Each ALL invoice gets one row for ReportName with SingleQTY, plus a
                            ' one-copy lien row when the box is checked.
                            DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, SingleQTY, ReportName, 0)

                            If chkGenerateLienCopy.Checked = True Then
                                DS_tbl_PRINT_MGR3.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, InvoiceNumber, 1, ReportName, 0)
                            End If
                        End If

                        w = w + 1

                    Loop

                    ' All invoices are saved in a single batch, and the lien batch follows in the
                    ' same way as in the single-invoice path.
                    Call Save_tbl_PRINT_MGR1()

                    If chkGenerateLienCopy.Checked = True Then
                        DS_tbl_PRINT_MGR1.Clear()
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, "SEPARATOR", 1, "SEPARATOR", 0)
                        DS_tbl_PRINT_MGR1.Merge(DS_tbl_PRINT_MGR3)
                        DS_tbl_PRINT_MGR3.Clear()

                        Call Save_tbl_PRINT_MGR1()
                    End If

                    RefreshAll()

                End If
            End If

            SBList.Remove(0, SBList.Length)
            SBList = Nothing

        Catch ex As Exception

            'Error Log
            AppendSB(Me.Name.ToString & ": AddToSchedule")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' The failure has already been written out through AppendSB and LogGSB before the
            ' message opens, and both pause flags are held until it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

    End Sub

#End Region
#Region "Print DMV Report or Other PDF"


    ''' <summary>
    ''' The database lookup only decides whether to go on. The location it returns is compared with
    ''' an empty string, and PrintDMVReport then finds the file again on disk.
    ''' </summary>
    Private Sub LoadPrintDMVReport(ByVal parInvoiceNumber As String, ByVal parImpoundDate As Date)

        Dim ClosedFile As String = GetDMVLocation(parInvoiceNumber)

        If ClosedFile <> "" Then
            PrintDMVReport(parInvoiceNumber, parImpoundDate)
        Else
            ProcessingPause = True
            MsgBox("No DMV Record Found", , "Locate DMV Record")
            ProcessingPause = False

        End If

    End Sub
    ''' <summary>
    ''' Returns LINKED_FILE_LOCATION from the first matching IMPOUND row, or an empty string when no
    ''' row matches or the query throws.
    ''' </summary>
    Private Function GetDMVLocation(ByVal parInvoiceNumber As String) As String

        'Begin Processing Method - NO DS Updates after this point
        WorkingBit = True

        ' XProcessCount counts nested processing calls. Only the outermost call, at count 1,
        ' resets the splash progress and starts the ClassXProcessing instance. For example, if
        ' another method already holds the count at 1, this call raises it to 2, starts nothing,
        ' and later lowers it back to 1.
        XProcessCount = XProcessCount + 1
        Dim newXProcessing As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            newXProcessing.Start()
        End If

        Dim Data_Found As Boolean = False

        DA_tbl_LINKED_FILES.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LINKED_FILES() & " FROM tbl_LINKED_FILES WHERE (LINKED_FILE_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "') AND (LINKED_FILE_TYPE = 'IMPOUND') AND (LINKED_FILE_NAME = 'DMVReport.txt')"
        Try
            DS_tbl_LINKED_FILES1.Clear()
            ' The connection is open only for the fill, and Finally closes it whether or not the
            ' fill fails.
            OleDbConnection1.Open()
            DA_tbl_LINKED_FILES.Fill(DS_tbl_LINKED_FILES1)
            Dim y As Integer = Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES").Count
            If y > 0 Then
                Data_Found = True
            Else
                Data_Found = False
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_tbl_LINKED_FILES")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally
            OleDbConnection1.Close()

        End Try

        'Terminate Processing Method - NO DS Updates after this point
        LogGSB()

        XProcessCount = XProcessCount - 1

        ' WorkingBit is cleared only when the outermost call finishes.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            newXProcessing = Nothing
            GC.Collect()
        End If

        Dim DMVLocation As String

        If Data_Found = True Then

            ' The location is copied into a string here because the table is emptied just before
            ' returning.
            DMVLocation = DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION.ToString

        Else
            DMVLocation = ""

        End If

        DS_tbl_LINKED_FILES1.Clear()
        Return DMVLocation
    End Function
    ''' <summary>
    ''' Three folders are tried in order: the storage-bay folder from AutoNumberGen, then the one
    ''' from TAFilesAutoNumberGen, then the base IMPOUND folder. Each is followed by the invoice
    ''' number and DMVReport.txt, and the first file found is the one printed.
    ''' </summary>
    Private Sub PrintDMVReport(ByVal parInvoiceNumber As String, ByVal parImpoundDate As Date)

        Dim AutoGenStorageBay As String = AutoNumberGen(parImpoundDate, False)
        Dim AutoGenStorageBayTAFiles As String = TAFilesAutoNumberGen(parImpoundDate)

        Dim ClosedFile As String
        If File.Exists(TAFiles(True, "IMPOUND", "", True, AutoGenStorageBay) & parInvoiceNumber & "\DMVReport.txt") Then
            ClosedFile = TAFiles(True, "IMPOUND", "", True, AutoGenStorageBay) & parInvoiceNumber & "\DMVReport.txt"
        ElseIf File.Exists(TAFiles(True, "IMPOUND", "", True, AutoGenStorageBayTAFiles) & parInvoiceNumber & "\DMVReport.txt") Then
            ClosedFile = TAFiles(True, "IMPOUND", "", True, AutoGenStorageBayTAFiles) & parInvoiceNumber & "\DMVReport.txt"
        ElseIf File.Exists(TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt") Then
            ClosedFile = TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt"
        Else
            ClosedFile = ""
        End If

        If ClosedFile <> "" Then

            Try
                ' streamToPrint and printFont are form fields because pd_PrintPage reads them
                ' across page events, so both must be set before Print is called.
                streamToPrint = New StreamReader(ClosedFile)
                printFont = New Font("Times New Roman", 10)
                Using pd As New Printing.PrintDocument
                    AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage
                    ' Print raises PrintPage on this call until a handler sets HasMorePages False,
                    ' so the Finally below runs only after every page has been drawn.
                    pd.Print()
                End Using

            Catch ex As Exception
                'Error Log
                AppendSB(Me.Name.ToString & ": MSC Open")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False

            Finally
                If streamToPrint IsNot Nothing Then
                    streamToPrint.Close()
                    streamToPrint = Nothing
                End If
                If printFont IsNot Nothing Then
                    printFont.Dispose()
                    printFont = Nothing
                End If

            End Try

        Else
            ProcessingPause = True
            MsgBox("The Tow Administrator could not find the file requested. Please re-link the file.", , "File Not Found")
            ProcessingPause = False
        End If

    End Sub

    ''' <summary>
    ''' Each call draws as many lines as fit in the margin height, carrying on from wherever the
    ''' shared reader stopped on the previous page.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing

        ' Calculate the number of lines per page.
        linesPerPage = ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)

        ' Print each line of the file.
        Do While count < linesPerPage
            ' A margin height of 900 with a line height of 16 gives 56.25, so count runs from 0 to
            ' 56 and 57 lines are drawn. The last of them starts at top plus 896, inside the
            ' margin, but may extend past it.
            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                Exit Do
            End If
            ' Each line's position comes from its index on this page, not from a running total, so
            ' every page starts again at the top margin.
            yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(line, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
            count += 1
        Loop

        ' If more lines exist, print another page.
        If (line Is Nothing) = False AndAlso streamToPrint.Peek() >= 0 Then
            ' More pages are requested only when the last ReadLine returned text and Peek shows
            ' more characters. A file whose line count exactly fills the last page therefore ends
            ' without an extra blank page.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

#End Region

End Class
