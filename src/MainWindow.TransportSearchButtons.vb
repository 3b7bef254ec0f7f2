Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Transport Search Events"
 ''' <summary>
 ''' With an empty box, no search or busy indicator runs, but the box is still cleared and the log
 ''' is still written.
 ''' </summary>
 Private Sub FNDTRNbtnQuickFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNbtnQuickFind.Click

        'Append to Log
        AppendSB("Transport Search - Click Quick Find")

        'Search only if invoice box is not empty
        If FNDTRNtxtQuickFind.Text <> "" Then

            'Launch background process
            WorkingBit = True
            'If there is no background task, then initialize
            'Otherwise, increment the process counter
            XProcessCount = XProcessCount + 1
            ' A new ClassXProcessing is built on every click, but only the first of any
            ' overlapping operations starts it. XProcessCount counts the operations still running,
            ' so a nested click does not start a second busy indicator.
            Dim O_XP As New ClassXProcessing(10)
            ' A count left at zero or below is reset to 1, so this click is the one that starts
            ' the indicator.
            If XProcessCount <= 1 Then
                XProcessCount = 1

                'Launch the background process
                SplashProgressMax = 100
                SplashProgress = 1
                O_XP.Start()
            End If

            'Create SQL command to start query
            Dim SearchSQL As String = TRNInvoiceNumber(SQLStringPrepSQL(FNDTRNtxtQuickFind.Text))
            ' The command text has to be in place before Load_DS_Transport_Info is called below.
            DA_Transport_Info.SelectCommand.CommandText = SearchSQL

            'After building the SQL string, load the dataset. Exit on lock.
            Call Load_DS_Transport_Info()

            'Position to specific record if load is okay
            If DBLockedProceed = True Then


                'Is at least one record returned
                If Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count > 0 Then
                    'Store the SQL string for the query being used
                    DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText

                    'Go to the detail sheet
                    DS_Transport_Info1_PositionChanged()

                    'Display the form
                    MasterTab.SelectedIndex = TPTransport.TabIndex
                    ' SelectedIndex is set from the page's TabIndex. This works only while each
                    ' page's TabIndex matches its position in its tab control.
                    TransportTab.SelectedIndex = TPTransportDetails.TabIndex

                    'Update the status label
                    TRNlblQueryType.Text = "Quick Find: Invoice Number " _
                        & FNDTRNtxtQuickFind.Text
                    'End of at least one record returned
                Else
                    'No records were returned
                    ProcessingPause = True
                    ' ProcessingPause stays True only while the modal box is open. Every True must
                    ' be matched by a False after it.
                    MsgBox("No record found with Invoice Number " _
                       & FNDTRNtxtQuickFind.Text, _
                       MsgBoxStyle.OkOnly, "Record Not Found")
                    ProcessingPause = False
                    'End of no records were returned
                End If

                'In event of failed dataset load...
            Else

                'Display error message
                ProcessingPause = True
                ' OopsMessage is shown as it stands. This branch handles a load that returned
                ' without an exception.
                MsgBox("Unable to Load Transport Information (MainWindow_QuickFind). Exception Code:" & vbCrLf _
                       & vbCrLf _
                       & OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                ProcessingPause = False

                'Write it to the Log
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")
                'End of load was successful if block
            End If


            'Invoke background process termination
            XProcessCount = XProcessCount - 1
            ' Only the last running operation clears WorkingBit and releases the indicator.
            ' Clamping at zero keeps an extra decrement from pushing the count negative and
            ' blocking the next start.
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                O_XP = Nothing
                GC.Collect()
            End If
        End If

        'Clear the quick find text box
        FNDTRNtxtQuickFind.Text = ""

        'Write an entry to the log
        AppendSB("End Quick Find")
        'Write the log to file
        LogGSB()
    End Sub

    ''' <summary>
    ''' SQLWhereClause is cleared before TRNAllInvoices is called, so the where clause saved below
    ''' is only what that builder produced.
    ''' </summary>
    Private Sub FNDTRNbtnAllInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNbtnAllInvoices.Click

        'Launch background process
        WorkingBit = True
        'If there is no background task, then initialize
        'Otherwise, increment the process counter
        XProcessCount = XProcessCount + 1
        Dim O_XP As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1

            'Launch the background process
            SplashProgressMax = 100
            SplashProgress = 1
            O_XP.Start()
        End If

        'Append to Log
        AppendSB("Transport Search - Click All Invoices")

        'Clear the where clause - just in case the user hits the view all
        'button, then any previously created find or sort requests.
        SQLWhereClause = ""

        Dim TempSQL As String

        'Call subroutine
        TempSQL = TRNAllInvoices()

        'Store the current SQL statement and where clause for later use by
        'the Show All Button
        TempSQLTRN1 = TempSQL
        ' TempSQLTRN1 is what View All later puts back into the adapter. It must hold the query
        ' that filled the find list.
        TempSQLWhereTRN = SQLWhereClause

        'Set the SQL statement to the data adapter
        DA_Transport_Info.SelectCommand.CommandText = TempSQL

        'Update the status label
        FNDTRNlblQueryType.Text = "All Invoices"

        'Save the current SQL statement and where clause
        TempSQLTRN1 = TempSQL
        TempSQLWhereTRN = SQLWhereClause

        'Start the fill process
        FillTRNFindView()

        'Write an entry to the log
        AppendSB("End All Invoices")
        'Write the log to file
        LogGSB()


        'Invoke background process termination
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            O_XP = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Both invoice values go through SQLStringPrepSQL before the query is built. The label shows
    ''' the raw entries.
    ''' </summary>
    Private Sub FNDTRNbtnInvoiceRange_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles FNDTRNbtnInvoiceRange.Click

        'Append to Log
        AppendSB("Transport Search - Click Invoice Range")

        Dim StartInvoice As String
        Dim EndingInvoice As String

        ' InputBox returns an empty string on Cancel, so a cancel and a blank entry are treated
        ' the same way and the search is skipped silently.
        StartInvoice = InputBox("Please Enter Starting Invoice Number", _
         "Find Transport by Invoice Range")

        'Skip the search if user cancels
        If StartInvoice <> "" Then

            EndingInvoice = InputBox("Please Enter Ending Invoice Number", _
            "Find Transport by Invoice Range")

            'If the user enters a blank value then tell them it
            'is invalid
            If EndingInvoice = "" Then
                ' The ending prompt gives no cancel path. An empty answer, including Cancel, is
                ' reported as invalid input.
                ProcessingPause = True
                MsgBox("Invalid input, please try again", MsgBoxStyle.OkOnly, "Invalid Input")
                ProcessingPause = False
            Else

                'Launch background process
                WorkingBit = True
                'If there is no background task, then initialize
                'Otherwise, increment the process counter
                XProcessCount = XProcessCount + 1
                ' The busy indicator starts only after both prompts have closed, so the modal
                ' input boxes never run under it.
                Dim O_XP As New ClassXProcessing(10)
                If XProcessCount <= 1 Then
                    XProcessCount = 1

                    'Launch the background process
                    SplashProgressMax = 100
                    SplashProgress = 1
                    O_XP.Start()
                End If

                'Clear the where clause
                SQLWhereClause = ""

                'Declare the Temp variable
                Dim TempSQL As String

                'Call subroutine
                TempSQL = TRNInvoiceRange(SQLStringPrepSQL(StartInvoice), SQLStringPrepSQL(EndingInvoice))

                'Store the current SQL statement and where clause for later use by
                'the Show All Button
                TempSQLTRN1 = TempSQL
                TempSQLWhereTRN = SQLWhereClause

                'Set the SQL statement to the data adapter
                DA_Transport_Info.SelectCommand.CommandText = TempSQL

                'Update the status label
                FNDTRNlblQueryType.Text = "Invoice Range from " & StartInvoice _
                    & " to " & EndingInvoice

                'Save the current SQL statement and where clause
                TempSQLTRN1 = TempSQL
                TempSQLWhereTRN = SQLWhereClause

                'Start the fill process
                FillTRNFindView()

                'Invoke background process termination
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    O_XP = Nothing
                    GC.Collect()
                End If
            End If
        End If

        'Write an entry to the log
        AppendSB("End Invoice Range")
        'Write the log to file
        LogGSB()
    End Sub

    Private Sub FNDTRNbtnDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNbtnDate.Click

        'Launch background process
        WorkingBit = True
        'If there is no background task, then initialize
        'Otherwise, increment the process counter
        XProcessCount = XProcessCount + 1
        Dim O_XP As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1

            'Launch the background process
            SplashProgressMax = 100
            SplashProgress = 1
            O_XP.Start()
        End If


        AppendSB("Transport Search - Click Transport Date")
        'Clear the where clause - just in case the user hits the view all
        'button, then any previously created find or sort requests.
        SQLWhereClause = ""

        Dim StartDay As String
        Dim StartMonth As String
        Dim StartYear As String

        ' DatePart returns integers, which are stored as text here. Day 7 and month 3 become "7"
        ' and "3", and the lines below pad them to "07" and "03". The year is left unpadded.
        StartDay = DatePart(DateInterval.Day, FNDTRNdtpStartDate.Value)
        StartMonth = DatePart(DateInterval.Month, FNDTRNdtpStartDate.Value)
        StartYear = DatePart(DateInterval.Year, FNDTRNdtpStartDate.Value)

        'add 0 before single digit day
        If CDbl(StartDay) < 10 Then StartDay = "0" & StartDay

        'add 0 before single digit month
        If CDbl(StartMonth) < 10 Then StartMonth = "0" & StartMonth

        Dim TempSQL As String

        'Call subroutine
        TempSQL = TRNTransportDate(StartDay, StartMonth, StartYear)

        'Store the current SQL statement and where clause for later use by
        'the Show All Button
        TempSQLTRN1 = TempSQL
        TempSQLWhereTRN = SQLWhereClause

        'Set the SQL statement to the data adapter
        DA_Transport_Info.SelectCommand.CommandText = TempSQL

        'Update the status label
        FNDTRNlblQueryType.Text = "Transport Date is " & DateSerial(StartYear, _
            StartMonth, StartDay)

        'Save the current SQL statement and where clause
        TempSQLTRN1 = TempSQL
        TempSQLWhereTRN = SQLWhereClause

        'Start the fill process
        FillTRNFindView()

        'Write an entry to the log
        AppendSB("End Transport Date")
        'Write the log to file
        LogGSB()

        'Invoke background process termination
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            O_XP = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub FNDTRNbtnDateRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNbtnDateRange.Click

        'Launch background process
        WorkingBit = True
        'If there is no background task, then initialize
        'Otherwise, increment the process counter
        XProcessCount = XProcessCount + 1
        Dim O_XP As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1

            'Launch the background process
            SplashProgressMax = 100
            SplashProgress = 1
            O_XP.Start()
        End If

        AppendSB("Transport Search - Click Date Range")
        'Clear the where clause - just in case the user hits the view all
        'button, then any previously created find or sort requests.
        SQLWhereClause = ""

        Dim StartDay As String
        Dim StartMonth As String
        Dim StartYear As String
        Dim EndDay As String
        Dim EndMonth As String
        Dim EndYear As String

        StartDay = DatePart(DateInterval.Day, FNDTRNdtpStartDate.Value)
        StartMonth = DatePart(DateInterval.Month, FNDTRNdtpStartDate.Value)
        StartYear = DatePart(DateInterval.Year, FNDTRNdtpStartDate.Value)

        ' The end date is read as it stands. Nothing here checks that it falls on or after the
        ' start date.
        EndDay = DatePart(DateInterval.Day, FNDTRNdtpEndDate.Value)
        EndMonth = DatePart(DateInterval.Month, FNDTRNdtpEndDate.Value)
        EndYear = DatePart(DateInterval.Year, FNDTRNdtpEndDate.Value)

        'add 0 before single digit day
        If CDbl(StartDay) < 10 Then StartDay = "0" & StartDay

        'add 0 before single digit month
        If CDbl(StartMonth) < 10 Then StartMonth = "0" & StartMonth


        'add 0 before single digit day
        If CDbl(EndDay) < 10 Then EndDay = "0" & EndDay

        'add 0 before single digit month
        If CDbl(EndMonth) < 10 Then EndMonth = "0" & EndMonth

        Dim TempSQL As String
        'Call subroutine
        TempSQL = TRNTransportDateRange(StartDay, StartMonth, StartYear, _
            EndDay, EndMonth, EndYear, "", False)

        'Store the current SQL statement and where clause for later use by
        'the Show All Button
        TempSQLTRN1 = TempSQL
        TempSQLWhereTRN = SQLWhereClause

        'Set the SQL statement to the data adapter
        DA_Transport_Info.SelectCommand.CommandText = TempSQL

        'Update the status label
        FNDTRNlblQueryType.Text = "Transport Date is between " _
           & DateSerial(StartYear, StartMonth, StartDay) _
           & " and " & DateSerial(EndYear, EndMonth, EndDay)

        'Save current SQL statement and where clause for later user by the
        'Show All button
        TempSQLTRN1 = TempSQL
        TempSQLWhereTRN = SQLWhereClause

        'Start the fill process
        FillTRNFindView()

        'Write an entry to the log
        AppendSB("End Date Range")
        'Write the log to file
        LogGSB()

        'Invoke background process termination
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            O_XP = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Only the first selected row is opened, even when several rows are selected.
    ''' </summary>
    Private Sub FNDTRNbtnDetails_Click(ByVal sender As System.Object, ByVal e As _
   System.EventArgs) Handles FNDTRNbtnDetails.Click

        'If no inventory item is selected from the list then exit
        If FNDTRNlvwInventory.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an Invoice to view", MsgBoxStyle.OkOnly, "No Invoice Selected")
            ProcessingPause = False
            Exit Sub
        End If

        'Launch background process
        WorkingBit = True
        'If there is no background task, then initialize
        'Otherwise, increment the process counter
        XProcessCount = XProcessCount + 1
        Dim O_XP As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1

            'Launch the background process
            SplashProgressMax = 100
            SplashProgress = 1
            O_XP.Start()
        End If

        Dim SearchSQL As String

        'Write an entry to the log
        AppendSB("Transport Search - Click Details")

        Try

            'Retrieve the Invoice Number
            RowID = SQLStringPrepSQL( _
                FNDTRNlvwInventory.SelectedItems.Item(0).Text)

            'Create SQL command to start query
            SearchSQL = TRNInvoiceNumber(RowID)
            ' The command text is stored before the load and stored again after a successful load.
            DA_Transport_Info_CommandText = SearchSQL
            DA_Transport_Info.SelectCommand.CommandText = SearchSQL

            'After building the SQL string, load the dataset
            Call Load_DS_Transport_Info()

            'Position to specific record if load is okay
            If DBLockedProceed = True Then

                'Store the SQL string for the query being used
                DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText

                'Go to the detail sheet
                DS_Transport_Info1_PositionChanged()

                'Go to the detail form
                MasterTab.SelectedIndex = TPTransport.TabIndex
                TransportTab.SelectedIndex = TPTransportDetails.TabIndex

                'Update the status label
                TRNlblQueryType.Text = "Inventory Details: Invoice Number " & RowID

            Else
                'In event of failed dataset load...
                'Display error message
                ProcessingPause = True
                MsgBox("Unable to Load Transport Information (MainWindow_TRNDetails)" _
                       & ".Exception Code:" & vbCrLf & vbCrLf _
                       & OopsMessage, MsgBoxStyle.OkOnly, "Load Transport Information Failed")
                ProcessingPause = False
                'Write it to the Log
                AppendSB("Load Dataset Failed - MainWindow_TRNDetails")
            End If

        Catch ex As System.Exception
            'Append to log and display a message box
            AppendSB(Me.Name.ToString & ": FNDTRN Details")
            ' The message and stack trace are added before LogGSB writes the log, so they reach
            ' the file even if the box below is never dismissed.
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            ' SplashPause is raised along with ProcessingPause for as long as the error box is
            ' open.
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf _
                   & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        'Write an entry to the log
        AppendSB("End Details")
        'Write the log to file
        LogGSB()

        'Invoke background process termination
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            O_XP = Nothing
            GC.Collect()
        End If

    End Sub

    Private Sub FNDTRNbtnViewAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FNDTRNbtnViewAll.Click

        Dim TempCount As Integer
        ' This counts the rows in the find results, not the detail dataset, because View All
        ' copies those results across.
        TempCount = Me.BindingContext(DS_TRN_Find_Results1, "qry_TRANSPORT_INFO").Count

        ' When the find list is empty, nothing runs and nothing is logged: no busy indicator, no
        ' log entry and no change to the detail view.
        If TempCount > 0 Then
            'Launch background process
            WorkingBit = True
            'If there is no background task, then initialize
            'Otherwise, increment the process counter
            XProcessCount = XProcessCount + 1
            Dim O_XP As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1

                'Launch the background process
                SplashProgressMax = 100
                SplashProgress = 1
                O_XP.Start()
            End If

            'Write an entry to the log
            AppendSB("Transport Search - Click View All")

            Try

                'Clear the Transport Info dataset
                DS_Transport_Info1.Clear()

                'Merge the Transport Find Results dataset into the Transport Info dataset
                DS_Transport_Info1.Merge(DS_TRN_Find_Results1)

                'Restore the original SQL select statement
                DA_Transport_Info.SelectCommand.CommandText = TempSQLTRN1
                ' The list query replaces the single-invoice query, so the stored command text
                ' describes the rows now in the detail dataset.
                DA_Transport_Info_CommandText = TempSQLTRN1

                'Toggle back to the first record
                Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Position = 0

                'Display the transport details
                DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
                DS_Transport_Info1_PositionChanged()

                'Go to the detail form
                MasterTab.SelectedIndex = TPTransport.TabIndex
                TransportTab.SelectedIndex = TPTransportDetails.TabIndex

                'Update the status label
                TRNlblQueryType.Text = FNDTRNlblQueryType.Text

            Catch ex As System.Exception
                'Append to log and display a message box
                AppendSB(Me.Name.ToString & ": FNDTRN ViewAll")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf _
                       & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

            'Write an entry to the log
            AppendSB("End View All")
            'Write the log to file
            LogGSB()


            'Invoke background process termination
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                O_XP = Nothing
                GC.Collect()
            End If
        End If

    End Sub

#End Region

End Class
