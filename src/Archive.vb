' Archive form: on load it checks the security flags, asks the user to confirm, and for the "MDE"
' database type creates TowAdmin_Archive.mde beside TowAdmin.mde if it does not exist yet. The
' search button turns the chosen criteria and invoice type into a loader call and fills the
' invoice list. Both handlers wrap their work in the shared XProcessCount counter and WorkingBit
' flag. Only the caller that brings the count to 1 starts a ClassXProcessing, and only the one
' that returns it to 0 clears WorkingBit and releases it. Every MsgBox is preceded by setting
' ProcessingPause and followed by clearing it and a one-second sleep.
Imports System.Data.OleDb
Partial Public Class Archive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three gates in order (permission, confirmation, archive file creation) and closes the
    ''' form at the end if any gate leaves IsOkToArchive False.
    ''' </summary>
    Private Sub Archive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WorkingBit = True
        ' Nesting counter: if another handler already holds the count at 1, this makes it 2, the
        ' If below is skipped, and no second progress object is started.
        XProcessCount = XProcessCount + 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Clamps a count that had drifted to zero or below back to 1 before starting the
            ' progress display at 1 of 100.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If

        ' Each branch below assigns this explicitly, so False here only matters as a starting
        ' value.
        Dim IsOkToArchive As Boolean = False
        ' With security off, archiving is always allowed. With advanced security, Security_Level
        ' must be 6 or more (5 is refused). Otherwise the Security_Configuration_Delete flag
        ' decides.
        If Security_Activate = True Then
            If Security_Advanced = True Then
                If Security_Level < 6 Then
                    ProcessingPause = True
                    MsgBox("Computer Administrator and Level 6 permissions required to archive data.", MsgBoxStyle.OkOnly, "Archive Data")
                    ProcessingPause = False
                    System.Threading.Thread.Sleep(1000)
                    IsOkToArchive = False
                Else
                    IsOkToArchive = True
                End If
            Else
                If Security_Configuration_Delete = False Then
                    ProcessingPause = True
                    MsgBox("Computer Administrator and 'Delete Configuration' permissions required to archive data.", MsgBoxStyle.OkOnly, "Archive Data")
                    ProcessingPause = False
                    System.Threading.Thread.Sleep(1000)
                    IsOkToArchive = False
                Else
                    IsOkToArchive = True
                End If
            End If
        Else
            IsOkToArchive = True
        End If

        If IsOkToArchive = True Then
            ProcessingPause = True
            ' Answering No falls to the Else branch near the end, which clears IsOkToArchive so
            ' the form closes.
            If MsgBox("It is HIGHLY RECOMMENDED that you perform a full backup before attempting to archive data and keep the backup as a part of your permanent records." & vbCrLf & vbCrLf & "Do you still wish to proceed?", MsgBoxStyle.YesNo, "Archive Data") = MsgBoxResult.Yes Then
                ProcessingPause = False
                System.Threading.Thread.Sleep(1000)
                ' Connection string is built with the final argument False, the same value the
                ' search uses when chkUnArchive is unchecked.
                KeepDBConnectionOpen = False
                OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
                ' Only the MDE type touches files; it sets SQL_Delete to "*", while every other
                ' database type gets an empty SQL_Delete and no file work.
                If SQL_DatabaseType = "MDE" Then
                    SQL_Delete = "*"
                    Try
                        ' An existing archive file is reused as is; creation and data clearing
                        ' happen only when the file is missing.
                        If System.IO.File.Exists(DBLocation & "\TowAdmin_Archive.mde") Then
                            ' Dont need to do anything
                        Else
                            AppendSB("Create Archive Database")
                            ' Copies the whole main database file. Any I/O or permission failure
                            ' here jumps to the outer Catch, which reports it as a creation
                            ' failure.
                            System.IO.File.Copy(DBLocation & "\TowAdmin.mde", DBLocation & "\TowAdmin_Archive.mde")

                            ' If clearing the copied data fails, the copy is deleted. Otherwise
                            ' the existence check above would skip creation on every later load
                            ' and keep the uncleared copy.
                            Dim XRet As Boolean = ClearInitialData()
                            If XRet = False Then
                                chkTerms.Enabled = False
                                lnkTerms.Enabled = False
                                AppendSB(Me.Name.ToString & ": Data Not Cleared")
                                ProcessingPause = True
                                SplashPause = True
                                MsgBox("There was an error in creating the Achive Database, please contact TALVETIA for assistance", MsgBoxStyle.OkOnly, "Archive Data")
                                SplashPause = False
                                ProcessingPause = False
                                System.Threading.Thread.Sleep(1000)
                                ' Nested Try so that a failure to delete the bad copy is logged
                                ' and reported separately instead of reaching the outer Catch.
                                Try
                                    System.IO.File.Delete(DBLocation & "\TowAdmin_Archive.mde")
                                Catch ex As Exception
                                    chkTerms.Enabled = False
                                    lnkTerms.Enabled = False
                                    AppendSB(Me.Name.ToString & ": Delete Failed Archive")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    ProcessingPause = True
                                    SplashPause = True
                                    MsgBox("The failed Achive Database could not removed, you may not have sufficient permissions to use this feature: Administrator level permissions required.", MsgBoxStyle.OkOnly, "Archive Data")
                                    SplashPause = False
                                    ProcessingPause = False
                                    System.Threading.Thread.Sleep(1000)
                                End Try
                            Else
                                AppendSB("Archive Database Created")
                                ProcessingPause = True
                                MsgBox("Archive Database Created", MsgBoxStyle.OkOnly, "Archive Data")
                                ProcessingPause = False
                                System.Threading.Thread.Sleep(1000)
                            End If
                        End If

                    Catch ex As Exception
                        ' Outer failure path: disables the terms controls, logs the form name,
                        ' message and stack, then tells the user.
                        chkTerms.Enabled = False
                        lnkTerms.Enabled = False
                        AppendSB(Me.Name.ToString & ": Load Archive")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("The Achive Database could not be created, you may not have sufficient permissions to use this feature: Administrator level permissions required.", MsgBoxStyle.OkOnly, "Archive Data")
                        SplashPause = False
                        ProcessingPause = False
                        System.Threading.Thread.Sleep(1000)
                    Finally
                        ' Runs whether creation was skipped, succeeded or failed, so the
                        ' connection ends closed on every MDE path.
                        OleDbConnection1.Close()
                    End Try
                Else
                    SQL_Delete = ""
                End If
            Else
                IsOkToArchive = False
                ProcessingPause = False
                System.Threading.Thread.Sleep(1000)
            End If
        Else
            IsOkToArchive = False
        End If

        If IsOkToArchive = False Then
            ' Closing from within Load happens after all messages have been shown; the counter
            ' cleanup below still runs.
            Me.Close()
        End If

        ' Only the handler that brings the count back to 0 clears WorkingBit and drops the
        ' progress object before forcing a collection.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Validates the criteria radio buttons, picks a query builder for the invoice type, then loads
    ''' the matching table and fills the list. Any failed validation sets DoSearch False and skips
    ''' loading.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XProcess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcess.Start()
        End If
        AppendSB("Archive Invoices  - Impound Invoices")
        Dim SQL_Invoice As String
        Dim DoSearch As Boolean
        SQL_Invoice = ""
        Dim IsNotForArchive As Boolean
        ' A checked chkUnArchive switches the connection string's final argument to True;
        ' unchecked uses False, as the Load handler does.
        If chkUnArchive.Checked = False Then
            IsNotForArchive = False
        Else
            IsNotForArchive = True
        End If

        If IsNotForArchive = False Then
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        Else
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, True)
        End If
        If radCriteriaInvoice.Checked Then
            ' An empty invoice number stops the search; no other format check is made here.
            If txtInvoice.Text = "" Then
                DoSearch = False
                ProcessingPause = True
                MsgBox("Invoice Number is blank", MsgBoxStyle.OkOnly, "Archive Invoices")
                ProcessingPause = False
                System.Threading.Thread.Sleep(1000)
            Else
                If radOptionImpound.Checked Then
                    SQL_Invoice = SQL_InvoiceNumber_tbl_IMPOUNDS(txtInvoice.Text)
                    DoSearch = True
                ElseIf radOptionStdTow.Checked Then
                    SQL_Invoice = SQL_InvoiceNumber_tbl_TRANSPORTS(txtInvoice.Text)
                    DoSearch = True
                ElseIf radOptionDispatch.Checked Then
                    SQL_Invoice = SQL_CallNumber_tbl_DISPATCH(txtInvoice.Text)
                    DoSearch = True
                Else
                    DoSearch = False
                    ProcessingPause = True
                    MsgBox("Please select an invoice type", MsgBoxStyle.OkOnly, "Archive Invoices")
                    ProcessingPause = False
                    System.Threading.Thread.Sleep(1000)
                End If
            End If
        ElseIf radCriteriaDateRange.Checked Then
            ' Cleared before the range builder runs; in the invoice-number branch it is not reset
            ' in this method and keeps whatever value it already holds.
            SQLWhereClause = ""
            ' DatePart returns an Integer stored as a String. The later "< 10" test converts it
            ' back to a number. For example, day 7 becomes "07", day 15 stays "15", and the year
            ' is never padded.
            Dim StartDay As String = DatePart(DateInterval.Day, dtpStart.Value)
            Dim StartMonth As String = DatePart(DateInterval.Month, dtpStart.Value)
            Dim StartYear As String = DatePart(DateInterval.Year, dtpStart.Value)
            Dim EndDay As String = DatePart(DateInterval.Day, dtpEnd.Value)
            Dim EndMonth As String = DatePart(DateInterval.Month, dtpEnd.Value)
            Dim EndYear As String = DatePart(DateInterval.Year, dtpEnd.Value)
            If StartDay < 10 Then StartDay = "0" & StartDay
            If StartMonth < 10 Then StartMonth = "0" & StartMonth
            If EndDay < 10 Then EndDay = "0" & EndDay
            If EndMonth < 10 Then EndMonth = "0" & EndMonth

            If radOptionImpound.Checked Then
                SQL_Invoice = SQL_DateRange_tbl_IMPOUND(StartDay, StartMonth, StartYear, EndDay, EndMonth, EndYear, "")
                DoSearch = True
            ElseIf radOptionStdTow.Checked Then
                SQL_Invoice = SQL_DateRange_tbl_TRANSPORTS(StartDay, StartMonth, StartYear, EndDay, EndMonth, EndYear, "")
                DoSearch = True
            ElseIf radOptionDispatch.Checked Then
                SQL_Invoice = SQL_DateRange_tbl_DISPATCH(StartDay, StartMonth, StartYear, EndDay, EndMonth, EndYear, "")
                DoSearch = True
            Else
                DoSearch = False
                ProcessingPause = True
                MsgBox("Please select an invoice type", MsgBoxStyle.OkOnly, "Archive Invoices")
                ProcessingPause = False
                System.Threading.Thread.Sleep(1000)
            End If
        ElseIf radCriteriaNoDate.Checked Then
            SQLWhereClause = ""
            ' Fixed range: start day "01", month "01", year "1900"; end day "02", month "01", year
            ' "1901" after the padding below. It goes through the same builders as a real date
            ' range.
            Dim StartDay As String = 1
            Dim StartMonth As String = 1
            Dim StartYear As String = 1900
            Dim EndDay As String = 2
            Dim EndMonth As String = 1
            Dim EndYear As String = 1901
            If StartDay < 10 Then StartDay = "0" & StartDay
            If StartMonth < 10 Then StartMonth = "0" & StartMonth
            If EndDay < 10 Then EndDay = "0" & EndDay
            If EndMonth < 10 Then EndMonth = "0" & EndMonth


            If radOptionImpound.Checked Then
                SQL_Invoice = SQL_DateRange_tbl_IMPOUND(StartDay, StartMonth, StartYear, EndDay, EndMonth, EndYear, "")
                DoSearch = True
            ElseIf radOptionStdTow.Checked Then
                SQL_Invoice = SQL_DateRange_tbl_TRANSPORTS(StartDay, StartMonth, StartYear, EndDay, EndMonth, EndYear, "")
                DoSearch = True
            ElseIf radOptionDispatch.Checked Then
                SQL_Invoice = SQL_DateRange_tbl_DISPATCH(StartDay, StartMonth, StartYear, EndDay, EndMonth, EndYear, "")
                DoSearch = True
            Else
                DoSearch = False
                ProcessingPause = True
                MsgBox("Please select an invoice type", MsgBoxStyle.OkOnly, "Archive Invoices")
                ProcessingPause = False
                System.Threading.Thread.Sleep(1000)
            End If
        Else
            ' Reached when none of the three criteria radio buttons is checked.
            DoSearch = False
            ProcessingPause = True
            MsgBox("Choose a Selection Crtieria", MsgBoxStyle.OkOnly, "Archive Invoices")
            ProcessingPause = False
            System.Threading.Thread.Sleep(1000)
        End If

        If DoSearch = True Then
            Dim I As Integer = 0
            ' Prefixes " WHERE " to whatever SQLWhereClause holds at this point; if it is still
            ' empty, the loader receives just " WHERE ".
            SQLWhereClause = " WHERE " & SQLWhereClause
            If radOptionImpound.Checked Then
                ' All three loaders get the same second argument, 1.
                Load_tbl_IMPOUNDS(SQLWhereClause, 1)
                ' Only "CA" and "IN" copy StateSQL into their lien adapter's select command. "FL",
                ' "TX", "WA" and any other state leave the adapters unchanged.
                Select Case TowAdminWA.StateName
                    Case "FL"
                    Case "TX"
                    Case "WA"
                    Case "CA"
                        DA_tbl_LIEN_CA.SelectCommand.CommandText = StateSQL
                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                End Select
                ' The list is filled with a three-letter type code: "IMP" for impounds, "STD" for
                ' standard tows, "DSP" for dispatch.
                Fill_lvwInvoiceList("IMP")

                AppendSB("End Impound Date Range")
            ElseIf radOptionStdTow.Checked Then
                Load_tbl_TRANSPORTS(SQLWhereClause, 1)
                Fill_lvwInvoiceList("STD")

                AppendSB("End Standard Tow Date Range")
            ElseIf radOptionDispatch.Checked Then
                Load_tbl_DISPATCH(SQLWhereClause, 1)
                Fill_lvwInvoiceList("DSP")

                AppendSB("End Dispatch Date Range")
            End If
        End If
        ' Reset after every click, including clicks stopped by validation, so the button always
        ' offers "Check All" for the current list.
        btnCheckAll.Text = "Check All"
        ' Logs on every path through the handler, after any search or validation message.
        LogGSB()
        XProcessCount = XProcessCount - 1
        ' Mirrors the Load handler: cleanup runs only when this was the outermost handler in
        ' progress.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcess = Nothing
            GC.Collect()
        End If
    End Sub

End Class
