' Marks selected impounds as having their AVR printed and logs each print, retrying saves while
' the database is locked. It also hosts a PDF viewer that either previews a generated report or
' prints it at once and then closes the form. UpdateImpoundAVR loads the impound rows that match
' SQLWhereClause and flags each one. For each flagged row it adds a log row and calls
' Save_tbl_PRINT_AVR, which reports a save it gave up on through the shared DBLockedFail field,
' read right after the call. LoadRadPdfViewer loads the generated stream, the DocumentLoaded
' handler prints PrintCount copies when not previewing, and Timer1 then clears the data and closes
' the form. Errors are logged and shown in a message box, with ProcessingPause and SplashPause
' raised while it is open.
Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With an empty SQLWhereClause nothing is queried, flagged or saved, and the loop below only
    ''' steps over whatever rows the dataset already holds.
    ''' </summary>
    Private Sub UpdateImpoundAVR()

        Dim INVOICE_NUMBER As String
        Dim Constraint As Integer = 0

        If SQLWhereClause <> "" Then

            DA_Print_Update_Impounds.SelectCommand.CommandText = "SELECT INVOICE_NUMBER, PRINT_NOI, PRINT_NOCAS, PRINT_AVR, ABANDONED, AVR_RETURNED FROM tbl_IMPOUNDS " & SQLWhereClause

            Try
                DS_Print_Update_Impounds1.Clear()
                DA_Print_Update_Impounds.Fill(DS_Print_Update_Impounds1)


            Catch ex As Exception
                AppendSB(Name.ToString() & ": UpdateImpoundAVR (1)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        End If

        ' Constraint stays 0, so the walk starts at the first row; with three impound rows,
        ' linenumber takes the values 0, 1 and 2.
        Dim linecount As Integer = BindingContext(DS_Print_Update_Impounds1, "tbl_IMPOUNDS").Count
        Dim linenumber As Integer = Constraint

        Do While linenumber < linecount
            If SQLWhereClause <> "" Then

                INVOICE_NUMBER = DS_Print_Update_Impounds1.tbl_IMPOUNDS(linenumber).INVOICE_NUMBER

                ' The flag changes only the in-memory row; all flags are written together by
                ' Save_Print_Update_Impounds after the loop, while log rows are saved one invoice
                ' at a time.
                DS_Print_Update_Impounds1.tbl_IMPOUNDS(linenumber).PRINT_AVR = True

                DA_tbl_PRINT_AVR.SelectCommand.CommandText = "SELECT" &
                                                             " INVOICE_NUMBER" &
                                                             ", PRINT_DATE" &
                                                             ", PRINT_ID" &
                                                             " FROM tbl_PRINT_NOTICE_OF_IMPOUND" &
                                                             " WHERE INVOICE_NUMBER = 'X'"
                Try
                    ' The log dataset is cleared and refilled for each invoice, so the row added
                    ' next is the only change that GetChanges in Save_tbl_PRINT_AVR can find.
                    DS_tbl_PRINT_AVR1.Clear()
                    DA_tbl_PRINT_AVR.Fill(DS_tbl_PRINT_AVR1)

                Catch ex As Exception
                    AppendSB(Name.ToString() & ": UpdateImpoundAVR (2)")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

                Try
                    DS_tbl_PRINT_AVR1.tbl_PRINT_AVR.Addtbl_PRINT_AVRRow(INVOICE_NUMBER, Now())

                    ' Save_tbl_PRINT_AVR catches its own exceptions and shows them itself, so
                    ' failure reaches this loop through DBLockedFail rather than through the Catch
                    ' below.
                    Save_tbl_PRINT_AVR()

                    ' When the log row could not be saved, this invoice's mark is undone so the
                    ' impound is not written as printed without a log row.
                    If DBLockedFail = True Then
                        DS_Print_Update_Impounds1.tbl_IMPOUNDS(linenumber).RejectChanges()
                        AppendSB(Name.ToString() & ": UpdateImpoundAVR (3) Print log not saved: " & INVOICE_NUMBER)
                        LogGSB()
                    End If

                Catch ex As Exception
                    AppendSB(Name.ToString() & ": UpdateImpoundAVR (4)")
                    AppendSB("Message: " + ex.Message)
                    AppendSB("Stack: " + ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

            End If

            linenumber = linenumber + 1
        Loop

        If SQLWhereClause <> "" Then
            Try
                ' One save covers the flags of every invoice in the loop, minus any rows rolled
                ' back after a failed log save.
                Save_Print_Update_Impounds()
            Catch ex As Exception
                AppendSB(Name.ToString() & ": UpdateImpoundAVR (5)")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Sends the pending changes of the log dataset through DA_tbl_PRINT_AVR and repeats the
    ''' attempt while DBException accepts the error message. DBLockedFail ends False on success or
    ''' when there is nothing to send, and True when the user stops waiting or another error occurs.
    ''' </summary>
    Private Sub Save_tbl_PRINT_AVR()

        'Save tbl_PRINT_AVR

        Try

            ' These shared form fields are reset on every call: DBLocked keeps the loop running,
            ' and DBLockedProceed turns False once the save is abandoned.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            Do While DBLocked = True

                Try

                    BindingContext(DS_tbl_PRINT_AVR1, "tbl_PRINT_AVR").EndCurrentEdit()

                    Dim DS_tbl_PRINT_AVR3 As New DS_tbl_PRINT_AVR
                    DS_tbl_PRINT_AVR3 = DS_tbl_PRINT_AVR1.GetChanges

                    ' GetChanges returns Nothing when no row was added, changed or deleted, so
                    ' nothing is sent and the loop ends as a success.
                    If DS_tbl_PRINT_AVR3 Is Nothing Then
                    Else

                        Try
                            ' The inner Catch rethrows so that a lock error reaches the retry
                            ' handler below, and the connection is closed by both Finally blocks
                            ' whatever the outcome.
                            OleDbConnection1.Open()
                            DA_tbl_PRINT_AVR.Update(DS_tbl_PRINT_AVR3)
                            ' Merging the sent copy back and accepting changes marks the rows
                            ' unchanged, so a later call does not send them again.
                            DS_tbl_PRINT_AVR1.Merge(DS_tbl_PRINT_AVR3)
                            DS_tbl_PRINT_AVR1.AcceptChanges()

                        Catch ex As Exception
                            Throw (ex)

                        Finally
                            OleDbConnection1.Close()

                        End Try

                    End If

                    If DBLockedRetry > 0 Then

                        AppendSB("Lock Resolved, Access Success")

                    End If

                    DBLocked = False

                Catch ex As Exception

                    If DBException(ex.Message.ToString) = True Then

                        ' Five lock failures are logged as retries 1 to 5 and the sixth prompts
                        ' the user. Yes resets the counter to 0 for five more tries; No ends the
                        ' loop with DBLockedFail set.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True

                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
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

                        If DBLockedProceed = True Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")

                            DBLockedRetry += 1
                            Do While DBLockedPause
                            Loop

                            DBLockedPause = True

                        End If

                    Else
                        ' Any error that DBException does not accept ends the loop at once with
                        ' DBLockedFail set and is rethrown to the outer Catch, which displays it.
                        AppendSB(Name.ToString() & ": SaveAVR (1)")
                        AppendSB("Message: " + ex.Message)
                        AppendSB("Stack: " + ex.StackTrace)
                        LogGSB()

                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True

                        Throw (ex)
                    End If

                    DBLockedPause = True

                Finally
                    OleDbConnection1.Close()

                End Try

            Loop

            ' After the loop exits, the lock fields return to their starting values for the next
            ' save.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0

        Catch ex As Exception
            AppendSB(Name.ToString() & ": SaveAVR (2)")
            AppendSB("Message: " + ex.Message)
            AppendSB("Stack: " + ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed = False Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' Runs once after a direct print, because it stops itself first; DS_Clear runs here and again
    ''' in the Closing handler that Me.Close raises.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Stop()

        DS_Clear()
        TimerBypass = True
        System.GC.Collect()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Stopping on the first tick means the form loses TopMost after one interval and is not
    ''' touched again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Timer2.Stop()
        Me.TopMost = False

    End Sub

    Private Sub RadPdfViewer1_DocumentLoaded(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadPdfViewer1.DocumentLoaded

        Try
            ' A preview shows the viewer and leaves the form open. Otherwise PrintCount copies are
            ' printed with zero margins; with PrintCount 0 the loop prints nothing, but
            ' SetImpoundData still runs and the form still closes.
            If PrintPrev = True Then
                RadPdfViewer1.Visible = True
            Else
                Using PrintingDocument As New Telerik.WinControls.UI.RadPrintDocument()
                    PrintingDocument.AssociatedObject = RadPdfViewer1
                    PrintingDocument.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
                    For i As Integer = 0 To PrintCount - 1
                        PrintingDocument.Print()
                    Next
                End Using
                ' As for a report printed without preview (Load), the records follow the printed form.
                SetImpoundData()
                ' Closing through a 10 ms timer lets this event handler return before the form and
                ' its viewer are closed.
                Timer1.Interval = 10
                Timer1.Start()
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": RadPdfViewer1_DocumentLoaded")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " + vbNewLine + vbNewLine & ex.Message + vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every close, including the one Timer1 starts, and sets TimerBypass back to False.
    ''' </summary>
    Private Sub PRINT_VIEW_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        DS_Clear()
        TimerBypass = False
        System.GC.Collect()

    End Sub

    ''' <summary>
    ''' The PDF is built from DS_IMP_Print_Data1 for the given report type. An empty stream means no
    ''' document was produced, so LoadDocument is not called and a message is shown instead.
    ''' </summary>
    Private Sub LoadRadPdfViewer(parReportType As String)

        btnPrint.Text = "Printers"
        btnExport.Text = "Print Now"

        Dim objGeneratePDF As New TowAdminGlobal_NoObfuscate.PDFDocumentProcessing
        Dim ms As IO.MemoryStream

        ms = objGeneratePDF.GeneratePDFStream(parReportType, DS_IMP_Print_Data1)

        If ms.Length > 0 Then
            RadPdfViewer1.LoadDocument(ms)
        Else
            AppendSB(Me.Name.ToString() & ": Load: PDF Form Not Found: " & parReportType)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("The report you requested could not be generated.", MsgBoxStyle.OkOnly, "Print Error: " & parReportType)
            SplashPause = False
            ProcessingPause = False
        End If

    End Sub

End Class
