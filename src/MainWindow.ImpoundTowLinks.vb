' Handles the impound tab's linked actions on the main form: finding the DMV report linked to an
' invoice, queuing it for printing, opening the impound information dialog on a chosen tab, and
' loading the storage calculator from the displayed labels. The methods share state through
' TowAdminGlobal. The link handlers set IMPSQLCriteria and SubTPIndex before showing
' IMPInformation, then reload the data sets while XProcessCount is held above zero. Nested callers
' only adjust that counter, so the outermost caller alone starts a ClassXProcessing and resets the
' progress values. Every error path logs through AppendSB and LogGSB, then raises ProcessingPause
' and SplashPause around a modal message box.
Imports System.Data.OleDb
Imports System.Math

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the full path of the IMPOUND-type DMVReport.txt linked-file row for the invoice, or
    ''' an empty string when no row matches or the query throws. When more than one row matches,
    ''' only the first row in the filled table is used.
    ''' </summary>
    Private Function GetDMVLocation(ByVal parInvoiceNumber As String) As String
        Dim xProcessing As ClassXProcessing
        ' Reference-counted processing state: only the call that brings XProcessCount to 1 resets
        ' the progress values and starts the processing object. A nested call only bumps the
        ' counter, and its own ClassXProcessing is built but never started.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        xProcessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProcessing.Start()
        End If
        Dim Result As Integer
        Dim CSResult As Boolean = False
        ' Each single quote in the invoice number is doubled so it stays inside the SQL literal;
        ' for example, AB'12 becomes AB''12.
        DA_tbl_LINKED_FILES.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_LINKED_FILES() & " FROM tbl_LINKED_FILES " &
                                            "WHERE (LINKED_FILE_INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "') " &
                                            "AND (LINKED_FILE_TYPE = 'IMPOUND') " &
                                            "AND (LINKED_FILE_NAME = 'DMVReport.txt')"
        Try
            ' The data set is cleared before filling, so rows from an earlier invoice cannot raise
            ' the count or be returned as row 0 below.
            DS_tbl_LINKED_FILES1.Clear()
            ' The connection is opened explicitly, and the Finally block closes it even when Open
            ' or Fill throws.
            oConnTowAdmin.Open()
            DA_tbl_LINKED_FILES.Fill(DS_tbl_LINKED_FILES1)
            ' The row count is read through the form's binding context for the filled table; any
            ' positive count marks a match.
            With Me.BindingContext(DS_tbl_LINKED_FILES1, "tbl_LINKED_FILES")
                Result = .Count
                If Result > 0 Then
                    CSResult = True
                Else
                    CSResult = False
                End If
            End With
        Catch ex As Exception
            ' On failure CSResult stays False, so the caller gets an empty string instead of an
            ' exception.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": GetDMVLocation")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' Both pause flags are raised only while the modal error box is open and are lowered
            ' once it is dismissed.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            oConnTowAdmin.Close()
        End Try
        ' Releases this call's hold on the counter. Only when it falls to zero or below is it
        ' clamped to zero and WorkingBit cleared.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
        If CSResult Then
            ' The three parts are joined with no separator added, so LinkedFileLoc and
            ' LINKED_FILE_LOCATION must already end with a path separator. For example, base\ plus
            ' sub\ plus DMVReport.txt gives base\sub\DMVReport.txt.
            Return TowAdminGlobal.LinkedFileLoc & DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_LOCATION.ToString() & DS_tbl_LINKED_FILES1.tbl_LINKED_FILES(0).LINKED_FILE_NAME.ToString()
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' Looks for the invoice's DMVReport.txt in up to three impound folders, in a fixed order. The
    ''' first folder is built with AutoNumberGen(date, False), the second has no auto-number
    ''' segment, and the third uses TAFilesAutoNumberGen(date). At the first hit it adds one
    ''' DMVREPORT row to the print-manager table. If no folder holds the file, the user is asked to
    ''' re-link it.
    ''' </summary>
    Private Sub PrintDMVReport(ByVal parInvoiceNumber As String, ByVal parSavePrintMGR As Boolean, ByVal parImpoundDate As Date)
        Dim FileLoc As String
        Dim ImpAutoNumber As String = TowAdminGlobal.AutoNumberGen(parImpoundDate, False)
        FileLoc = TowAdminGlobal.TAFiles(True, "IMPOUND", "", True, ImpAutoNumber) & parInvoiceNumber & "\DMVReport.txt"
        If IO.File.Exists(FileLoc) Then
            Try
                ' The row uses 1/1/1901 as its date value. When parSavePrintMGR is False, the row
                ' stays only in DS_tbl_PRINT_MGR1 until Save_tbl_PRINT_MGR runs, so a caller can
                ' queue several reports and save once.
                Me.DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, parInvoiceNumber, 1, "DMVREPORT", 0)
                If parSavePrintMGR Then
                    ' Errors here are tagged MSC Open in the log, as in the other two branches.
                    Save_tbl_PRINT_MGR()
                End If
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": MSC Open")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        Else
            ' Second location: the same impound folder call without the auto-number argument.
            If IO.File.Exists(TowAdminGlobal.TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt") Then
                FileLoc = TowAdminGlobal.TAFiles(True, "IMPOUND", "", True) & parInvoiceNumber & "\DMVReport.txt"
                Try
                    Me.DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, parInvoiceNumber, 1, "DMVREPORT", 0)
                    If parSavePrintMGR Then
                        Save_tbl_PRINT_MGR()
                    End If
                Catch ex As Exception
                    TowAdminGlobal.AppendSB(Me.Name.ToString & ": MSC Open")
                    TowAdminGlobal.AppendSB("Message: " & ex.Message)
                    TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                    TowAdminGlobal.LogGSB()
                    TowAdminGlobal.ProcessingPause = True
                    TowAdminGlobal.SplashPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                           ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    TowAdminGlobal.SplashPause = False
                    TowAdminGlobal.ProcessingPause = False
                End Try

            Else

                ' Third location: the auto-number now comes from TAFilesAutoNumberGen instead of
                ' AutoNumberGen, and the path is rebuilt from it.
                ImpAutoNumber = TowAdminGlobal.TAFilesAutoNumberGen(parImpoundDate)
                FileLoc = TowAdminGlobal.TAFiles(True, "IMPOUND", "", True, ImpAutoNumber) & parInvoiceNumber & "\DMVReport.txt"
                If IO.File.Exists(FileLoc) Then
                    Try
                        Me.DS_tbl_PRINT_MGR1.tbl_PRINT_MGR.Addtbl_PRINT_MGRRow(#1/1/1901#, parInvoiceNumber, 1, "DMVREPORT", 0)
                        If parSavePrintMGR Then
                            Save_tbl_PRINT_MGR()
                        End If
                    Catch ex As Exception
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": MSC Open")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                               ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False
                    End Try

                Else
                    ' Only ProcessingPause is raised around this message; SplashPause is left as
                    ' it was.
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("The Tow Administrator could not find the DMV report for invoice " & parInvoiceNumber & ". Please re-link the file.", MsgBoxStyle.OkOnly, "File Not Found")
                    TowAdminGlobal.ProcessingPause = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens IMPInformation on sub-tab 0 for the invoice shown on the form. After the dialog
    ''' closes, it refreshes the data sets and redisplays the current record.
    ''' </summary>
    Private Sub IMPTowInformation_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPTowInformation.LinkClicked
        Dim xProcessing As ClassXProcessing
        TowAdminGlobal.AppendSB("Impound - Click Tow Information")
        Try
            ' The invoice number is taken from the label text, so it must already be displayed
            ' before the link is clicked.
            TowAdminGlobal.IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
            TowAdminGlobal.SubTPIndex = 0
            ' These flags are set before the dialog is created and are not cleared in this method.
            TowAdminGlobal.SubFormLoading = True
            TowAdminGlobal.NoEvents = True
            ' TimerBypass is raised while the modal dialog is open and lowered after it returns
            ' or, in the Catch, after it throws.
            TowAdminGlobal.TimerBypass = True
            Using NewForm As New IMPInformation
                NewForm.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
        Catch ex As Exception
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMP TowInformation (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' The processing hold starts only after the modal dialog has closed, so it covers the
        ' reload and not the time the user spends in the dialog.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        xProcessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProcessing.Start()
        End If
        Try
            ' RefreshDataSet and StateFillDataSet run with KeepDBConnectionOpen set. The
            ' connection is then closed here before the position-changed refresh.
            TowAdminGlobal.KeepDBConnectionOpen = True
            RefreshDataSet()
            StateFillDataSet()
            TowAdminGlobal.KeepDBConnectionOpen = False
            Me.oConnTowAdmin.Close()
            ' Runs after the connection is closed, so the displayed fields reflect the newly
            ' filled data.
            DS_Impound_Info1_PositionChanged()
            ' A False DBLockedProceed after the reload is reported with OopsMessage rather than
            ' through an exception. No stack trace is logged on this path.
            If TowAdminGlobal.DBLockedProceed = False Then
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPTowInformation (3)")
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       TowAdminGlobal.OopsMessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End If
            ' In this handler the end marker is logged inside the Try block, so it is skipped when
            ' the reload throws.
            TowAdminGlobal.AppendSB("End Tow Information")
            TowAdminGlobal.LogGSB()
        Catch ex As Exception
            ' Clears the keep-open flag and closes the connection before logging, so a failed fill
            ' does not leave the connection or the flag held.
            TowAdminGlobal.KeepDBConnectionOpen = False
            Me.oConnTowAdmin.Close()
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPTowInformation (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' Releases the hold taken above whether or not the reload succeeded.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the tow information link, but the dialog opens on sub-tab 1.
    ''' </summary>
    Private Sub IMPVehicleInformation_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPVehicleInformation.LinkClicked
        Dim xProcessing As ClassXProcessing
        TowAdminGlobal.AppendSB("Impound - Click Vehicle Information")
        Try
            TowAdminGlobal.IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
            TowAdminGlobal.SubTPIndex = 1
            TowAdminGlobal.SubFormLoading = True
            TowAdminGlobal.NoEvents = True
            TowAdminGlobal.TimerBypass = True
            Using NewForm As New IMPInformation
                NewForm.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
        Catch ex As Exception
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPVehicleInformation (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' Hold taken only after the dialog returns, as in the tow information handler.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        xProcessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProcessing.Start()
        End If
        Try
            TowAdminGlobal.KeepDBConnectionOpen = True
            ' The reload order is the same as in the tow information handler: RefreshDataSet, then
            ' StateFillDataSet, then close, then the position refresh.
            RefreshDataSet()
            StateFillDataSet()
            TowAdminGlobal.KeepDBConnectionOpen = False
            Me.oConnTowAdmin.Close()
            DS_Impound_Info1_PositionChanged()
            If TowAdminGlobal.DBLockedProceed = False Then
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPVehicleInformation (3)")
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       TowAdminGlobal.OopsMessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End If
        Catch ex As Exception
            TowAdminGlobal.KeepDBConnectionOpen = False
            Me.oConnTowAdmin.Close()
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPVehicleInformation (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
        ' The end marker is logged after the counter is released, so it is written even when the
        ' reload failed.
        TowAdminGlobal.AppendSB("End Vehicle Information")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Opens IMPInformation on sub-tab 3. Unlike the other two links, it reloads with LoadDataSet
    ''' before StateFillDataSet.
    ''' </summary>
    Private Sub IMPStorageInformation_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPStorageInformation.LinkClicked
        Dim xProcessing As ClassXProcessing
        TowAdminGlobal.AppendSB("Impound - Click Storage Information")
        Try
            TowAdminGlobal.IMPSQLCriteria = Me.IMPlblInvoiceNumberData.Text
            TowAdminGlobal.SubTPIndex = 3
            TowAdminGlobal.SubFormLoading = True
            TowAdminGlobal.NoEvents = True
            TowAdminGlobal.TimerBypass = True
            Using NewForm As New IMPInformation
                NewForm.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
        Catch ex As Exception
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPStorageInformation (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        xProcessing = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            xProcessing.Start()
        End If
        Try
            TowAdminGlobal.KeepDBConnectionOpen = True
            ' LoadDataSet is called here where the tow and vehicle links call RefreshDataSet.
            LoadDataSet()
            StateFillDataSet()
            TowAdminGlobal.KeepDBConnectionOpen = False
            Me.oConnTowAdmin.Close()
            DS_Impound_Info1_PositionChanged()
            If TowAdminGlobal.DBLockedProceed = False Then
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPStorageInformation (3)")
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                       TowAdminGlobal.OopsMessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End If
        Catch ex As Exception
            TowAdminGlobal.KeepDBConnectionOpen = False
            Me.oConnTowAdmin.Close()
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPStorageInformation (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' Releases the processing hold before the end marker is logged.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            xProcessing = Nothing
            GC.Collect()
        End If
        TowAdminGlobal.AppendSB("End Storage Information")
        TowAdminGlobal.LogGSB()
    End Sub

    ''' <summary>
    ''' Copies the displayed charge, rate, distance and date labels into the Calculator globals,
    ''' then opens CalculatorStorage modally. An empty label becomes 0.0, or 1/1/1901 for the two
    ''' dates.
    ''' </summary>
    Private Sub IMPCalculator_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles IMPCalculator.LinkClicked
        TowAdminGlobal.AppendSB("Impound - Click Calculator")
        Try
            If Me.IMPlblBaseChargeData.Text = "" Then
                TowAdminGlobal.CalculatorBaseRate = 0.0

            Else
                ' Non-empty text is converted implicitly. Text that is not numeric throws
                ' InvalidCastException, which jumps to the Catch, so the calculator is not shown.
                ' Any globals already assigned keep their new values.
                TowAdminGlobal.CalculatorBaseRate = Me.IMPlblBaseChargeData.Text
            End If
            If Me.IMPlblStorageRateData.Text = "" Then
                TowAdminGlobal.CalculatorStorageRate = 0.0

            Else
                TowAdminGlobal.CalculatorStorageRate = Me.IMPlblStorageRateData.Text
            End If
            If Me.IMPlblTaxRateData.Text = "" Then
                TowAdminGlobal.CalculatorTaxRate = 0.0

            Else
                TowAdminGlobal.CalculatorTaxRate = Me.IMPlblTaxRateData.Text
            End If
            If Me.IMPlblNetChargeData.Text = "" Then
                TowAdminGlobal.CalculatorMiscRate = 0.0

            Else
                TowAdminGlobal.CalculatorMiscRate = Me.IMPlblNetChargeData.Text
            End If
            If Me.IMPlblTotalPaymentsData.Text = "" Then
                TowAdminGlobal.CalculatorPayments = 0.0

            Else
                TowAdminGlobal.CalculatorPayments = Me.IMPlblTotalPaymentsData.Text
            End If
            If Me.IMPlblRemoveStorageData.Text = "" Then
                TowAdminGlobal.CalculatorRemoveStorage = 0.0

            Else
                TowAdminGlobal.CalculatorRemoveStorage = Me.IMPlblRemoveStorageData.Text
            End If
            ' Hours are computed only when both the start and end labels hold text. Otherwise the
            ' hours stay 0.0 and TowAdminWA.HoursWorked is not called.
            If Me.IMPlblImpoundStartData.Text = "" Or
                    Me.IMPlblImpoundEndData.Text = "" Then
                TowAdminGlobal.CalculatorHoursWorked = 0.0
            Else
                Dim AgencyFlatAmt As Boolean
                ' An empty agency-flat label means False. Other text goes through VB's
                ' string-to-Boolean conversion, so True or False work, and a numeric string is
                ' True when non-zero.
                If Me.IMPlblAgencyFlat.Text = "" Then
                    AgencyFlatAmt = False
                Else
                    AgencyFlatAmt = Me.IMPlblAgencyFlat.Text
                End If
                ' The raw start and end label strings are passed, together with the agency-flat
                ' flag.
                TowAdminGlobal.CalculatorHoursWorked = TowAdminWA.HoursWorked(Me.IMPlblImpoundStartData.Text, Me.IMPlblImpoundEndData.Text, AgencyFlatAmt)
            End If
            If Me.IMPlblImpoundStartData.Text = "" Then
                ' 1/1/1901 is the no-date value, the same one used for the print-manager rows.
                TowAdminGlobal.CalculatorStartTow = #1/1/1901#

            Else
                TowAdminGlobal.CalculatorStartTow = Me.IMPlblImpoundStartData.Text
            End If
            If Me.IMPlblImpoundEndData.Text = "" Then
                TowAdminGlobal.CalculatorEndTow = #1/1/1901#

            Else
                TowAdminGlobal.CalculatorEndTow = Me.IMPlblImpoundEndData.Text
            End If
            If Me.IMPlblPickupDistData.Text = "" Then
                TowAdminGlobal.CalculatorPickupDist = 0.0

            Else
                TowAdminGlobal.CalculatorPickupDist = Me.IMPlblPickupDistData.Text
            End If
            If Me.IMPlblPickupRateData.Text = "" Then
                TowAdminGlobal.CalculatorPickupRate = 0.0

            Else
                TowAdminGlobal.CalculatorPickupRate = Me.IMPlblPickupRateData.Text
            End If
            If Me.IMPlblDropDistData.Text = "" Then
                TowAdminGlobal.CalculatorDropDist = 0.0

            Else
                TowAdminGlobal.CalculatorDropDist = Me.IMPlblDropDistData.Text
            End If
            If Me.IMPlblDropRateData.Text = "" Then
                TowAdminGlobal.CalculatorDropRate = 0.0

            Else
                TowAdminGlobal.CalculatorDropRate = Me.IMPlblDropRateData.Text
            End If
            ' TimerBypass is held only while the calculator dialog is open. If the dialog throws,
            ' the Catch resets it.
            TowAdminGlobal.TimerBypass = True
            Using NewForm As New CalculatorStorage
                NewForm.ShowDialog(Me)
            End Using
            TowAdminGlobal.TimerBypass = False
        Catch ex As Exception
            ' Clears the bypass on any failure, including a failed label conversion before the
            ' dialog was opened.
            TowAdminGlobal.TimerBypass = False
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": IMPCalculator (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine &
                   ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        ' The end marker is logged whether or not the calculator opened.
        TowAdminGlobal.AppendSB("End Calculator")
        TowAdminGlobal.LogGSB()
    End Sub

End Class
