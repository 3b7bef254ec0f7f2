' Loads the active billing accounts when the form opens, fills the summary, interested-party and
' linked-file list views from their datasets, and switches buttons and menu items between browse
' and edit states under the security flags. The load handler builds the select text for the
' database type and reloads the dataset. Only when DBLockedProceed is still set does it then match
' the company combo, fill the summary list and apply security. Shared flags and the XProcessCount
' counter are raised at the start of a load and lowered at its end, so only the first of
' overlapping loads starts the ClassXProcessing worker and only the last clears WorkingBit.
' Comments longer than 250 characters are moved into a text file that is recorded as a linked-file
' row, with a retry loop for a locked database, and ValidateCAM checks every listed name and then
' reloads the list.
Imports System.Data.OleDb

Partial Public Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    Private Sub CustomerAccountManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        ' These shared flags stay raised for the whole load: SubFormLoading is cleared near the
        ' end, and WorkingBit is cleared only when the counter returns to zero.
        SubFormLoading = True
        NoEvents = True
        GlobalBool = True
        WorkingBit = True
        ' Counts overlapping loads. A first load takes the counter from 0 to 1 and starts the
        ' worker; a second load that is still running takes it from 1 to 2 and skips the start.
        XProcessCount += 1
        Dim x As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Puts a counter that had fallen below zero back to 1, so the matching decrement at
            ' the end brings it back to 0.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            x.Start()
        End If
        ' Status text is appended only while TAClosing is False, and the same guard wraps the end
        ' message and log write.
        If TAClosing = False Then AppendSB("Begin Loading CAM")
        '========================================================================================================
        'Setup OleDb connections 
        '========================================================================================================
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        '========================================================================================================
        Select Case SQL_DatabaseType
            ' The MDE branch and the fallback compare INACTIVE with the literal False, while the
            ' SQL branch compares it with 0. Either way only active accounts are loaded, ordered
            ' by name.
            Case "MDE"
                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME ASC"
            Case "SQL"
                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME ASC"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME ASC"
        End Select
        '========================================================================================================

        ReloadDataSet(True)

        ' Runs whatever the reload reported, before DBLockedProceed is tested.
        Call Load_tbl_COMPANY_INFO()

        ' The branch depends on DBLockedProceed as it stands after the reload and the company
        ' load.
        If DBLockedProceed Then
            Call ComboSelect()
            Call FillListView()
            Call SetSecurity()
            ' This comes after SetSecurity on purpose: SetSecurity may enable Apply, Save, Add
            ' New, New and Delete, and an expired state has to switch them off again afterwards.
            If NotExpired = False Then
                CAMbtnApply.Enabled = False
                mnuSave.Enabled = False
                CAMbtnAddNew.Enabled = False
                mnuNew.Enabled = False
                mnuDelete.Enabled = False
            End If
        Else
            ' ProcessingPause is raised only while the modal box is open, a pattern repeated
            ' around every message box in this class.
            ProcessingPause = True
            MsgBox("Unable to Load Customer Account Information", MsgBoxStyle.OkOnly, "Load Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - CustomerAccountManager")
        End If

        If TAClosing = False Then
            AppendSB("End Loading CAM")
            LogGSB()
        End If
        ' Only the load that brings the counter to zero, or below it, clears WorkingBit and drops
        ' the worker reference.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            x = Nothing
            GC.Collect()
        End If
        SubFormLoading = False
        ' With ExecuteValidation set, the form checks every listed name and closes itself from
        ' inside its own Load handler.
        If ExecuteValidation Then
            ValidateCAM()
            Me.Close()
        End If

        ' A lock failure left in DBLockedFail also closes the form before it is shown.
        If DBLockedFail Then Me.Close()
        Me.TopMost = True
        Timer1.Interval = 500
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Selects the combo item whose text equals CAMlblDataCompany. For example, with three items
    ''' and the label matching index 2, the loop steps through index 0 (loopCount 1) and index 1
    ''' (loopCount 2) and stops at index 2 when loopCount reaches 3. If no item matches, the first
    ''' item is selected and its text is written back into the label.
    ''' </summary>
    Private Sub ComboSelect()
        Dim loopCount As Integer = 1
        Dim CompanyFound As Boolean = False
        ' When nothing is selected, the combo is cleared whatever the label holds; an empty combo
        ' always takes this path.
        If CAMcboAssignCompany.SelectedIndex >= 0 Then
            ' A "." label means no company, the same placeholder that NoNulls writes into an empty
            ' label.
            If CAMlblDataCompany.Text = "." Then
                CAMcboAssignCompany.SelectedIndex = -1
                CAMcboAssignCompany.Text = ""
            Else
                CAMcboAssignCompany.SelectedIndex = 0
                ' The loopCount limit stops the search on the last item, so SelectedIndex never
                ' passes Items.Count - 1. With a single item the loop body does not run.
                Do Until CAMcboAssignCompany.Text = CAMlblDataCompany.Text Or loopCount = CAMcboAssignCompany.Items.Count
                    CAMcboAssignCompany.SelectedIndex += 1
                    loopCount += 1
                Loop
                If CAMlblDataCompany.Text <> CAMcboAssignCompany.Text Then
                    CAMcboAssignCompany.SelectedIndex = 0
                    CAMlblDataCompany.Text = CAMcboAssignCompany.Text
                End If
                loopCount = 1
            End If
        Else
            CAMcboAssignCompany.SelectedIndex = -1
            CAMcboAssignCompany.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Acts only when Security_Activate is True; otherwise every control keeps its current state.
    ''' Each permission sets its buttons and menu items in both directions, so calling this after
    ''' GoIntoEdit or ExitEdit overrides whatever they enabled.
    ''' </summary>
    Private Sub SetSecurity()
        'Configuration
        If Security_Activate = True Then
            If Security_Configuration_Add = False Then
                CAMbtnAddNew.Enabled = False
                mnuNew.Enabled = False
                CAMbtnAgentAdd.Enabled = False
                CAMbtnLinkedAdd.Enabled = False
            Else
                CAMbtnAddNew.Enabled = True
                mnuNew.Enabled = True
                CAMbtnAgentAdd.Enabled = True
                CAMbtnLinkedAdd.Enabled = True
            End If
            If Security_Configuration_Edit = False Then
                CAMbtnApply.Enabled = False
                mnuSave.Enabled = False
                CAMbtnAgentEdit.Enabled = False
                CAMbtnLinkedOpen.Enabled = False
            Else
                CAMbtnApply.Enabled = True
                mnuSave.Enabled = True
                CAMbtnAgentEdit.Enabled = True
                CAMbtnLinkedOpen.Enabled = True
            End If
            If Security_Configuration_Delete = False Then
                mnuDelete.Enabled = False
                CAMbtnAgentDelete.Enabled = False
                CAMbtnLinkedRemove.Enabled = False
            Else
                mnuDelete.Enabled = True
                CAMbtnAgentDelete.Enabled = True
                CAMbtnLinkedRemove.Enabled = True
            End If
        End If
    End Sub

    Private Sub AddNewCustomer()
        CAMchkInactive.Checked = False
    End Sub

    ''' <summary>
    ''' Fills empty fields with placeholders: "False" for the inactive label, 0 for the rate,
    ''' discount, drop and pickup fields, and "." for every other text field. The caller's NoEvents
    ''' value is saved and restored, so a caller that already had it raised keeps it raised.
    ''' </summary>
    Private Sub NoNulls()
        Dim x As Boolean = NoEvents
        NoEvents = True
        If CAMlblInactiveData.Text = "" Then CAMlblInactiveData.Text = "False"
        If CAMtxtBaseRate.Text = "" Then CAMtxtBaseRate.Text = 0
        If CAMtxtMileageRate.Text = "" Then CAMtxtMileageRate.Text = 0
        If CAMtxtBillingMethod.Text = "" Then CAMtxtBillingMethod.Text = "."
        If CAMtxtPhone.Text = "" Then CAMtxtPhone.Text = "."
        If CAMtxtFax.Text = "" Then CAMtxtFax.Text = "."
        If CAMtxtCustomerName.Text = "" Then CAMtxtCustomerName.Text = "."
        If CAMtxtPhysicalAddress.Text = "" Then CAMtxtPhysicalAddress.Text = "."
        If CAMtxtPhysicalCity.Text = "" Then CAMtxtPhysicalCity.Text = "."
        If CAMtxtPhysicalState.Text = "" Then CAMtxtPhysicalState.Text = "."
        If CAMtxtPhysicalZip.Text = "" Then CAMtxtPhysicalZip.Text = "."
        If CAMtxtMailingAddress.Text = "" Then CAMtxtMailingAddress.Text = "."
        If CAMtxtMailingCity.Text = "" Then CAMtxtMailingCity.Text = "."
        If CAMtxtMailingState.Text = "" Then CAMtxtMailingState.Text = "."
        If CAMtxtMailingZip.Text = "" Then CAMtxtMailingZip.Text = "."
        If CAMtxtBillingAddress.Text = "" Then CAMtxtBillingAddress.Text = "."
        If CAMtxtBillingCity.Text = "" Then CAMtxtBillingCity.Text = "."
        If CAMtxtBillingState.Text = "" Then CAMtxtBillingState.Text = "."
        If CAMtxtBillingZip.Text = "" Then CAMtxtBillingZip.Text = "."
        If CAMtxtComments.Text = "" Then CAMtxtComments.Text = "."
        If CAMtxtAccountRep.Text = "" Then CAMtxtAccountRep.Text = "."
        If CAMtxtDiscount.Text = "" Then CAMtxtDiscount.Text = 0
        If CAMtxtEmail.Text = "" Then CAMtxtEmail.Text = "."
        If CAMtxtDropRate.Text = "" Then CAMtxtDropRate.Text = 0
        If CAMtxtPickupRate.Text = "" Then CAMtxtPickupRate.Text = 0
        If CAMtxtSPID.Text = "" Then CAMtxtSPID.Text = "."
        If CAMlblDataCompany.Text = "" Then CAMlblDataCompany.Text = "."
        NoEvents = x
    End Sub

    ''' <summary>
    ''' Acts only when the comment text is longer than 250 characters. It writes the text to a file
    ''' in the CAMLFInvoice folder, adds a linked-file row pointing at that file, saves it with lock
    ''' retries, and on success replaces the comment with a short notice.
    ''' </summary>
    Private Sub SaveComments()
        If CAMtxtComments.TextLength > 250 Then
            CheckInvoiceDir("CAM", CAMLFInvoice)
            Try
                ' Commits any pending linked-file edit and starts a new row before the file-name,
                ' location, invoice and type labels are set below and UpdateLinkedFilesDataSet is
                ' called.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": SaveComments (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            'Write Text
            If System.IO.File.Exists(TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\Comments.txt") = True Then
                ' Comments.txt is kept when it already exists, and a time-stamped name is used for
                ' the new file instead.
                Dim tempName As New System.Text.StringBuilder
                Dim NowDateTime As DateTime = Now
                ' The alternate name is day, hour, minute and second only. For example, the 14th
                ' at 09:05:30 gives "14090530_Comments.txt". No month or year is included, so a
                ' name already in use gets a number added, such as "14090530_2_Comments.txt".
                tempName.Insert(0, Format(NowDateTime, "dd"))
                tempName.Append(Format(NowDateTime, "HH"))
                tempName.Append(Format(NowDateTime, "mm"))
                tempName.Append(Format(NowDateTime, "ss"))
                Dim StampName As String = tempName.ToString
                Dim CopyNumber As Integer = 1
                Do While System.IO.File.Exists(TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\" & tempName.ToString & "_Comments.txt")
                    CopyNumber += 1
                    ' Each try rebuilds the name from the bare StampName, and since CopyNumber
                    ' starts at 1 the first suffix tried is _2.
                    tempName.Length = 0
                    tempName.Append(StampName & "_" & CopyNumber.ToString)
                Loop
                Dim SaveFile As New System.IO.StreamWriter(TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\" & tempName.ToString & "_Comments.txt", False)
                SaveFile.Write(CAMtxtComments.Text.ToString)
                SaveFile.Close()
                CAMlblLinkedFileNameData.Text = tempName.ToString & "_Comments.txt"
            Else
                Dim SaveFile As New System.IO.StreamWriter(TAFiles(True, "CAM", "", True) & CAMLFInvoice & "\Comments.txt", False)
                SaveFile.Write(CAMtxtComments.Text.ToString)
                SaveFile.Close()
                CAMlblLinkedFileNameData.Text = "Comments.txt"
            End If

            ' The recorded location uses TAFiles with False as its first argument, while the file
            ' was written under the path that TAFiles returns with True.
            CAMlblLinkedFileLocationData.Text = TAFiles(False, "CAM", "", True) & CAMLFInvoice & "\"
            CAMlblLinkedFileInvoiceNumberData.Text = CAMLFInvoice
            CAMlblLinkedFileTypeData.Text = "CAM"
            Try
                ' Resets the lock state the retry loop below relies on.
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                ' Each failure is sorted by DBException. A locked database logs "Retry 1 of 5" up
                ' to "Retry 5 of 5", and on the sixth locked failure DBLockedRetry is 5, so the
                ' user is asked. Yes resets the count and logs "Retry 1 of 5" again; No ends the
                ' loop as failed.
                Do While DBLocked = True
                    Try
                        UpdateLinkedFilesDataSet()
                        If DBLockedRetry > 0 Then
                            AppendSB("Lock Resolved, Access Success")
                        End If
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) = True Then
                            'Locked DB 
                            If DBLockedRetry >= 5 Then
                                'Dialog Box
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
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' The empty loop waits until DBLockedPause becomes False, then
                                ' sets it back to True so the next retry waits again.
                                Do Until DBLockedPause = False
                                Loop
                                DBLockedPause = True
                            End If
                        Else
                            AppendSB(Me.Name.ToString & ": SaveComments (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                        End If
                    End Try
                Loop
                ' Puts the lock flags back to their starting values. DBLockedProceed and
                ' DBLockedFail keep the outcome for the check below and for other code that reads
                ' them.
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": SaveComments (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' The long text is replaced only after a successful save. On failure it stays in the
            ' field and a warning is shown.
            If DBLockedProceed = True Then
                CAMtxtComments.Clear()
                CAMtxtComments.Text = "Text too long, see attached Linked Files"
            Else
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the summary rows from DS_tbl_BILLING1 by index, with the count taken from the
    ''' binding manager. The column order matters: ValidateCAM reads SubItems(1) as the customer
    ''' name.
    ''' </summary>
    Private Sub FillListView()
        CAMlvwSummary.Items.Clear()
        Dim NumOfCAMs As Integer
        Dim i As Integer
        Dim CAMLstView As System.Windows.Forms.ListViewItem
        Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Position = 0
        NumOfCAMs = Me.BindingContext(DS_tbl_BILLING1, "tbl_BILLING").Count
        For i = 0 To NumOfCAMs - 1
            CAMLstView = New System.Windows.Forms.ListViewItem(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_CODE.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_NAME.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_PHONE.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_FAX.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_ADDRESS.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_CITY.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_STATE.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_ZIP.ToString)
            CAMLstView.SubItems.Add(DS_tbl_BILLING1.tbl_BILLING(i).BILLING_COMMENTS.ToString)
            CAMlvwSummary.Items.Add(CAMLstView)
        Next i
    End Sub

    ''' <summary>
    ''' Refills DS_IP1 from the database first. Items(i) is the item just added, because the list
    ''' was cleared before the loop.
    ''' </summary>
    Private Sub FillIPListView()
        Dim NumOfIPs As Integer
        Dim i As Integer
        DS_IP1.Clear()
        DA_IP.Fill(DS_IP1)
        CAMlvwIP.Items.Clear()
        Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").Position = 0
        NumOfIPs = Me.BindingContext(DS_IP1, "tbl_INTERESTED_PARTIES").Count
        For i = 0 To NumOfIPs - 1
            CAMlvwIP.Items.Add(DS_IP1.tbl_INTERESTED_PARTIES(i).IP_ID.ToString)
            CAMlvwIP.Items(i).SubItems.Add(DS_IP1.tbl_INTERESTED_PARTIES(i).IP_NAME.ToString)
            CAMlvwIP.Items(i).SubItems.Add(DS_IP1.tbl_INTERESTED_PARTIES(i).IP_NOTES.ToString)
        Next i
    End Sub

    ''' <summary>
    ''' Refills DS_Linked_Files1 from the database and moves the binding position along with each
    ''' row. When the table is empty, TotalCount is 0 and no item is added.
    ''' </summary>
    Private Sub FillFileListView()
        DS_Linked_Files1.Clear()
        DA_Linked_Files.Fill(DS_Linked_Files1)
        Dim i, TotalCount As Integer
        Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Position = 0
        TotalCount = Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Count
        CAMlvwFileNameLoc.Items.Clear()
        Do Until i = TotalCount
            CAMlvwFileNameLoc.Items.Add(DS_Linked_Files1.tbl_LINKED_FILES(i).LINKED_FILE_ID.ToString)
            CAMlvwFileNameLoc.Items(i).SubItems.Add(DS_Linked_Files1.tbl_LINKED_FILES(i).LINKED_FILE_NAME.ToString)
            CAMlvwFileNameLoc.Items(i).SubItems.Add(DS_Linked_Files1.tbl_LINKED_FILES(i).LINKED_FILE_LOCATION.ToString)
            i += 1
            Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").Position = i
        Loop
    End Sub

    ''' <summary>
    ''' Returns only a column name and the start of a LIKE pattern ending in '%, so the caller has
    ''' to append the search text and the closing quote. For example, "PHYSICAL CITY" gives
    ''' "BILLING_CITY LIKE '%", and any unlisted item falls back to BILLING_CODE.
    ''' </summary>
    Private Function FilterSQL(FilterItem As String) As String
        Select Case FilterItem
            Case "ACCOUNT NUMBER"
                Return "BILLING_CODE LIKE '%"
            Case "BILLING NAME"
                Return "BILLING_NAME LIKE '%"
            Case "COMMENTS"
                Return "BILLING_COMMENTS LIKE '%"
            Case "PAYMENT METHOD"
                Return "BILLING_METHOD LIKE '%"
            Case "PHYSICAL ADDRESS"
                Return "BILLING_ADDRESS LIKE '%"
            Case "PHYSICAL CITY"
                Return "BILLING_CITY LIKE '%"
            Case "PHYSICAL STATE"
                Return "BILLING_STATE LIKE '%"
            Case "PHYSICAL ZIP"
                Return "BILLING_ZIP LIKE '%"
            Case Else
                Return "BILLING_CODE LIKE '%"
        End Select
    End Function

    ''' <summary>
    ''' The column list is shared by the load and validation queries; FillListView reads its columns
    ''' from the rows these queries return.
    ''' </summary>
    Private Function SQL_BillingFields() As String
        Return "BILLING_ADDRESS, BILLING_BASE, BILLING_BILLING_ADDRESS, BILLING_BILLING_CITY, BILLING_BILLING_STATE, " &
                "BILLING_BILLING_ZIP, BILLING_CITY, BILLING_CODE, BILLING_FAX, BILLING_MAILING_ADDRESS, " &
                "BILLING_MAILING_CITY, BILLING_MAILING_STATE, BILLING_MAILING_ZIP, BILLING_METHOD, BILLING_NAME, " &
                "BILLING_PHONE, BILLING_RATE, BILLING_STATE, BILLING_ZIP, INACTIVE, BILLING_COMMENTS, " &
                "BILLING_COMPANY, BILLING_DISCOUNT, BILLING_DROP_RATE, BILLING_EMAIL, BILLING_PICKUP_RATE, " &
                "BILLING_SPID, BILLING_ACCT_REP"
    End Function

    ''' <summary>
    ''' Switches to the details tab and the edit state. SetSecurity runs last, so permissions can
    ''' turn Apply, Save and Add New back off.
    ''' </summary>
    Private Sub GoIntoEdit()
        InEdit = True
        TabControl1.SelectedIndex = 1
        CAMbtnDetails.Enabled = False
        mnuOpen.Enabled = False
        CAMbtnAddNew.Enabled = False
        mnuNew.Enabled = False
        TPSummary.Text = ""
        CAMbtnApply.Enabled = True
        mnuSave.Enabled = True
        CAMbtnCancel.Text = " Cancel"
        mnuClose.Text = "Cancel"
        SetSecurity()
    End Sub

    ''' <summary>
    ''' Mirrors GoIntoEdit: it goes back to the summary tab, restores the Close captions and
    ''' reapplies security last.
    ''' </summary>
    Private Sub ExitEdit()
        InEdit = False
        TabControl1.SelectedIndex = 0
        CAMbtnDetails.Enabled = True
        mnuOpen.Enabled = True
        CAMbtnAddNew.Enabled = True
        mnuNew.Enabled = True
        TPSummary.Text = "Customer Summary"
        CAMbtnApply.Enabled = False
        mnuSave.Enabled = False
        CAMbtnCancel.Text = " Close"
        mnuClose.Text = "Close"
        SetSecurity()
    End Sub

    ''' <summary>
    ''' Progress runs from 1 to the row count plus 2. For example, ten names set the maximum to 12,
    ''' and the loop leaves the progress at 11.
    ''' </summary>
    Private Sub ValidateCAM()
        Dim Count As Integer = 0
        Dim MaxCount As Integer = CAMlvwSummary.Items.Count
        AppendSB("Checking for Duplicate Customer Names...")
        SplashProgressMax = MaxCount + 2
        SplashProgress = 1
        Do Until Count = MaxCount
            ' Each name comes from the summary's second column and is passed to
            ' Validate_tbl_BILLING with True.
            Validate_tbl_BILLING(CAMlvwSummary.Items.Item(Count).SubItems.Item(1).Text, True)
            Count += 1
            SplashProgress += 1
        Loop

        ' Rebuilds the same active-only query as the load handler, so the reload and refill show
        ' the list as it stands after validation.
        Select Case SQL_DatabaseType
            Case "MDE"
                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME ASC"
            Case "SQL"
                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = 0) ORDER BY BILLING_NAME ASC"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT " & SQL_BillingFields() & " FROM tbl_BILLING WHERE (INACTIVE = False) ORDER BY BILLING_NAME ASC"
        End Select

        ReloadDataSet(True)
        FillListView()
        AppendSB("Validation Complete")

    End Sub

End Class
