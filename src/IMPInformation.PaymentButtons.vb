' Button handlers on the impound invoice form that save pending changes and then open the dialogs
' for adding, editing or deleting payments, editing the collections date and amount, or creating a
' template from the invoice. The payment and template handlers follow one sequence: set
' WorkingBit, raise the XProcessCount nesting counter, start a wait splash only at the outermost
' level, save the security log and dataset, then check DBLockedProceed before going further. When
' DBLockedProceed holds, the dialog opens with SubFormLoading and NoEvents raised. Afterwards the
' dataset and the invoice's calc query are reloaded and the payment list is rebuilt. A delete that
' changes the payment total also removes the invoice's lien sale row.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region " Payments "

    ''' <summary>
    ''' Pending edits are saved before the add dialog opens, so the dialog and the later reload work
    ''' from the stored data. The dialog receives IMPSQLCriteria, the displayed company name and
    ''' "0".
    ''' </summary>
    Private Sub BILbtnPaymentAdd_Click(sender As Object, e As EventArgs) Handles BILbtnPaymentAdd.Click
        WorkingBit = True
        ' XProcessCount counts nested busy operations. From 0 it becomes 1 and the splash starts;
        ' if another operation already holds 1, it becomes 2 and no second splash is started.
        XProcessCount += 1
        Dim PleaseWait As New ClassXProcessing(10) '' v1.6.60 New PW add
        ' In a single-line If, every colon-separated statement belongs to the Then branch, so the
        ' progress values are reset only when the splash is started.
        If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : PleaseWait.Start()
        AppendSB("Begin Add New Payment")
        Try '' v1.9.3
            AppendSB("Saving Changes...")
            '' 1.6.30a '' 9560
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IMPOUND PAYMENT", "ATTMEPT TO ADD", "NOTHING", "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BIL PaymentAdd")
            Dim errormessage As String = ex.Message
            Dim stacktrace As String = ex.StackTrace
            AppendSB("Message: " & errormessage)
            AppendSB("Stack: " & stacktrace)
            LogGSB()
            ' Both pause flags are true only while the error box is open and are cleared right
            ' after it closes.
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & errormessage & vbCrLf & stacktrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        ' DBLockedProceed is read after the save attempt, even if that attempt threw. When it is
        ' false, the user is warned and the dialog and reload below are skipped.
        If DBLockedProceed Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False : AppendSB("Load Dataset Failed")
        End If
        AppendSB("End Add New Payment - Save")
        XProcessCount -= 1
        ' The counter is clamped at zero, and only the outermost operation clears WorkingBit and
        ' drops the splash reference.
        If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : PleaseWait = Nothing : GC.Collect()
        If DBLockedProceed Then
            ' The previous flag values are kept and later restored rather than forced to False, so
            ' an outer operation that had them set keeps them set.
            Dim SLBIT As Boolean = SubFormLoading : Dim NEBIT As Boolean = NoEvents
            SubFormLoading = True : NoEvents = True
            Dim PPBIT As Boolean = ProcessingPause
            ' Using disposes the modal dialog once it closes, whether the user saved or cancelled.
            Using IMPPaymentsAdd As New IMPPaymentsAdd(IMPSQLCriteria, IMPlblCompanyNameData.Text, "0") '' v1.7.14
                IMPPaymentsAdd.ShowDialog(Me)
            End Using
            ProcessingPause = PPBIT
            ' Single quotes in the invoice number are doubled so the WHERE literal stays intact.
            ' For example, AB'12 becomes 'AB''12'.
            ReloadDataSet() : Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            '' v2.5.17 : v0.01
            FieldPrep() : BILlvwPayments.Items.Clear() : FillPaymentListView()
            SubFormLoading = SLBIT : NoEvents = NEBIT
        End If
        AppendSB("End Add New Payment")
        LogGSB()
    End Sub

    Private Sub BILbtnPaymentEdit_Click(sender As Object, e As EventArgs) Handles BILbtnPaymentEdit.Click
        ' Edit and delete both read SelectedItems(0) later, so they stop here when nothing is
        ' selected.
        If BILlvwPayments.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to edit", MsgBoxStyle.OkOnly, "No payment selected")
            ProcessingPause = False : Exit Sub
        End If
        WorkingBit = True
        XProcessCount += 1
        Dim PleaseWait As New ClassXProcessing(10) '' v1.6.60 New PW add
        If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : PleaseWait.Start()
        AppendSB("Begin Edit Existing Payment")
        Try '' v1.9.3
            AppendSB("Saving Changes...")
            '' 1.6.30a '' 9560
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "IMPOUND PAYMENT", "ATTEMPT TO EDIT", "ID:" & BILlvwPayments.SelectedItems(0).Text, "tbl_PAYMENTS_IMPOUND", IMPSQLCriteria)
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BIL PaymentEdit")
            Dim errormessage As String = ex.Message
            Dim stacktrace As String = ex.StackTrace
            AppendSB("Message: " & errormessage)
            AppendSB("Stack: " & stacktrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & errormessage & vbCrLf & stacktrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        If DBLockedProceed Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False : AppendSB("Load Dataset Failed")
        End If
        AppendSB("End Edit Existing Payment")
        XProcessCount -= 1
        If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : PleaseWait = Nothing : GC.Collect()
        If DBLockedProceed Then
            Dim SLBIT As Boolean = SubFormLoading : Dim NEBIT As Boolean = NoEvents
            SubFormLoading = True : NoEvents = True
            ' RowID is taken from the selected list item before the dialog opens. This happens
            ' after the save, so the selection must still be present at this point.
            RowID = BILlvwPayments.SelectedItems(0).Text
            Using IMPPaymentsEdit As New IMPPaymentsEdit
                IMPPaymentsEdit.ShowDialog(Me)
            End Using
            ' The reload follows the dialog so the payment list and totals reflect whatever the
            ' dialog changed.
            ReloadDataSet() : Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            '' v2.5.17 : v0.01
            FieldPrep() : BILlvwPayments.Items.Clear() : FillPaymentListView()
            SubFormLoading = SLBIT : NoEvents = NEBIT
        End If
        LogGSB()
    End Sub

    Private Sub BILbtnPaymentDelete_Click(sender As Object, e As EventArgs) Handles BILbtnPaymentDelete.Click
        If BILlvwPayments.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an item to delete", MsgBoxStyle.OkOnly, "No payment selected")
            ProcessingPause = False : Exit Sub
        End If
        WorkingBit = True
        XProcessCount += 1
        Dim PleaseWait As New ClassXProcessing(10) '' v1.6.60 New PW add
        If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : PleaseWait.Start()
        AppendSB("Begin Delete Existing Payment")
        Try '' v1.9.3
            AppendSB("Saving Changes...")
            ' The delete path writes no new security log entry of its own. It only persists what
            ' is already pending, then saves the dataset.
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BIL PaymentDelete")
            Dim errormessage As String = ex.Message
            Dim stacktrace As String = ex.StackTrace
            AppendSB("Message: " & errormessage)
            AppendSB("Stack: " & stacktrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & errormessage & vbCrLf & stacktrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        If DBLockedProceed Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False : AppendSB("Load Dataset Failed")
        End If
        AppendSB("End Delete Existing Payment")
        XProcessCount -= 1
        If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : PleaseWait = Nothing : GC.Collect()
        If DBLockedProceed Then
            ' The payment total is captured before the dialog and compared after the reload. For
            ' example, 300 before and 200 after means a payment was removed and the lien sale is
            ' deleted; an unchanged 300, as when the dialog is cancelled, leaves it alone.
            Dim PAYMENTSTOTALBEFORE As Double : PAYMENTSTOTALBEFORE = Convert.ToDouble(DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL)
            Dim SLBIT As Boolean = SubFormLoading : Dim NEBIT As Boolean = NoEvents
            SubFormLoading = True : NoEvents = True
            RowID = BILlvwPayments.SelectedItems(0).Text
            Using IMPPaymentsDelete As New IMPPaymentsDelete
                IMPPaymentsDelete.ShowDialog(Me)
            End Using
            ' Unlike add and edit, the flags are restored here before the reload rather than after
            ' it.
            SubFormLoading = SLBIT : NoEvents = NEBIT
            ReloadDataSet() : Load_qry_IMPOUND_INFO_CALC(" WHERE INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")
            If PAYMENTSTOTALBEFORE <> Convert.ToDouble(DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL) Then
                Try
                    ' Setting KeepDBConnectionOpen to False makes the Finally block close the
                    ' connection once the delete has run.
                    KeepDBConnectionOpen = False
                    Try
                        ' When CheckDBConnection(True) fails, an exception is raised instead, so
                        ' the outer handler reports that the lien sale was not removed.
                        If CheckDBConnection(True) Then
                            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                            ' The adapter's DeleteCommand text is replaced with a statement that
                            ' removes every lien sale row for this invoice, with quotes doubled as
                            ' in the reload.
                            DA_tbl_LIEN_SALE.DeleteCommand.CommandText = "DELETE FROM tbl_LIEN_SALE " _
                                & "WHERE (LIEN_SALE_INVOICE = '" & Replace(IMPSQLCriteria, "'", "''") & "')"
                            ' ExecuteScalar runs the delete, and its return value is ignored.
                            DA_tbl_LIEN_SALE.DeleteCommand.ExecuteScalar()
                        Else
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": DeletePayment-DeleteLS")
                            Throw ex
                        End If
                    Catch ex As Exception
                        ' Rethrown to the outer handler, which logs it and tells the user. The
                        ' field and list refresh below still runs.
                        Throw ex
                    Finally
                        ' This runs on success and on failure, so the connection is not left open
                        ' after an error.
                        If KeepDBConnectionOpen = False Then
                            OleDbConnection1.Close()
                        End If
                    End Try
                    ' The lien sale table is reloaded only after a successful delete, because an
                    ' exception skips this line.
                    Load_tbl_LIEN_SALE(False, False, False)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": BIL PaymentDelete - Remove Lien Sale")
                    Dim errormessage As String = ex.Message
                    Dim stacktrace As String = ex.StackTrace
                    AppendSB("Message: " & errormessage)
                    AppendSB("Stack: " & stacktrace)
                    LogGSB()
                    ProcessingPause = True : SplashPause = True
                    ' Unlike the general error box, this message shows only the exception text,
                    ' without the stack trace.
                    MsgBox("The pending lien sale for this invoice could not be removed: " & vbCrLf & vbCrLf & errormessage, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False : ProcessingPause = False
                End Try
            End If
            '' v2.5.17 : v0.01
            FieldPrep() : BILlvwPayments.Items.Clear() : FillPaymentListView()
        End If
        LogGSB()
    End Sub

#End Region

    '' v3.0.1.5 -- New
    Private Sub BILbtnCollectionsDate_Click(sender As Object, e As EventArgs) Handles BILbtnCollectionsDate.Click
        ' Clicks are ignored while the form is loading or events are suppressed, so a programmatic
        ' change cannot toggle the edit mode.
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        ' The button caption is the mode switch: "Save Collections Date" means the picker is open
        ' and this click saves.
        If BILbtnCollectionsDate.Text = "Save Collections Date" Then
            ' A stored date on or before 1/2/1901 is treated as unset. With a real date already
            ' present, the picker's value is saved; otherwise today's date is stored instead of
            ' the picker's.
            If CDate(BILlblDataCollectionsDate.Text).Date > CDate("1/2/1901").Date Then
                BILlblDataCollectionsDate.Text = FormatDateTime(CDate(BILdtpCollectionsDate.Text), DateFormat.ShortDate).ToString
            Else
                BILlblDataCollectionsDate.Text = FormatDateTime(Now, DateFormat.ShortDate).ToString
            End If
            ' The date lives only in the label text at this point, so the label must be set before
            ' this save runs.
            Save_tbl_RC_DATA()
            BILbtnCollectionsDate.Text = "Edit Collections Date" : BILdtpCollectionsDate.Visible = False
            ' The descriptive caption is shown only for a real date; for an unset date it is
            ' blanked.
            If CDate(BILlblDataCollectionsDate.Text).Date > CDate("1/2/1901").Date Then
                BILlblCollectionsDate.Text = "Date Invoice Sent to Collections: " & FormatDateTime(CDate(BILlblDataCollectionsDate.Text), DateFormat.ShortDate)
            Else
                BILlblCollectionsDate.Text = ""
            End If
        Else
            ' Entering edit mode shows the picker and clears the caption until the date is saved
            ' again.
            BILbtnCollectionsDate.Text = "Save Collections Date" : BILdtpCollectionsDate.Visible = True : BILlblCollectionsDate.Text = ""
        End If

    End Sub

    '' v3.0.1.8
    Private Sub BILbtnCollectionsAmount_Click(sender As Object, e As EventArgs) Handles BILbtnCollectionsAmount.Click
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        ' The caption again carries the mode: "Save Amount" means the text box is editable and
        ' this click saves it.
        If BILbtnCollectionsAmount.Text = "Save Amount" Then
            ' CDec throws on empty or non-numeric text; the user is told and nothing is saved. The
            ' saved amount must be a valid number, for example "125.50" becomes 125.50D.
            Dim CollAmount As Decimal
            Try
                CollAmount = CDec(BILtxtCollectionsAmount.Text)
            Catch ex As Exception
                ProcessingPause = True
                MsgBox("Please enter a valid amount.", MsgBoxStyle.OkOnly, "Invalid Amount")
                ProcessingPause = False : Exit Sub
            End Try
            ' The amount is written to the first row of the RC data table, so that row must exist.
            DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_COLLECTION_AMOUNT = CollAmount
            ' After saving, the text box is locked and the caption switches so the next click
            ' re-enters edit mode.
            Save_tbl_RC_DATA() : BILbtnCollectionsAmount.Text = "Set Amount Submitted" : BILtxtCollectionsAmount.Enabled = False
        Else
            BILbtnCollectionsAmount.Text = "Save Amount" : BILtxtCollectionsAmount.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pending changes are saved first so the template is built from the stored invoice, not from
    ''' unsaved edits.
    ''' </summary>
    Private Sub IMPbtnSaveTemplate_Click(sender As Object, e As EventArgs) Handles IMPbtnSaveTemplate.Click
        '' v1.8.26c

        WorkingBit = True '' v1.7.15 All
        XProcessCount += 1
        Dim PleaseWait As New ClassXProcessing(10)
        If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : PleaseWait.Start()
        AppendSB("Begin Save Template")
        '' 1.6.8b R
        Try '' v1.9.3
            AppendSB("Saving Changes...")
            Save_tbl_SECLOG()
            SaveDataset()
            AppendSB("Changes Saved")
            LogGSB()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": IMP SaveTemplate")
            Dim errormessage As String = ex.Message
            Dim stacktrace As String = ex.StackTrace
            AppendSB("Message: " & errormessage)
            AppendSB("Stack: " & stacktrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & errormessage & vbCrLf & stacktrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        If DBLockedProceed Then
            FieldPrep()
        Else
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False : AppendSB("Load Dataset Failed")
        End If
        AppendSB("End Save Template")
        XProcessCount -= 1
        If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : PleaseWait = Nothing : GC.Collect()
        If DBLockedProceed Then
            ' TemplateName is cleared before the prompt. A cancelled InputBox returns an empty
            ' string, which is handled the same as a blank name.
            TemplateName = ""
            TemplateName = InputBox("Please enter a name for the new template:", "New Template From Invoice")
            If TemplateName = "" Then
                ProcessingPause = True
                MsgBox("No name was entered, template not created.", MsgBoxStyle.OkOnly, "Missing Template Name")
                ProcessingPause = False
            Else
                ' CreateTemplate, TemplateType and TemplateBUSQL are set before BulkUpdates opens.
                ' Only the first two are reset afterwards, so TemplateBUSQL keeps this invoice's
                ' criteria.
                CreateTemplate = True : TemplateType = "IMP" : TemplateBUSQL = IMPSQLCriteria
                Using BulkUpdates As New BulkUpdates
                    BulkUpdates.ShowDialog(Me)
                End Using
                CreateTemplate = False : TemplateType = ""
            End If
        End If
        ' Log output collected during the handler is flushed here, including when no template was
        ' created.
        LogGSB()
    End Sub

End Class
