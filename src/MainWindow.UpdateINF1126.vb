' Builds California lien work lists for every impound record still in inventory and shows how many
' records fall into each group. It first loads tbl_LIEN_CA rows joined to qry_IMPOUND_INFO into
' DS_Lien_CA1. That load sits inside a retry loop that can wait on a locked database or ask the
' user whether to keep waiting. It then walks the rows already held in
' DS_Inventory1.qry_IMPOUND_INFO and passes each invoice's lien fields to CA_LienStatus to get a
' status code. It sorts the invoice into three quoted SQL lists and several pipe-delimited print
' lists, all class fields, and writes the three group counts to the main labels. The DBLocked
' flags, DBLockedPause, ProcessingPause and SplashPause are class state shared with whatever else
' reads them.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region

#Region " Code - INF1126 Auto Update "

    ''' <summary>
    ''' The load must finish, or be abandoned, before the evaluation runs. The evaluation only reads
    ''' DS_Lien_CA1 and DS_Inventory1 and never writes back to the database. Its results are the
    ''' list fields and the three label texts.
    ''' </summary>
    Private Sub UpdateINF1126()   'Evaluates the lien status of every inventory record that is not removed from inventory.
        AppendSB("Begin INF 1126")

        AppendSB("Begin REG 6xx")

        AppendSB("Begin Other Actions")

        ' Access stores Yes/No columns that compare to FALSE, while SQL Server bit columns compare
        ' to 0. Any database type other than "SQL" gets the Access form. Every branch orders rows
        ' by INVOICE_NUMBER.
        Select Case SQL_DatabaseType
            Case "MDE"
                OleDbSelectCommand16.CommandText = "SELECT " & FieldList_tbl_LIEN_CA_FQCN() & " " & _
                        "FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_CA.CA_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER " & _
                        "WHERE (REMOVE_INVENTORY = FALSE) ORDER BY INVOICE_NUMBER ASC"
            Case "SQL"
                OleDbSelectCommand16.CommandText = "SELECT " & FieldList_tbl_LIEN_CA_FQCN() & " " & _
                        "FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_CA.CA_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER " & _
                        "WHERE (REMOVE_INVENTORY = 0) ORDER BY INVOICE_NUMBER ASC"
            Case Else
                OleDbSelectCommand16.CommandText = "SELECT " & FieldList_tbl_LIEN_CA_FQCN() & " " & _
                        "FROM tbl_LIEN_CA INNER JOIN qry_IMPOUND_INFO ON tbl_LIEN_CA.CA_INVOICE_NUMBER = qry_IMPOUND_INFO.INVOICE_NUMBER " & _
                        "WHERE (REMOVE_INVENTORY = FALSE) ORDER BY INVOICE_NUMBER ASC"
        End Select

        Try
            ' Cleared first so that rows from an earlier run cannot mix with this load.
            DS_Lien_CA1.Clear()
            ' Arms the retry state. DBLocked = True lets the loop start. DBLockedProceed stays
            ' True unless the user gives up or a non-lock error occurs, and the evaluation below
            ' depends on it.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' Each pass makes one fill attempt. The loop ends on success, when the user declines
            ' to wait, or on an error that DBException does not classify as a lock.
            While DBLocked = True
                Try
                    Try
                        ' Opens the connection only when it is closed. The Finally below closes it
                        ' after every attempt, so each pass reopens it.
                        If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                        DA_Lien_CA.Fill(DS_Lien_CA1)
                        ' A nonzero retry count means at least one earlier attempt hit a lock, so
                        ' the recovery is logged.
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        ' Messages that DBException returns True for take the wait-and-retry path.
                        ' Any other error is logged and ends the loop as a failure.
                        If DBException(ex.Message.ToString) = True Then
                            ' The count runs from 0, so the first five lock failures show "Retry 1
                            ' of 5" through "Retry 5 of 5". The sixth failure finds DBLockedRetry
                            ' = 5 and asks the user.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ' Both pause flags stay raised while the modal prompt is open and
                                ' are lowered again once it is answered.
                                ProcessingPause = True
                                SplashPause = True
                                ' Answering No stops the loop and marks the load as failed. The
                                ' labels then show X instead of counts.
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                    AppendSB("No")
                                    DBLockedProceed = False
                                    DBLocked = False
                                    DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                ' The count is reset whichever answer is given. Answering Yes
                                ' therefore grants another full round of five retries.
                                DBLockedRetry = 0
                                SplashPause = False
                                ProcessingPause = False
                            End If
                            ' Skipped after a No, so declining does not log a retry or wait on the
                            ' pause flag.
                            If DBLockedProceed = True Then
                                ' Reports DBLockedRetry + 1 before the increment. A count of 0 is
                                ' shown as retry 1.
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry = DBLockedRetry + 1
                                ' Holds here for as long as DBLockedPause is True. The next fill
                                ' attempt runs only after that flag has been cleared outside this
                                ' loop.
                                While DBLockedPause = True
                                End While
                                ' Raises the flag again so the next lock failure waits once more.
                                DBLockedPause = True
                            End If
                        Else
                            ' Non-lock failures are written to the status log with the method
                            ' name, message and stack, then saved through LogGSB.
                            AppendSB(Name.ToString & ": UpdateINF1126 (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Finally
                    ' Closes the connection after every attempt, successful or not, so it is never
                    ' left open between retries or after the loop.
                    oConnTowAdmin.Close()
                End Try
            End While
            ' Returns the lock flags to their armed values for the next use. DBLockedProceed is
            ' left alone because the evaluation below reads it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Catches errors raised outside the inner handler, such as from the Clear or the
            ' Close. This path does not change DBLockedProceed, so the evaluation still runs on
            ' whatever DS_Lien_CA1 holds.
            AppendSB(Name.ToString & ": UpdateINF1126 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            ' Shows the full message and stack to the user. The pause flags are raised around it
            ' just as around the lock prompt.
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The evaluation runs only if the load was not abandoned. Otherwise all three labels show
        ' X.
        If DBLockedProceed = True Then       'Evaluate the inventory and build the INF 1126 lists.
            ' Group 1 counts codes 101, 201 and 301, and group 2 counts 105, 208 and 314. Group 3
            ' counts the other listed codes, including 0. Each counter always equals the number of
            ' entries in its matching Lien_INList.
            Dim UpdateCounter1 As Integer = 0      '101, 201, 301
            Dim UpdateCounter2 As Integer = 0      '105, 208, 314
            Dim UpdateCounter3 As Integer = 0      'All other counted statuses

            Dim AuctionDateTemp As Date            'Absorb the value, keep in SQL formatting.

            ' Lists and counters are reset only inside this check. With no inventory rows, the
            ' labels show 0 while the list fields keep their previous contents.
            If BindingContext(DS_Inventory1, "qry_IMPOUND_INFO").Count > 0 Then            'Makes sure there is at least one record in the qry_IMPOUND_INFO Data Table.
                Dim Counter As Integer = 0
                ' The row count is read once. The loop addresses rows by index through the typed
                ' table and moves the binding Position in step with Counter.
                Dim Counter_Max As Integer = BindingContext(DS_Inventory1, "qry_IMPOUND_INFO").Count
                Dim SQLInvNo As String
                Dim LienStatusTemp As Integer
                BindingContext(DS_Inventory1, "qry_IMPOUND_INFO").Position = Counter      'Reposition binding to start of list.
                'Default INF 1126 List Variables to BLANK.
                Lien_INList1 = ""
                ' Every list starts empty on each run so that it is rebuilt from scratch rather
                ' than appended to.
                Lien_INList2 = ""
                Lien_INList3 = ""
                ' The PrintList fields use a different format from the Lien_INList fields.
                ' Invoices are joined with "|" and have no quotes, for example A1|B2.
                PrintList_CA_1126 = ""
                PrintList_CA_684 = ""
                PrintList_CA_686 = ""
                PrintList_CA_659 = ""
                PrintList_CA_256 = ""
                PrintList_CA_668 = ""
                PrintList_CA_656 = ""
                PrintList_CA_280 = ""

                While Counter < Counter_Max
                    ' Keys the lien lookup. The same prepared value is quoted into each Select
                    ' filter and stored in the lists.
                    SQLInvNo = SQLStringPrepSQL(DS_Inventory1.qry_IMPOUND_INFO(Counter).INVOICE_NUMBER.ToString)      'Convert the current InvoiceNumber to a SQL friendly value. Use it to find records in tbl_LIEN_CA.
                    AuctionDateTemp = DS_Inventory1.qry_IMPOUND_INFO(Counter).AUCTION_DATE
                    'Figure out CA_LienStatus variable for CA
                    If DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'").Length > 0 Then      'If there is a record in the tbl_LIEN_CA then....
                        ' Runs only when a lien row exists for the invoice. Inventory without one
                        ' is never counted or listed. If several rows match, the first is used.
                        ' Each lien field goes through a fresh Select, then CDate or CBool,
                        ' together with the salvage value and the auction date.
                        LienStatusTemp = CA_LienStatus(CDbl(DS_Inventory1.qry_IMPOUND_INFO(Counter).SALVAGE_VALUE.ToString),
                                                       SQLInvNo,
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_INF1126_PRINT")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_INF1126_RETURN")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_STOP")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_LSU_CONTACTED")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_STOP_CLEARED")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_DMV_RECORD")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_REG6xx_PRINT")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_LIEN_SALE_APPROVED")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_LSA_DATE")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_ADVERTISE_DATE")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPPOSITION")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPPOSITION_DATE")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_COURT_ACTION_FILED")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_COURT_FILE_DATE")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPPOSITION_CLEARED")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPP_CLEAR_DATE")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPP_CLEAR_RELEASE")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPP_CLEAR_COURT")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPP_CLEAR_CVC22851")),
                                                       CBool(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPP_REQUEST_LS")),
                                                       CDate(DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & SQLInvNo & "'")(0)("CA_OPP_REQUEST_LS_DATE")),
                                                       AuctionDateTemp)
                        ' Each code adds the invoice to at most one Lien_INList and to zero, one
                        ' or two print lists. Codes not named in any Case are ignored entirely. In
                        ' the Lien_INList fields, the first entry gives "'A1'" and the second
                        ' makes "'A1', 'B2'", a form ready for a SQL IN clause.
                        Select Case LienStatusTemp
                            Case 101      'Past Auction Date, SV is Over, Lien Sale is Approved
                                UpdateCounter1 += 1
                                If Lien_INList1 = "" Then
                                    Lien_INList1 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList1 = Lien_INList1 & ", '" & SQLInvNo & "'"
                                End If
                                ' Codes 101 and 201 share the 1126 print list.
                                If PrintList_CA_1126 = "" Then
                                    PrintList_CA_1126 = SQLInvNo
                                Else
                                    PrintList_CA_1126 = PrintList_CA_1126 & "|" & SQLInvNo
                                End If
                            Case 201      'Past Auction Date, SV is Over, NO Lien Sale
                                UpdateCounter1 += 1
                                If Lien_INList1 = "" Then
                                    Lien_INList1 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList1 = Lien_INList1 & ", '" & SQLInvNo & "'"
                                End If
                                If PrintList_CA_1126 = "" Then
                                    PrintList_CA_1126 = SQLInvNo
                                Else
                                    PrintList_CA_1126 = PrintList_CA_1126 & "|" & SQLInvNo
                                End If
                            ' Counted with 101 and 201, but printed on the 656 list instead of the
                            ' 1126 list.
                            Case 301      'Lost CVC 22851 hearing
                                UpdateCounter1 += 1
                                If Lien_INList1 = "" Then
                                    Lien_INList1 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList1 = Lien_INList1 & ", '" & SQLInvNo & "'"
                                End If
                                If PrintList_CA_656 = "" Then
                                    PrintList_CA_656 = SQLInvNo
                                Else
                                    PrintList_CA_656 = PrintList_CA_656 & "|" & SQLInvNo
                                End If
                            ' Code 105 goes to the 684 print list, which code 103 also feeds
                            ' below.
                            Case 105      'Past Auction Date, SV is UNDER, Lien Sale is Approved
                                UpdateCounter2 += 1
                                If Lien_INList2 = "" Then
                                    Lien_INList2 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList2 = Lien_INList2 & ", '" & SQLInvNo & "'"
                                End If
                                If PrintList_CA_684 = "" Then
                                    PrintList_CA_684 = SQLInvNo
                                Else
                                    PrintList_CA_684 = PrintList_CA_684 & "|" & SQLInvNo
                                End If
                            ' Code 208 is the only code that feeds the 668 print list.
                            Case 208      'CVC 22851 hearing not over
                                UpdateCounter2 += 1
                                If Lien_INList2 = "" Then
                                    Lien_INList2 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList2 = Lien_INList2 & ", '" & SQLInvNo & "'"
                                End If
                                If PrintList_CA_668 = "" Then
                                    PrintList_CA_668 = SQLInvNo
                                Else
                                    PrintList_CA_668 = PrintList_CA_668 & "|" & SQLInvNo
                                End If
                            ' Code 314 is the only code that feeds the 280 print list.
                            Case 314      '22851 Request Lien Sale
                                UpdateCounter2 += 1
                                If Lien_INList2 = "" Then
                                    Lien_INList2 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList2 = Lien_INList2 & ", '" & SQLInvNo & "'"
                                End If
                                If PrintList_CA_280 = "" Then
                                    PrintList_CA_280 = SQLInvNo
                                Else
                                    PrintList_CA_280 = PrintList_CA_280 & "|" & SQLInvNo
                                End If
                            ' Counted in group 3 but added to no print list.
                            Case 0      'Is tbl_LIEN_CA record but 1126 was not printed
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            ' Code 103 is the only code added to two print lists, 684 and 686. As
                            ' a result, 684 holds both 103 and 105 invoices.
                            Case 103      'Past Auction Date, SV is UNDER, NO Lien Sale
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                                If PrintList_CA_684 = "" Then
                                    PrintList_CA_684 = SQLInvNo
                                Else
                                    PrintList_CA_684 = PrintList_CA_684 & "|" & SQLInvNo
                                End If
                                If PrintList_CA_686 = "" Then
                                    PrintList_CA_686 = SQLInvNo
                                Else
                                    PrintList_CA_686 = PrintList_CA_686 & "|" & SQLInvNo
                                End If
                            ' From here through 319, every code only adds to group 3 and
                            ' Lien_INList3, with no print list.
                            Case 108      'CA OPP REQUEST LIEN SALE received before Auction Date
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 107      'CA Opposition Filed Before Auction Date
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 104      'Get reminder for Lien Sale Approval
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 116      'Stop Cleared before Lien Sale 10 day deadline.
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 203      'Health & Safety
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 205      '205 Add DMV Record
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 206      '206
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 210      '210
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 219      '219
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 221      'CA OPP NO COURT Release Received
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 303      'INF 1126 STOP NOT CLEARED
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 304      'Notice 1126 CA OPP NO CLEAR RELEASE, RECEIVED LSU
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 305      'NOTICE 1126, CA OPP NO CLEAR NO RELEASE, RECEIVED LSU
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 316      'LSU FORM SENT, NO STOP CLEARED
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            Case 319      'LSU FORM SENT, STOP CLEARED
                                UpdateCounter3 += 1
                                If Lien_INList3 = "" Then
                                    Lien_INList3 = "'" & SQLInvNo & "'"
                                Else
                                    Lien_INList3 = Lien_INList3 & ", '" & SQLInvNo & "'"
                                End If
                            ' These codes are not counted and go into no Lien_INList. They only
                            ' add the invoice to the 659 print list.
                            Case 112, 214, 309      '112 No Lien Sale   '214 NO Lien Sale 105 or 108 or 109 not needed.    '309 does not require Lien Sale
                                If PrintList_CA_659 = "" Then
                                    PrintList_CA_659 = SQLInvNo
                                Else
                                    PrintList_CA_659 = PrintList_CA_659 & "|" & SQLInvNo
                                End If
                            ' Not counted either. These codes only feed the 256 print list.
                            Case 114, 216, 311      '114 Stop Cleared   '216 Stop Cleared   '311 Release Received.
                                If PrintList_CA_256 = "" Then
                                    PrintList_CA_256 = SQLInvNo
                                Else
                                    PrintList_CA_256 = PrintList_CA_256 & "|" & SQLInvNo
                                End If
                        End Select
                    End If
                    ' Advances both the index and the binding. When Counter reaches Counter_Max
                    ' the loop ends.
                    Counter = Counter + 1
                    BindingContext(DS_Inventory1, "qry_IMPOUND_INFO").Position = Counter
                End While
            End If

            ' Shows the three group counts. For example, two 101 invoices and one 301 invoice show
            ' 3 in MAINlblNOIDue.
            MAINlblNOIDue.Text = CStr(UpdateCounter1)
            MAINlblAVRDue.Text = CStr(UpdateCounter2)
            MAINlblNOCASDue.Text = CStr(UpdateCounter3)
        Else
            ' X marks that the lien data could not be loaded, as distinct from a real count of
            ' zero.
            MAINlblNOIDue.Text = "X"
            MAINlblAVRDue.Text = "X"
            MAINlblNOCASDue.Text = "X"
        End If

        ' Logged on every path, including after a failed load.
        AppendSB("End INF 1126")
    End Sub

#End Region


End Class
