' Collects print jobs (quantity, invoice, report label, NOW or LATER) into a pending list view,
' then writes them all as rows of tbl_PRINT_MGR in one save before closing the form. Load sets the
' connection string, pre-fills the invoice from IMPSQLCriteria and fills the report list by
' StateName. btnAdd validates the inputs and appends one list row; btnSubmit turns each list row
' into a dataset row and calls Save_tbl_PRINT_MGR, which retries while the database reports a
' lock. Shared globals carry state: XProcessCount nests busy periods, ProcessingPause brackets
' every message box, and DBLockedFail tells btnSubmit whether the save failed.
Option Explicit On

Public Partial Class LienFormPrinting
    ''' <summary>
    ''' SubFormLoading stays True until setup ends, so the TextChanged and CheckedChanged handlers
    ''' below do not change AcceptButton while the controls are being filled.
    ''' </summary>
    Private Sub LienFormPrinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount works as a nesting counter: only the outermost caller, the one that brings
        ' it to 1, resets SplashProgress and starts xProcess. For example, if another routine
        ' already holds the count at 1, this makes it 2, Start is skipped, and the decrement below
        ' returns it to 1 with WorkingBit still set.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' Must be set before any save, because Save_tbl_PRINT_MGR opens OleDbConnection1 with this
        ' string.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' Only a default; btnAdd reads whatever the textbox holds at click time.
        txtInvoiceNumber.Text = IMPSQLCriteria

        FillReportList()

        ' Mirrors the increment above; the clamp to 0 keeps an unbalanced count from going
        ' negative.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

        SubFormLoading = False
        NoEvents = False
    End Sub

    ''' <summary>
    ''' Clears the list and adds a fixed set of labels for StateName. FL, TX and any unlisted state
    ''' leave it empty, so btnAdd then rejects an empty selection. The chosen label is copied
    ''' verbatim into the queue and then into the table row, so renaming a label changes the stored
    ''' value.
    ''' </summary>
    Private Sub FillReportList()
        cboReportType.Items.Clear()
        Select Case StateName
            Case "CA"
                'California
                cboReportType.Items.Add("INF 1126")
                cboReportType.Items.Add("INF 70")

                cboReportType.Items.Add("REG 168")
                cboReportType.Items.Add("REG 168A")
                cboReportType.Items.Add("REG 256")
                cboReportType.Items.Add("REG 280")
                cboReportType.Items.Add("REG 656")
                cboReportType.Items.Add("REG 659")
                cboReportType.Items.Add("REG 668")
                cboReportType.Items.Add("REG 684")
                cboReportType.Items.Add("REG 686")
            Case "FL"
                'Florida
            Case "IN"
                'Indiana
                cboReportType.Items.Add("IMPOUND NOTICE - RO")
                cboReportType.Items.Add("IMPOUND NOTICE - LO")
                cboReportType.Items.Add("IMPOUND NOTICE - BLANK")
                cboReportType.Items.Add("AUCTION NOTICE - RO")
                cboReportType.Items.Add("AUCTION NOTICE - LO")
                cboReportType.Items.Add("AUCTION NOTICE - BLANK")
                cboReportType.Items.Add("SALES CERTIFICATE")
                cboReportType.Items.Add("AFFIDAVIT OF POLICE OFFICER")
            Case "OR"
                'Oregon
                cboReportType.Items.Add("CLAIM OF POSSESSORY LIEN")
                cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-520")
                cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-6605")
                cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-519")
                cboReportType.Items.Add("POSSESSORY LIEN FORECLOSURE: 735-6604")
                cboReportType.Items.Add("NOTICE OF SALE OR TRANSFER: 735-6890")
                cboReportType.Items.Add("NOTICE OF LIEN FORECLOSURE: 735-6890A")
                cboReportType.Items.Add("VEHICLE BILL OF SALE: 735-501")
                cboReportType.Items.Add("ABANDONED VEHICLE CERTIFICATE: 735-271")
            Case "TX"
                'Texas
            Case "WA"
                'Washington State
                cboReportType.Items.Add("AVR")
                cboReportType.Items.Add("AVR (INFO ONLY)")
                cboReportType.Items.Add("AVR (INFO / LASER)")
                cboReportType.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST")
                cboReportType.Items.Add("IMPOUNDED VEHICLE HEARING REQUEST (KING)")
                cboReportType.Items.Add("NOTICE OF CUSTODY AND SALE")
                cboReportType.Items.Add("NOTICE OF RIGHT OF REDEMPTION")
                cboReportType.Items.Add("NOTICE OF VEHICLE IMPOUND")
                cboReportType.Items.Add("REPORT OF SURPLUS FUNDS")
                cboReportType.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT")
                cboReportType.Items.Add("UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)")
            Case Else
                'Default
        End Select

    End Sub

    ''' <summary>
    ''' Each check runs only while Cont is still True, so the first failure shows its one message
    ''' and all later stages are skipped.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim Cont As Boolean = False
        Dim Invoice As String = ""
        Dim ReportType As String = ""
        Dim ReportNow As String = ""
        Dim VarQTY As Integer

        If txtInvoiceNumber.Text <> "" Then
            Invoice = txtInvoiceNumber.Text
            Cont = True
        Else
            ProcessingPause = True
            MsgBox("Invoice Number cannot be blank, please enter an Invoice Number.", vbOKOnly, "Add Job to Print Queue")
            ProcessingPause = False
        End If

        If Cont Then
            If txtQTY.Text <> "" Then
                If IsNumeric(txtQTY.Text) = True Then
                    ' IsNumeric also accepts decimals, and assigning the text to an Integer rounds
                    ' to even: "2.5" becomes 2, "3.5" becomes 4.
                    VarQTY = txtQTY.Text
                    If VarQTY > 0 Then
                        Cont = True
                    Else
                        ' -1 is the one non-positive value allowed through; "0" or "-2" is
                        ' refused, while "-1" is queued as "-1".
                        If VarQTY = -1 Then
                            Cont = True
                        Else
                            Cont = False
                            ProcessingPause = True
                            MsgBox("Please enter a QTY greater than zero.", vbOKOnly, "Add Job to Print Queue")
                            ProcessingPause = False
                        End If
                    End If
                Else
                    Cont = False
                    ProcessingPause = True
                    MsgBox("QTY must be a Number.", vbOKOnly, "Add Job to Print Queue")
                    ProcessingPause = False
                End If
            Else
                Cont = False
                ProcessingPause = True
                MsgBox("QTY cannot be blank, please enter the number of prints you want.", vbOKOnly, "Add Job to Print Queue")
                ProcessingPause = False
            End If
        End If

        If Cont Then
            ' "-" is refused the same way as an empty selection.
            Select Case cboReportType.Text
                Case ""
                    Cont = False
                    ProcessingPause = True
                    MsgBox("Invalid report selected, please select a report to print.", vbOKOnly, "Add Job to Print Queue")
                    ProcessingPause = False
                Case "-"
                    Cont = False
                    ProcessingPause = True
                    MsgBox("Invalid report selected, please select a report to print.", vbOKOnly, "Add Job to Print Queue")
                    ProcessingPause = False
                Case Else
                    ReportType = cboReportType.Text
            End Select
        End If

        If Cont Then
            ' The strings "LATER" and "NOW" must match exactly what btnSubmit maps to a status
            ' number.
            If radPending.Checked = True Then
                ReportNow = "LATER"
                Cont = True
            ElseIf radPrintNow.Checked = True Then
                ReportNow = "NOW"
                Cont = True
            Else
                Cont = False
                ProcessingPause = True
                MsgBox("Please select when you want to start the print job: NOW or LATER.", vbOKOnly, "Add Job to Print Queue")
                ProcessingPause = False
            End If
        End If

        If Cont Then
            ' Column order is QTY, invoice, report, timing; btnSubmit reads SubItems(0) to (3) by
            ' position, so the two must stay in step.
            Dim Item As New ListViewItem
            Item.Text = VarQTY.ToString
            Item.SubItems.Add(Invoice)
            Item.SubItems.Add(ReportType)
            Item.SubItems.Add(ReportNow)
            lvwPendingPrintQueue.Items.Add(Item)
        End If

    End Sub

    Private Sub btnRemovePending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePending.Click
        ' With several rows selected, only the first selected row is removed per click.
        If lvwPendingPrintQueue.SelectedItems.Count <= 0 Then
            MsgBox("Please select an item to remove.", vbOKOnly, "Remove Print Job")
            Exit Sub
        End If
        lvwPendingPrintQueue.SelectedItems(0).Remove()
    End Sub

    ''' <summary>
    ''' With an empty queue nothing is saved or requested and the form just closes.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        If lvwPendingPrintQueue.Items.Count > 0 Then

            WorkingBit = True
            XProcessCount += 1
            Dim xProcess As New ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xProcess.Start()
            End If

            Dim varInvoice As String
            Dim varQTY As Integer
            Dim varReport As String
            Dim varDate As Date

            For I As Integer = 0 To lvwPendingPrintQueue.Items.Count - 1
                ' The text was written from an Integer in btnAdd, so the conversion back gives the
                ' same number.
                varQTY = lvwPendingPrintQueue.Items(I).SubItems(0).Text
                varInvoice = lvwPendingPrintQueue.Items(I).SubItems(1).Text
                varReport = lvwPendingPrintQueue.Items(I).SubItems(2).Text

                Dim varStatus As Integer
                Dim varPrint As String = lvwPendingPrintQueue.Items(I).SubItems(3).Text
                ' LATER maps to 0 and NOW to 1; btnAdd only ever stores those two, so -1 appears
                ' only if a row's text is altered some other way.
                Select Case varPrint
                    Case "LATER"
                        varStatus = 0
                    Case "NOW"
                        varStatus = 1
                    Case Else
                        varStatus = -1
                End Select

                ' Every new job is stored with NullDate in the date column.
                varDate = NullDate

                ' Adds the row only to the in-memory dataset as an added row; nothing reaches the
                ' database until Save_tbl_PRINT_MGR runs after the loop.
                DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(varDate, varInvoice, varQTY, varReport, varStatus)
            Next

            ' Save reports its own errors and sets DBLockedFail when no rows were written. The
            ' print manager is then not requested, but the dialog still closes.
            Save_tbl_PRINT_MGR()

            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xProcess = Nothing
                GC.Collect()
            End If

            Try
                ' DBLockedFail is left True by the save only when the user stopped waiting on a
                ' lock or a non-lock error occurred.
                If Not DBLockedFail Then ShowPrintManager = True
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Submit")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("Unable to view Print Manager, please try again. An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        End If

        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Discards every queued job without writing any of it to the table.
        lvwPendingPrintQueue.Items.Clear()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loops while DBLocked is True. On each pass, EndCurrentEdit commits pending bound edits, and
    ''' GetChanges returns only the added or modified rows, or Nothing, in which case the database
    ''' is skipped and the pass counts as success. Update writes the rows, Merge copies back values
    ''' the adapter set, and AcceptChanges marks the rows unchanged so a later save does not insert
    ''' them again.
    ''' </summary>
    Private Sub Save_tbl_PRINT_MGR()
        Try

            DBLockedRetry = 0
            DBLockedProceed = True

            DBLocked = True
            DBLockedFail = False

            While DBLocked
                Try
                    BindingContext(DS_tbl_PRINT_MGR1, "tbl_PRINT_MGR").EndCurrentEdit()

                    Dim DS_tbl_PRINT_MGR2 As New DS_tbl_PRINT_MGR

                    DS_tbl_PRINT_MGR2 = DS_tbl_PRINT_MGR1.GetChanges

                    If DS_tbl_PRINT_MGR2 IsNot Nothing Then

                        Try
                            OleDbConnection1.Open()

                            DA_tbl_PRINT_MGR.Update(DS_tbl_PRINT_MGR2)

                            DS_tbl_PRINT_MGR1.Merge(DS_tbl_PRINT_MGR2)

                            DS_tbl_PRINT_MGR1.AcceptChanges()

                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save PrintMGR (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ' Rethrowing hands the error to the outer catch below, which decides
                            ' between retrying and failing.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try

                    End If

                    ' A retry count above 0 means earlier passes failed on a lock, so the log
                    ' records that the lock cleared.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")

                    DBLocked = False

                Catch ex As Exception

                    ' Only messages that DBException accepts are treated as a lock and retried;
                    ' anything else goes to the branch below.
                    If DBException(ex.Message.ToString) Then

                        ' The user is asked after every five retries. Tracing from 0: lock
                        ' failures one to five log "Retry 1 of 5" to "Retry 5 of 5" and raise the
                        ' count to 5, so the sixth failure asks. Yes resets the count to 0 for
                        ' five more tries; No sets the flags that end the loop as failed.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                'IF NO
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                'IF YES
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This empty loop ends only once DBLockedPause is False; the flag is
                            ' then set True again so the next retry waits the same way.
                            While DBLockedPause
                            End While

                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged and shown here, and the loop stops without
                        ' retrying.
                        AppendSB(Me.Name.ToString & ": Save PrintMGR (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("Unable to save the print jobs. An error has been detected: " & vbNewLine & vbNewLine & ex.Message, vbOKOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If

                Finally
                    ' Runs on every pass, success or failure, so each retry starts with a closed
                    ' connection.
                    OleDbConnection1.Close()
                End Try
            End While

            ' Resets the shared lock flags to their idle values for the next caller. DBLockedFail
            ' is left as it is so btnSubmit can still read it.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            ' Reached only by errors raised outside the retry loop's own catch; they are logged
            ' and shown, and DBLockedFail keeps whatever value it had.
            AppendSB(Me.Name.ToString & ": Save PrintMGR")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' This and the three handlers below make btnAdd the AcceptButton, so pressing Enter after
    ''' editing the report, QTY or timing adds the job. The SubFormLoading check keeps Load from
    ''' triggering it.
    ''' </summary>
    Private Sub cboReportType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReportType.TextChanged
        If SubFormLoading Then Exit Sub
        AcceptButton = btnAdd
    End Sub

    Private Sub txtQTY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.TextChanged
        If SubFormLoading Then Exit Sub
        AcceptButton = btnAdd
    End Sub

    Private Sub radPending_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radPending.CheckedChanged
        If SubFormLoading Then Exit Sub
        AcceptButton = btnAdd
    End Sub

    Private Sub radPrintNow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radPrintNow.CheckedChanged
        If SubFormLoading Then Exit Sub
        AcceptButton = btnAdd
    End Sub
End Class
