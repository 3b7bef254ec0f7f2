' Handles the collections controls of the billing form: listing impound and transport invoices,
' running a collections report, and applying bulk actions to checked invoices. The report and
' action handlers turn invoice numbers into quoted, comma-separated SQL IN lists, one for impound
' and one for transport, and pass WHERE clauses to Load_tbl_RC_DATA. That method fills
' DS_tbl_RC_DATA1, retrying on locked-database errors, and returns the loaded row count. Action
' handlers then edit those rows by index, copy amounts back from the checked list items through
' SetCheckedAmount, and call Save_tbl_RC_DATA. Long handlers share the XProcessCount and
' WorkingBit state so that only the outermost one starts and stops the working image.
Imports Crystal = CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports System.Data.OleDb
Imports System.Text

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The filter runs with the '*' argument before the list is refilled, so the IMPOUND list
    ''' reflects that filter rather than any narrower one applied earlier.
    ''' </summary>
    Private Sub btnViewIMP_Click(sender As Object, e As EventArgs) Handles btnViewIMP.Click
        Me.FilterBalanceDue_IMP("*")
        Me.FillListView("IMPOUND")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Same order as the impound button: the transport filter is reset to '*' first, then the list
    ''' is refilled with the TRANSPORT type.
    ''' </summary>
    Private Sub btnViewSTD_Click(sender As Object, e As EventArgs) Handles btnViewSTD.Click
        Me.FilterBalanceDue_TRN("*")
        Me.FillListView("TRANSPORT")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Builds both invoice IN lists from the filtered print data, loads the tbl_RC_DATA rows that
    ''' match either list and the chosen report state, then shows them with FillCollectionsView.
    ''' </summary>
    Private Sub COLbtnRunReport_Click(sender As Object, e As EventArgs) Handles COLbtnRunReport.Click
        Dim I, C As Integer
        Dim INV_LIST_IMP, INV_LIST_TRN As String

        Me.FilterBalanceDue_IMP("*")
        Me.FilterBalanceDue_TRN("*")

        ' XProcessCount counts nested busy handlers. Only a call that leaves it at 1 starts the
        ' working image and resets progress, and the matching decrement at the end clears
        ' WorkingBit only when the count falls back to 0.
        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcessing As New ClassXProcessing(10) 'Working Image
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcessing.Start()
        End If

        AppendSB("Run Collections Report")

        Dim MyStringBuilder As New StringBuilder

        I = 0
        ' C is the row count that the form's BindingContext reports for the impound print table,
        ' and it sets how many invoice numbers are read by index below.
        C = BindingContext(DS_IMP_Print_Data2, "qry_IMPOUND_PRINT_DATA").Count
        SplashProgressMax = C + 2
        ' Each invoice number is quoted and has its single quotes doubled. For example, rows A1
        ' and B'2 give ('A1', 'B''2'); only the first item is written without a leading comma.
        MyStringBuilder.Insert(0, "(")
        Do While I < C
            If I = 0 Then
                MyStringBuilder.Append("'" & DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.Item(I).INVOICE_NUMBER.ToString.Replace("'", "''") & "'")
            Else
                MyStringBuilder.Append(", '" & DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA.Item(I).INVOICE_NUMBER.ToString.Replace("'", "''") & "'")
            End If

            SplashProgress += 1
            I += 1

        Loop
        ' A length of 1 means only the opening parenthesis was written, so no rows were read. '-1'
        ' keeps the IN list syntactically valid.
        If MyStringBuilder.Length <= 1 Then
            MyStringBuilder.Append("'-1'")

        End If
        MyStringBuilder.Append(")")
        INV_LIST_IMP = MyStringBuilder.ToString

        I = 0
        C = BindingContext(DS_TRN_Print_Data2, "qry_TRANSPORT_PRINT_DATA").Count
        SplashProgressMax = C + 2
        SplashProgress = 1
        ' The same builder is emptied and reused for the transport list, so INV_LIST_IMP must
        ' already hold its string before this point.
        MyStringBuilder.Remove(0, MyStringBuilder.Length)
        MyStringBuilder.Insert(0, "(")
        Do While I < C
            If I = 0 Then
                MyStringBuilder.Append("'" & DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA.Item(I).INVOICE_NUMBER.ToString.Replace("'", "''") & "'")
            Else
                MyStringBuilder.Append(", '" & DS_TRN_Print_Data2.qry_TRANSPORT_PRINT_DATA.Item(I).INVOICE_NUMBER.ToString.Replace("'", "''") & "'")
            End If

            SplashProgress += 1
            I += 1

        Loop
        If MyStringBuilder.Length <= 1 Then
            MyStringBuilder.Append("'-1'")

        End If
        MyStringBuilder.Append(")")
        INV_LIST_TRN = MyStringBuilder.ToString

        Try
            Select Case COLcboReportType.Text

                Case "Balance Due, Not Marked Ready"
                    ' The MDE branch and the fallback use TRUE/FALSE and #date# literals, as in
                    ' Access SQL, while the SQL branch uses 0/1 and a quoted date string. A new
                    ' database type needs its own branch, or it gets the Access forms.
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = FALSE))", False)

                        Case "SQL"
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = 0))", False)

                        Case Else
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = FALSE))", False)

                    End Select


                Case "Balance Due, Ready, No Submission Date"
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            ' Ready rows are split by collection date: this choice keeps dates
                            ' earlier than 1/2/1902, and the already-sent choice below keeps dates
                            ' later than it.
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = TRUE) AND (RC_DATA_COLLECTION_DATE < #1/2/1902#))", False)

                        Case "SQL"
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = 1) AND (RC_DATA_COLLECTION_DATE < '1/2/1902'))", False)

                        Case Else
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = TRUE) AND (RC_DATA_COLLECTION_DATE < #1/2/1902#))", False)

                    End Select


                Case "Balance Due, Already Sent to Collections"
                    Select Case SQL_DatabaseType
                        Case "MDE"
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = TRUE) AND (RC_DATA_COLLECTION_DATE > #1/2/1902#))", False)

                        Case "SQL"
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = 1) AND (RC_DATA_COLLECTION_DATE > '1/2/1902'))", False)

                        Case Else
                            Me.Load_tbl_RC_DATA(" WHERE (((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & ")) AND (RC_DATA_COLLECTION_READY = TRUE) AND (RC_DATA_COLLECTION_DATE > #1/2/1902#))", False)

                    End Select


            End Select

        Catch ex As Exception
            ' Errors are only logged here. Execution still reaches FillCollectionsView, which then
            ' shows whatever DS_tbl_RC_DATA1 currently holds.
            AppendSB(Me.Name.ToString & ": RunReport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

        End Try

        Me.FillCollectionsView()

        AppendSB("Collections Report Complete")
        LogGSB()

        ' This decrement pairs with the increment at the start. There is no Finally, so an
        ' exception escaping before this point leaves the counter raised.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcessing = Nothing
            GC.Collect()

        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' Applies the chosen action to the checked invoices in COLlvwInvoiceList: CSV export, marking
    ''' rows ready, setting the collection date and amount, or combinations of these.
    ''' </summary>
    Private Sub COLbtnExecute_Click(sender As Object, e As EventArgs) Handles COLbtnExecute.Click
        WorkingBit = True
        XProcessCount += 1
        Dim MyXProcessing As New ClassXProcessing(10) 'Working Image
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXProcessing.Start()
        End If

        ' The Finally block makes the XProcessCount decrement run even if an action throws.
        Try
        Dim MyStringBuilder As New StringBuilder
        Dim MyStringBuilder_TRN As New StringBuilder

        Dim INV_LIST_IMP, INV_LIST_TRN As String

        ' O and P only mark whether the first item of each type has been written, so later items
        ' get a leading comma. CR and CT count the checked items per type for the placeholder test
        ' below.
        Dim I, C, O, P, CR, CT As Integer

        CR = 0
        CT = 0
        O = 0
        P = 0

        ' With nothing checked, no list is built and no action runs; only "Scan Complete" is
        ' logged.
        If COLlvwInvoiceList.CheckedItems.Count > 0 Then
            I = 0
            C = COLlvwInvoiceList.CheckedItems.Count
            SplashProgressMax = C + 2

            MyStringBuilder.Insert(0, "(")
            MyStringBuilder_TRN.Insert(0, "(")

            Do While I < C
                ' SubItems(4) holds the type and SubItems(0) the invoice number. Any type other
                ' than exactly "IMPOUND" goes into the transport list; for example, checked items
                ' I1 (IMPOUND) and T1 (TRANSPORT) give ('I1') and ('T1').
                If COLlvwInvoiceList.CheckedItems.Item(I).SubItems(4).Text = "IMPOUND" Then
                    If O = 0 Then
                        MyStringBuilder.Append("'" & COLlvwInvoiceList.CheckedItems.Item(I).SubItems(0).Text.Replace("'", "''") & "'")
                        O += 1

                    Else
                        MyStringBuilder.Append(", '" & COLlvwInvoiceList.CheckedItems.Item(I).SubItems(0).Text.Replace("'", "''") & "'")

                    End If

                    CR += 1

                Else
                    If P = 0 Then
                        MyStringBuilder_TRN.Append("'" & COLlvwInvoiceList.CheckedItems.Item(I).SubItems(0).Text.Replace("'", "''") & "'")
                        P += 1

                    Else
                        MyStringBuilder_TRN.Append(", '" & COLlvwInvoiceList.CheckedItems.Item(I).SubItems(0).Text.Replace("'", "''") & "'")

                    End If

                    CT += 1

                End If

                SplashProgress += 1
                I += 1

            Loop

            ' A type with no checked invoices still needs one value, so the list reads
            ' "('TALVETIA')" instead of "()", which would be a syntax error in the IN clause. With
            ' none of one type checked, only rows of the other type can match.
            If CR = 0 Then
                MyStringBuilder.Append("'TALVETIA'")

            End If

            If CT = 0 Then
                MyStringBuilder_TRN.Append("'TALVETIA'")

            End If

            MyStringBuilder.Append(")")
            MyStringBuilder_TRN.Append(")")

            INV_LIST_IMP = MyStringBuilder.ToString
            INV_LIST_TRN = MyStringBuilder_TRN.ToString

            ' Unknown action text falls through to Case Else and changes nothing.
            Select Case COLcboActionType.Text

                Case "Export list to CSV"
                    Me.GenerateCSVFile(INV_LIST_IMP, INV_LIST_TRN)

                Case "Mark as Ready to Send to Collections"
                    ' C is reused for the number of loaded rows. A row is loaded if either its
                    ' impound or its transport invoice column is in the matching list.
                    C = Me.Load_tbl_RC_DATA(" WHERE ((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & "))", False)
                    SplashProgressMax = C + 2
                    I = 0
                    Do While I < C
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_READY = True

                        SplashProgress += 1
                        I += 1

                    Loop
                    Me.Save_tbl_RC_DATA()

                Case "Mark as Ready to Send to Collections + Set Date + Amount"
                    C = Me.Load_tbl_RC_DATA(" WHERE ((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & "))", False)
                    SplashProgressMax = C + 2
                    I = 0
                    Do While I < C
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_READY = True
                        ' Every loaded row gets the picker's date. Its amount comes from
                        ' SetCheckedAmount, which must run while the checked items still match the
                        ' loaded rows.
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_DATE = COLdtpDate.Value
                        Me.SetCheckedAmount(I)

                        SplashProgress += 1
                        I += 1

                    Loop
                    Me.Save_tbl_RC_DATA()

                Case "Mark as Ready + Set Date + Amount + Export"
                    C = Me.Load_tbl_RC_DATA(" WHERE ((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & "))", False)
                    SplashProgressMax = C + 2
                    I = 0
                    Do While I < C
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_READY = True
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_DATE = COLdtpDate.Value
                        Me.SetCheckedAmount(I)

                        SplashProgress += 1
                        I += 1

                    Loop
                    Me.Save_tbl_RC_DATA()

                    ' The export runs only after the save call returns, and it receives the same
                    ' IN lists that selected the rows.
                    Me.GenerateCSVFile(INV_LIST_IMP, INV_LIST_TRN)

                Case "Set Date Sent to Collections + Amount"
                    C = Me.Load_tbl_RC_DATA(" WHERE ((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & "))", False)
                    SplashProgressMax = C + 2
                    I = 0
                    Do While I < C
                        ' The date-only actions leave RC_DATA_COLLECTION_READY as loaded.
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_DATE = COLdtpDate.Value
                        Me.SetCheckedAmount(I)

                        SplashProgress += 1
                        I += 1

                    Loop
                    Me.Save_tbl_RC_DATA()

                Case "Set Date Sent to Collections + Amount + Export list to CSV"
                    C = Me.Load_tbl_RC_DATA(" WHERE ((RC_DATA_IMP_INVOICE IN " & INV_LIST_IMP & ") OR (RC_DATA_STD_INVOICE IN " & INV_LIST_TRN & "))", False)
                    SplashProgressMax = C + 2
                    I = 0
                    Do While I < C
                        DS_tbl_RC_DATA1.tbl_RC_DATA.Item(I).RC_DATA_COLLECTION_DATE = COLdtpDate.Value
                        Me.SetCheckedAmount(I)

                        SplashProgress += 1
                        I += 1

                    Loop

                    Me.Save_tbl_RC_DATA()

                    Me.GenerateCSVFile(INV_LIST_IMP, INV_LIST_TRN)

                Case Else
            End Select

        End If

        AppendSB("Scan Complete")
        LogGSB()

        Finally
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXProcessing = Nothing
            GC.Collect()

        End If
        End Try
        Exit Sub

    End Sub

    ''' <summary>
    ''' The button's own text holds the toggle state. "Check All" checks every item and flips the
    ''' text to "Uncheck All", and any other text unchecks them all. An empty list leaves the text
    ''' unchanged.
    ''' </summary>
    Private Sub COLbtnSelectAll_Click(sender As Object, e As EventArgs) Handles COLbtnSelectAll.Click
        Dim I, C As Integer
        Dim DO_CHECK As Boolean

        I = 0
        C = Me.COLlvwInvoiceList.Items.Count
        If C > 0 Then
            If COLbtnSelectAll.Text = "Check All" Then
                DO_CHECK = True
                COLbtnSelectAll.Text = "Uncheck All"

            Else
                DO_CHECK = False
                COLbtnSelectAll.Text = "Check All"

            End If
            Do While I < C
                If DO_CHECK Then
                    COLlvwInvoiceList.Items.Item(I).Checked = True

                Else
                    COLlvwInvoiceList.Items.Item(I).Checked = False

                End If
                I += 1

            Loop
        End If
        Exit Sub

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reloads DS_tbl_BILLING1 with every billing row sorted by name, replacing its previous
    ''' contents.
    ''' </summary>
    Private Sub LoadBillingDS()
        Try
            Me.DA_tbl_BILLING.SelectCommand.CommandText = "SELECT " & FieldList_tbl_BILLING() & " FROM tbl_BILLING ORDER BY BILLING_NAME ASC"

            Me.DS_tbl_BILLING1.Clear()

            If OleDbConnection1.State = ConnectionState.Closed Then
                OleDbConnection1.Open()
            End If

            Me.DA_tbl_BILLING.Fill(Me.DS_tbl_BILLING1)

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadBillingDS")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are raised for as long as the modal error box is
            ' open and lowered once it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly + vbCritical, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally
            ' The connection stays open after the load only when KeepDBConnectionOpen is set.
            If KeepDBConnectionOpen = False Then
                OleDbConnection1.Close()

            End If

        End Try
        Exit Sub

    End Sub

    ''' <summary>
    ''' Fills DS_tbl_LIEN_CA1 from tbl_LIEN_CA with the given WHERE clause, which must start with a
    ''' space, and retries while the database reports itself locked.
    ''' </summary>
    Private Sub Load_tbl_LIEN_CA(parWhereClause As String)
        Try
            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                Me.OleDbConnection1.Open()
            End If

            Me.DA_tbl_LIEN_CA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_LIEN_CA() & " FROM tbl_LIEN_CA" & parWhereClause

            Me.DS_tbl_LIEN_CA1.Clear()


            ' These form-level lock flags are shared with Load_tbl_RC_DATA, so each loader sets
            ' them to a known starting state before its loop.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            Do While DBLocked
                Try
                    Me.DA_tbl_LIEN_CA.Fill(Me.DS_tbl_LIEN_CA1)
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")

                    End If
                    DBLocked = False

                Catch ex As Exception
                    ' DBException decides from the message whether the failure counts as a lock.
                    ' Only locks are retried; other errors end the loop.
                    If DBException(ex.Message.ToString) Then
                        ' After five retries the user is asked whether to keep waiting. Yes resets
                        ' the retry count to 0 for another five attempts, and No sets the flags
                        ' that end the loop.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                AppendSB("Impound Locked")
                                AppendSB(ex.ToString)
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True

                            Else
                                AppendSB("Yes")

                            End If
                            DBLockedRetry = 0
                            ProcessingPause = False
                            SplashPause = False

                        End If

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Spins until DBLockedPause is cleared elsewhere, then re-arms it so
                            ' the next retry waits again.
                            Do While DBLockedPause
                                'Do Nothing, Wait for Timer Tick
                            Loop
                            DBLockedPause = True

                        End If

                    Else
                        ' A non-lock error ends the loop without rethrowing, so the caller sees
                        ' the failure only through DBLockedFail.
                        AppendSB(Me.Name.ToString & ": StateFillDataset (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                    End If

                End Try

            Loop

            ' The shared flags are returned to their resting values so the next loader starts with
            ' locked = true and the pause armed.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": StateFillDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            Throw ex

        Finally
            ' Unlike the other loaders, this one always closes the connection, whatever
            ' KeepDBConnectionOpen says.
            Me.OleDbConnection1.Close()

        End Try
        Exit Sub

    End Sub

    ''' <summary>
    ''' Runs the retry loop on tbl_RC_DATA and returns the number of rows loaded, or 0 when the load
    ''' was abandoned. parBypassDBCheck skips the CheckDBConnection test.
    ''' </summary>
    Private Function Load_tbl_RC_DATA(parWhereClause As String, parBypassDBCheck As Boolean) As Integer
        Dim MySavedNoEvents As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            ' NoEvents is raised while the dataset is cleared and refilled and restored
            ' afterwards, on both the normal and the error path.
            MySavedNoEvents = NoEvents
            NoEvents = True

            Do While DBLocked
                Try
                    Me.DA_tbl_RC_DATA.SelectCommand.CommandText = "SELECT " & FieldList_tbl_RC_DATA() & " FROM tbl_RC_DATA" & parWhereClause

                    If parBypassDBCheck Then
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then
                            Me.OleDbConnection1.Open()
                        End If
                        Me.DS_tbl_RC_DATA1.Clear()
                        Me.DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)

                    Else
                        If CheckDBConnection(True) Then
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                Me.OleDbConnection1.Open()
                            End If
                            Me.DS_tbl_RC_DATA1.Clear()
                            Me.DA_tbl_RC_DATA.Fill(DS_tbl_RC_DATA1)

                        Else
                            ' This exception is caught by the retry handler just below. Whether it
                            ' is retried as a lock depends on how DBException reads its message.
                            Throw New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")

                        End If

                    End If

                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")

                    End If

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

                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            Do While DBLockedPause
                                'Do Nothing, Wait for Timer Tick
                            Loop
                            DBLockedPause = True

                        End If

                    Else
                        AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        ' The rethrow reaches the outer Catch, which restores NoEvents and shows
                        ' the error box. With DBLockedProceed cleared, the function then returns
                        ' 0.
                        Throw ex

                    End If

                Finally
                    ' The connection is closed after each attempt, successful or not, unless
                    ' KeepDBConnectionOpen is set, so every retry reopens it.
                    If KeepDBConnectionOpen = False Then
                        OleDbConnection1.Close()

                    End If

                End Try

            Loop

            NoEvents = MySavedNoEvents

            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            NoEvents = MySavedNoEvents
            AppendSB(Me.Name.ToString & ": Load_tbl_RC_DATA")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, vbOKOnly + vbCritical, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        ' The count comes from the BindingContext over the refilled table. Callers such as
        ' COLbtnExecute_Click use it as the upper bound for row indexes.
        If DBLockedProceed Then
            Return BindingContext(Me.DS_tbl_RC_DATA1, "tbl_RC_DATA").Count

        Else
            Return 0

        End If

    End Function

    ''' <summary>
    ''' Sets the collection amount of the loaded row at parRowIndex from the checked list item with
    ''' the same invoice number and type. A row with no matching item keeps its amount.
    ''' </summary>
    Private Sub SetCheckedAmount(parRowIndex As Integer)
        Dim MyRow As System.Data.DataRow = DS_tbl_RC_DATA1.tbl_RC_DATA.Item(parRowIndex)
        Dim MyInvoice As String

        ' The matching invoice column is picked from each checked item's type. For example, an
        ' IMPOUND item "a100" matches a row whose RC_DATA_IMP_INVOICE is "A100 ", because both
        ' sides are trimmed and compared case-insensitively, and its amount text "125.50" sets the
        ' amount to 125.5.
        For Each MyItem As System.Windows.Forms.ListViewItem In COLlvwInvoiceList.CheckedItems
            If MyItem.SubItems(4).Text = "IMPOUND" Then
                MyInvoice = MyRow.Item("RC_DATA_IMP_INVOICE").ToString
            Else
                MyInvoice = MyRow.Item("RC_DATA_STD_INVOICE").ToString
            End If
            If String.Compare(MyInvoice.Trim, MyItem.SubItems(0).Text.Trim, True) = 0 Then
                ' CDbl converts the list item's amount text. The first matching item wins, and the
                ' method returns right after it.
                DS_tbl_RC_DATA1.tbl_RC_DATA.Item(parRowIndex).RC_DATA_COLLECTION_AMOUNT = CDbl(MyItem.SubItems(3).Text)
                Exit Sub
            End If
        Next
    End Sub

End Class
