' Drives the impound lien screen: on load it opens the connection, fills a state-specific filter
' list, loads the billing and web tables, binds controls and shows or removes the California-only
' menu and search tab. PrintDMVReport looks for an invoice's DMVReport.txt under up to three
' impound folders and queues a DMVREPORT row in the print-manager table for the first one found.
' pd_PrintPage prints lines from the form's streamToPrint with printFont one page per call, and
' ProcessAuctionPayment opens a modal payment dialog. The XML builders produce DLrequest strings
' whose Option number picks the operation, and FillSearchList copies tbl_DLSDATA rows into the
' search results list. Methods share global state: ProcessingPause and SplashPause around message
' boxes and dialogs, GlobalStringParam for the payment dialog, and SplashProgress for list
' loading.
Imports System.Drawing.Printing
Imports System.Text
Imports System.IO

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    Private Sub LienManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading is True for the whole load and is set back to False only as the last
        ' step, after filling, binding and control visibility are done.
        SubFormLoading = True

        ' The connection string is built from the SQL_ settings before any table is loaded or
        ' bound below; the last argument is passed as False.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        'load comboboxes
        Fill_INVcboFilterEquals()

        ' Billing and web tables are loaded before BindLists so that binding sees filled data; the
        ' web table load gets an empty string argument.
        Load_tbl_BILLING()
        Load_tbl_WS_TOWWEB("")
        BindLists(Me)

        If LoadFromInvoice = True Then
        End If

        ' Only state "CA" keeps the CA menu and search tab; for every other state the search tab
        ' is removed from TPMain, not just hidden, so its controls cannot be reached until the
        ' form is reopened.
        Select Case TowAdminWA.StateName
            Case "CA"
                mnuCA.Visible = True
                TPSearch.Visible = True
            Case Else
                mnuCA.Visible = False
                TPMain.TabPages.Remove(Me.TPSearch)
        End Select

        ' With security on, the load button is enabled only when Security_Impound_Delete is True;
        ' otherwise it keeps its designer setting. With security off it is always enabled.
        If Security_Activate = True Then
            If Security_Impound_Delete = True Then
                INVbtnLoad.Enabled = True
            End If
        Else
            INVbtnLoad.Enabled = True
        End If

        ' The impound list group box caption shows today's date in long form, set once at load.
        INVgbxImpoundList.Text = FormatDateTime(Now, DateFormat.LongDate)

        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Items are cleared first, so calling this again rebuilds the list rather than adding to it; a
    ''' state other than CA, WA or IN leaves the combobox empty.
    ''' </summary>
    Private Sub Fill_INVcboFilterEquals()
        ' load combobox filter options (these are options in the comboboxes)
        Me.INVcboFilterEquals.Items.Clear()

        Select Case TowAdminWA.StateName
            ' Items are plain strings, and "-" separators are added as selectable items too; in
            ' the CA list some texts, such as "*Print REG 668" and "*Set Auction Date", are added
            ' twice.
            Case "CA"
                ' filter by
                Me.INVcboFilterEquals.Items.Add("*Print REG 668")
                Me.INVcboFilterEquals.Items.Add("*Print REG 656")
                Me.INVcboFilterEquals.Items.Add("*Print REG 280")
                Me.INVcboFilterEquals.Items.Add("*Set Auction Date")

                Me.INVcboFilterEquals.Items.Add("Vehicle Value <= $500")
                Me.INVcboFilterEquals.Items.Add("Vehicle Value $501-$4000")
                Me.INVcboFilterEquals.Items.Add("Vehicle Value > $4000")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("*Print INF 1126")
                Me.INVcboFilterEquals.Items.Add("*Print REG 138")
                Me.INVcboFilterEquals.Items.Add("*Print REG 256")
                Me.INVcboFilterEquals.Items.Add("*Print REG 280")
                Me.INVcboFilterEquals.Items.Add("*Print REG 656")
                Me.INVcboFilterEquals.Items.Add("*Print REG 659")
                Me.INVcboFilterEquals.Items.Add("*Print REG 668")
                Me.INVcboFilterEquals.Items.Add("*Print REG 684")
                Me.INVcboFilterEquals.Items.Add("*Print REG 684/686")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("*Post REG 668")
                Me.INVcboFilterEquals.Items.Add("*Contact LSU")
                Me.INVcboFilterEquals.Items.Add("*Notify LSU")
                Me.INVcboFilterEquals.Items.Add("*Set Auction Date")
                Me.INVcboFilterEquals.Items.Add("*Print Advertisement")
                Me.INVcboFilterEquals.Items.Add("*File Court Action")
                Me.INVcboFilterEquals.Items.Add("*Specify Resolution")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("*New")
                Me.INVcboFilterEquals.Items.Add("*REG 656 Returned")
                Me.INVcboFilterEquals.Items.Add("*Auction Date Passed")
                Me.INVcboFilterEquals.Items.Add("*Ready to Dispose")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("Pending DMV/LSU")
                Me.INVcboFilterEquals.Items.Add("Pending Disposal Date")
                Me.INVcboFilterEquals.Items.Add("Pending Court")
                Me.INVcboFilterEquals.Items.Add("Pending Authorization")
            ' WA filter set: starred actions first, then status choices, split by "-" items.
            Case "WA"
                ' filter by
                Me.INVcboFilterEquals.Items.Add("*Print NOVI")
                Me.INVcboFilterEquals.Items.Add("*Print NOCAS")
                Me.INVcboFilterEquals.Items.Add("*Print AVR")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("*Release Date Set")
                Me.INVcboFilterEquals.Items.Add("*Auction Not Set")
                Me.INVcboFilterEquals.Items.Add("*Auction Passed")
                Me.INVcboFilterEquals.Items.Add("*Unknown")
                Me.INVcboFilterEquals.Items.Add("*Missing")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("Pending Abandonment")
                Me.INVcboFilterEquals.Items.Add("Pending AVR")
                Me.INVcboFilterEquals.Items.Add("Pending Auction")
                Me.INVcboFilterEquals.Items.Add("On Hold")
                Me.INVcboFilterEquals.Items.Add("Auctioned")
                Me.INVcboFilterEquals.Items.Add("Released")
            ' IN filter set, in the same starred-then-status layout as the other states.
            Case "IN"
                Me.INVcboFilterEquals.Items.Add("*New")
                Me.INVcboFilterEquals.Items.Add("*Send 322B")
                Me.INVcboFilterEquals.Items.Add("*Request Owner Info")
                Me.INVcboFilterEquals.Items.Add("*Notify Owners")
                Me.INVcboFilterEquals.Items.Add("*Set Auction Date")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("*No Record Found")
                Me.INVcboFilterEquals.Items.Add("*Auction Date Passed")
                Me.INVcboFilterEquals.Items.Add("*Ready to Dispose")
                Me.INVcboFilterEquals.Items.Add("-")

                Me.INVcboFilterEquals.Items.Add("Pending Search")
                Me.INVcboFilterEquals.Items.Add("Pending Response")
                Me.INVcboFilterEquals.Items.Add("Notifications Sent")
                Me.INVcboFilterEquals.Items.Add("Pending Disposal Date")
        End Select

    End Sub

    ''' <summary>
    ''' The report file is sought in three places, in order, and the first one that exists gets the
    ''' print row; if none exists, nothing is queued and the user is told to re-link the file.
    ''' </summary>
    Private Sub PrintDMVReport(ByVal parInvoiceNumber As String, ByVal parSavePrintMGR As Boolean, ByVal parImpoundDate As Date)
        Dim fileSpec As String
        ' First candidate folder comes from AutoNumberGen for the impound date with False as its
        ' second argument.
        Dim NewAutoNumber As String = AutoNumberGen(parImpoundDate, False)

        fileSpec = TAFiles(True, "IMPOUND", "", True, NewAutoNumber) & parInvoiceNumber & "\DMVReport.txt"
        If File.Exists(fileSpec) = True Then
            Try
                ' Queues one copy of type DMVREPORT with NullDate, the same date this form shows
                ' as "NONE" in the search list. When parSavePrintMGR is False, the row stays only
                ' in DS_tbl_PRINT_MGR1 until a caller saves, so several reports can share one
                ' save.
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, parInvoiceNumber, 1, "DMVREPORT", 0)
                If parSavePrintMGR = True Then
                    Save_tbl_PRINT_MGR()
                End If
            Catch ex As Exception
                ' Errors are written to the shared log buffer as three lines and flushed by LogGSB
                ' before the user sees them; the pause flags are raised only while the message box
                ' is open.
                AppendSB(Me.Name.ToString & ": MSC Open")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ' Second candidate: the impound folder with no auto-number argument.
            If File.Exists(TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt") = True Then
                fileSpec = TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt"
                Try
                    DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, parInvoiceNumber, 1, "DMVREPORT", 0)
                    If parSavePrintMGR = True Then
                        Save_tbl_PRINT_MGR()
                    End If
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": MSC Open")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Else
                ' Third candidate replaces NewAutoNumber with TAFilesAutoNumberGen for the same
                ' impound date.
                NewAutoNumber = TAFilesAutoNumberGen(parImpoundDate)
                fileSpec = TAFiles(True, "IMPOUND", "", True, NewAutoNumber) & parInvoiceNumber & "\DMVReport.txt"
                If File.Exists(fileSpec) = True Then
                    Try
                        DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(NullDate, parInvoiceNumber, 1, "DMVREPORT", 0)
                        If parSavePrintMGR = True Then
                            Save_tbl_PRINT_MGR()
                        End If
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": MSC Open")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                    End Try
                Else
                    ' ProcessingPause is held True only while the not-found message is shown, and
                    ' no print row is added in this case.
                    ProcessingPause = True
                    MsgBox("The Tow Administrator could not find the DMV report for invoice " & parInvoiceNumber & ". Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
                    ProcessingPause = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles one page of a PrintDocument: streamToPrint and printFont must be set before printing
    ''' starts, and each call continues reading from where the last call stopped in the same stream.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' Lines per page is margin height divided by font height, kept as a Single: 900 / 18 = 50
        ' lets count run 0 to 49, while 900 / 17.5 = 51.43 lets count run 0 to 51, printing 52
        ' lines.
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
            ' A Nothing line means end of stream and stops the loop before anything is drawn for
            ' it.
            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                Exit Do
            End If
            yPos = topMargin + count *
              printFont.GetHeight(ev.Graphics)
            ev.Graphics.DrawString(line, printFont,
              Brushes.Black, leftMargin, yPos, New StringFormat())
            count += 1
        Loop

        ' If more lines exist, print another page.
        If Not (line Is Nothing) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' The auction name reaches the payment dialog only through GlobalStringParam, which is set
    ''' just before the dialog opens and cleared after it closes; the other three values go to its
    ''' constructor.
    ''' </summary>
    Private Sub ProcessAuctionPayment(ByVal parAuctionName As String, ByVal parInvoiceNumber As String, ByVal parCompanyName As String, ByVal parAmount As String)
        ' Logs the start of the payment step to the shared log buffer.
        AppendSB("Begin Add Auction Payment")

        ProcessingPause = True
        GlobalStringParam = parAuctionName
        ' ShowDialog blocks until the user closes the dialog, with ProcessingPause held True;
        ' Using disposes the dialog form afterwards.
        Using IMPPAYADD As New IMPPaymentsAdd(parInvoiceNumber, parCompanyName, parAmount)
            IMPPAYADD.ShowDialog(Me)
        End Using
        GlobalStringParam = ""
        ProcessingPause = False

    End Sub

#Region " Search DLS by Invoice Number "
    ''' <summary>
    ''' Option 0 request with no other elements. Every builder here starts with Insert at 0 on an
    ''' empty builder, which gives the same result as Append, and places each argument between its
    ''' tags as given.
    ''' </summary>
    Private Function XMLServerStatus() As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("0")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 1 request carrying the user name, client code and password.
    ''' </summary>
    Private Function XMLCreateSession(ByVal parUserName As String, ByVal parClientCode As String, ByVal parPassword As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("1")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<UserName>")
        xmlDoc.Append(parUserName)
        xmlDoc.Append("</UserName>")

        xmlDoc.Append("<ClientCode>")
        xmlDoc.Append(parClientCode)
        xmlDoc.Append("</ClientCode>")

        xmlDoc.Append("<Password>")
        xmlDoc.Append(parPassword)
        xmlDoc.Append("</Password>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 2 request naming only the session to close.
    ''' </summary>
    Private Function XMLCloseSession(ByVal parSessionID As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("2")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 3 request with session, user name and both old and new password.
    ''' </summary>
    Private Function XMLChangePassword(ByVal parSessionID As String, ByVal parUserName As String, ByVal parOldPassword As String, ByVal parNewPassword As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("3")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("<UserName>")
        xmlDoc.Append(parUserName)
        xmlDoc.Append("</UserName>")

        xmlDoc.Append("<OldPassword>")
        xmlDoc.Append(parOldPassword)
        xmlDoc.Append("</OldPassword>")

        xmlDoc.Append("<NewPassword>")
        xmlDoc.Append(parNewPassword)
        xmlDoc.Append("</NewPassword>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 4 request for a search's status by session and search ID; RecordNbr is always sent
    ''' empty.
    ''' </summary>
    Private Function XMLSearchStatus(ByVal parSessionID As String, ByVal parSearchID As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("4")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("<SearchID>")
        xmlDoc.Append(parSearchID)
        xmlDoc.Append("</SearchID>")

        xmlDoc.Append("<RecordNbr>")
        xmlDoc.Append("")
        xmlDoc.Append("</RecordNbr>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 5 request with the same fields as the status request, differing only in the Option
    ''' value.
    ''' </summary>
    Private Function XMLDeleteSearch(ByVal parSessionID As String, ByVal parSearchID As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("5")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("<SearchID>")
        xmlDoc.Append(parSearchID)
        xmlDoc.Append("</SearchID>")

        xmlDoc.Append("<RecordNbr>")
        xmlDoc.Append("")
        xmlDoc.Append("</RecordNbr>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 6 request needing only the session ID.
    ''' </summary>
    Private Function XMLSearchTypes(ByVal parSessionID As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("6")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 7 request; RequestReason is always "99" and History always "0", while search type,
    ''' priority, reference code, VIN, plate and file group come from the caller.
    ''' </summary>
    Private Function XMLVehicleSearch(ByVal parSessionID As String, ByVal parSearchType As String, ByVal parPriority As String, ByVal parRefCode As String, ByVal parVIN As String, ByVal parPlate As String, ByVal parFileGroup As String) As String
        ' Purpose: Search DLS database by Vehicle
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("7")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("<SearchType>")
        xmlDoc.Append(parSearchType)
        xmlDoc.Append("</SearchType>")

        xmlDoc.Append("<Priority>")
        xmlDoc.Append(parPriority)
        xmlDoc.Append("</Priority>")

        xmlDoc.Append("<RequestReason>")
        xmlDoc.Append("99") ' code description -- See Request Reason Codes Table
        xmlDoc.Append("</RequestReason>")

        xmlDoc.Append("<ReferenceCode>")
        xmlDoc.Append(parRefCode)
        xmlDoc.Append("</ReferenceCode>")

        xmlDoc.Append("<VIN>")
        xmlDoc.Append(parVIN)
        xmlDoc.Append("</VIN>")

        xmlDoc.Append("<Plate>")
        xmlDoc.Append(parPlate)
        xmlDoc.Append("</Plate>")

        xmlDoc.Append("<FileGroup>")
        xmlDoc.Append(parFileGroup)
        xmlDoc.Append("</FileGroup>")

        xmlDoc.Append("<History>")
        xmlDoc.Append("0") ' 0-No 1-Yes
        xmlDoc.Append("</History>")

        xmlDoc.Append("<RecordNbr>")
        xmlDoc.Append("")
        xmlDoc.Append("</RecordNbr>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Takes no arguments and returns the same Option 0 request as XMLServerStatus.
    ''' </summary>
    Private Function XMLDriverSearch() As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("0")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function
    ''' <summary>
    ''' Option 9 request by session and search ID, with RecordNbr sent empty like the other search
    ''' requests.
    ''' </summary>
    Private Function XMLDownloadSearch(ByVal parSessionID As String, ByVal parSearchID As String) As String
        Dim xmlDoc As New StringBuilder : xmlDoc.Insert(0, "<DLrequest>")

        xmlDoc.Append("<Option>")
        xmlDoc.Append("9")
        xmlDoc.Append("</Option>")

        xmlDoc.Append("<SessionID>")
        xmlDoc.Append(parSessionID)
        xmlDoc.Append("</SessionID>")

        xmlDoc.Append("<SearchID>")
        xmlDoc.Append(parSearchID)
        xmlDoc.Append("</SearchID>")

        xmlDoc.Append("<RecordNbr>")
        xmlDoc.Append("")
        xmlDoc.Append("</RecordNbr>")

        xmlDoc.Append("</DLrequest>")

        Return xmlDoc.ToString
    End Function

    ''' <summary>
    ''' Rebuilds the search ListView from tbl_DLSDATA; ListView item i is filled from table row i,
    ''' so its subitem positions 1 to 12 follow the column order below.
    ''' </summary>
    Private Sub FillSearchList()
        ' Purpose: Load Search ListView (Updated to new table for DLS Data)

        Dim INTRowCount As Integer = 0
        ' The row count comes from the form's binding manager for tbl_DLSDATA, and rows are then
        ' read from the table by the same index.
        Dim INTTBLRowCount As Integer = Me.BindingContext(DS_DLSData1, "tbl_DLSDATA").Count
        Dim boolContinue As Boolean

        ' More than 500 rows asks before loading: 501 prompts, 500 loads at once. Answering No
        ' leaves the list and any earlier results untouched, since clearing happens only inside
        ' the continue branch.
        If INTTBLRowCount > 500 Then
            If MsgBox("This search will return " & INTTBLRowCount.ToString & " records and will time to load, do you wish to proceed?", MsgBoxStyle.YesNo, "Large Search Result") = MsgBoxResult.Yes Then
                boolContinue = True
            Else
                boolContinue = False
            End If
        Else
            boolContinue = True
        End If

        If boolContinue = True Then

            ' Progress starts at 1 and rises once per row, so with 10 rows the maximum is 12 and
            ' progress ends at 11.
            SplashProgressMax = INTTBLRowCount + 2
            SplashProgress = 1

            ' The list is cleared before filling, and a table with zero rows leaves it empty.
            Me.FNDlvwSearchResults.Items.Clear()
            If INTTBLRowCount > 0 Then
                While INTRowCount < INTTBLRowCount
                    ' The first column is the row ID; SubItems.Add then appends each later column
                    ' in order, so the trailing numbers mark each column's subitem index.
                    Me.FNDlvwSearchResults.Items.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_ROWID.ToString)
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_SEARCHID.ToString) '1
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_INVOICE.ToString) '2
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_PRIORITYTYPE.ToString) '3
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_VIN.ToString) '4
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_LICENSE.ToString) '5
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_MAKE.ToString) '6
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_MODEL.ToString) '7
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_YEAR.ToString) '8
                    Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_PLATETYPE.ToString) '9

                    ' NullDate stands for "no date" in these columns and is shown as "NONE"
                    ' rather than formatted.
                    If DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_DATE_UPLOAD = NullDate Then
                        Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add("NONE") '10
                    Else
                        Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_DATE_UPLOAD, DateFormat.ShortDate))  '10
                    End If
                    If DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_DATE_DOWNLOAD = NullDate Then
                        Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add("NONE") '11
                    Else
                        Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_DATE_DOWNLOAD, DateFormat.ShortDate)) '11
                    End If
                    If DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_DATE_PROCESSED = NullDate Then
                        Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add("NONE")    '12
                    Else
                        Me.FNDlvwSearchResults.Items(INTRowCount).SubItems.Add(FormatDateTime(DS_DLSData1.tbl_DLSDATA(INTRowCount).DLSDATA_DATE_PROCESSED, DateFormat.ShortDate)) '12
                    End If

                    ' The row index and the splash progress advance together, one step per row
                    ' copied.
                    INTRowCount += 1
                    SplashProgress += 1
                End While
            End If

        End If
    End Sub
#End Region

End Class
