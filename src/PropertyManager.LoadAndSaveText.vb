' Loads the property manager form and moves overlong comment and description text into linked
' files. On load the form counts itself into the shared XProcessCount and builds the property
' query for the configured database type. It then fills its data sets and, only if DBLockedProceed
' stays True, aligns the combo boxes with their labels, fills the list view and applies security
' and expiry limits to buttons and menus. NoNulls replaces blank fields with placeholders, and
' AddNewProperty sets default dates for a new record. SaveComments and SaveDescription each write
' text longer than 250 characters to a file in the invoice folder and add a tbl_LINKED_FILES row
' for it. They save that row through a retry loop driven by the shared DBLocked, DBLockedPause and
' DBLockedRetry flags, which each leaves reset for the next save.
Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

#Region "Form"

    Private Sub PropertyManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' EmptyTextAsNull runs on the whole form first, before the global flags are raised and
        ' before any data is filled.
        EmptyTextAsNull(Me)
        ' These flags are raised before any loading; SubFormLoading is lowered again only near the
        ' end, after the processing count is released.
        TowAdminGlobal.SubFormLoading = True
        TowAdminGlobal.NoEvents = True
        TowAdminGlobal.GlobalBool = True
        IsAccountNumber = False
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts loads in progress. A ClassXProcessing is created on every load, but
        ' only when the count is 1 after the increment is the splash progress reset to 1 of 100
        ' and the bar started, so a nested load shares the running bar.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount + 1
        Dim gProcessingBar = New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            gProcessingBar.Start()
        End If
        ' The start and end markers go to the status log only while the application is not
        ' closing.
        If (Not TowAdminGlobal.TAClosing = True) Then
            TowAdminGlobal.AppendSB("Begin Loading PAM")
        End If

        ' The connection is built from the global database type, server, computer and archive
        ' settings and is set before the first Fill.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)
        DA_Company.Fill(DS_Company1)

        ' Only the Boolean literal differs: "SQL" compares PROPERTY_INACTIVE with 0, while "MDE"
        ' and any other type use False; all three select rows where PROPERTY_INACTIVE is false,
        ' ordered by name.
        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                OleDbSelectCommand1.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False)" &
                " ORDER BY PROPERTY_NAME ASC"
            Case "SQL"
                OleDbSelectCommand1.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = 0)" &
                " ORDER BY PROPERTY_NAME ASC"
            Case Else
                OleDbSelectCommand1.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_PROPERTY() & " FROM tbl_PROPERTY WHERE (PROPERTY_INACTIVE = False)" &
                " ORDER BY PROPERTY_NAME ASC"
        End Select

        ReloadDataSet(True)

        ' Both blocks below test DBLockedProceed after ReloadDataSet; when it is False the
        ' customer and court data are not loaded and a load-failure message is shown instead.
        If TowAdminGlobal.DBLockedProceed Then
            LoadCustomerDataSet()
            DA_tbl_COURT.Fill(DS_tbl_COURT1)
        End If

        If TowAdminGlobal.DBLockedProceed Then
            ' ComboSelect always runs with NoEvents True; if it was False it is raised for the
            ' call and lowered again afterwards.
            If TowAdminGlobal.NoEvents Then
                ComboSelect()
            Else
                TowAdminGlobal.NoEvents = True
                ComboSelect()
                TowAdminGlobal.NoEvents = False
            End If
            FillListView()
            SetSecurity()
            ' This check runs after SetSecurity, so an expired state disables save and add even
            ' when the security flags enabled them.
            If Not TowAdminGlobal.NotExpired Then
                PAMbtnApply.Enabled = False
                mnuSave.Enabled = False
                PAMbtnAddNew.Enabled = False
                mnuNew.Enabled = False
            End If
        Else
            ' ProcessingPause is held True only while the message box is open.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to Load Information (PropertyManager)", , "Load Information Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed - PropertyManager")
        End If

        If (Not TowAdminGlobal.TAClosing = True) Then
            TowAdminGlobal.AppendSB("End Loading PAM")
            TowAdminGlobal.LogGSB()
        End If
        ' The decrement mirrors the increment at the start; only when no load remains does
        ' WorkingBit clear and the bar get dropped, and a count below zero is clamped to 0.
        TowAdminGlobal.XProcessCount = TowAdminGlobal.XProcessCount - 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            gProcessingBar = Nothing
            GC.Collect()
        End If
        TowAdminGlobal.SubFormLoading = False
        ' With ExecuteValidation set, the form validates and closes right after loading; a
        ' DBLockedFail from the loading also closes it.
        If TowAdminGlobal.ExecuteValidation Then
            ValidatePAM()
            Me.Close()
        End If

        If TowAdminGlobal.DBLockedFail Then
            Me.Close()
        End If

        ' At the end of every load the form is put on top and Timer1 is started with a 500 ms
        ' interval.
        Me.TopMost = True
        Timer1.Interval = 500
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Moves each combo box to the item whose text matches its companion label by stepping
    ''' SelectedIndex up from 0. index counts the items tried and stops each loop at Items.Count:
    ''' with three items, items 0, 1 and 2 are checked and the loop stops when index reaches 3,
    ''' leaving item 2 selected if nothing matched.
    ''' </summary>
    Private Sub ComboSelect()
        Dim index As Integer = 1
        Dim valueOK As Boolean = False
        ' The billing-name search runs only if an item is already selected; its stop test compares
        ' PAMlblBillingNameData with the property's billing name after each step, and when no item
        ' matches, the selection and text are cleared.
        If PAMcboBillingName.SelectedIndex >= 0 Then
            PAMcboBillingName.SelectedIndex = 0
            Do Until PAMlblBillingNameData.Text = PAMlblPropertyBillingNameData.Text Or index = PAMcboBillingName.Items.Count
                PAMcboBillingName.SelectedIndex += 1
                index = index + 1
            Loop

            If PAMlblPropertyBillingNameData.Text = PAMlblBillingNameData.Text Then
            Else
                PAMcboBillingName.SelectedIndex = -1
                PAMcboBillingName.Text = ""
            End If

            index = 1
        End If
        ' The company search runs whenever the list has items and has no no-match branch, so an
        ' unmatched company leaves the last item selected.
        If Me.PAMcboCompany.Items.Count > 0 Then
            PAMcboCompany.SelectedIndex = 0
            Do Until PAMlblCompany.Text = PAMcboCompany.Text Or index = PAMcboCompany.Items.Count
                PAMcboCompany.SelectedIndex += 1
                index = index + 1
            Loop
            index = 1

        End If
        ' The court search also needs an existing selection; on no match it clears the combo,
        ' hides lblCourtFullName and writes the "." placeholder that NoNulls also uses for a blank
        ' court ID.
        If cboCourtID.SelectedIndex >= 0 Then
            cboCourtID.SelectedIndex = 0
            Do Until lblDataCourtID.Text = cboCourtID.Text Or index = cboCourtID.Items.Count
                cboCourtID.SelectedIndex += 1
                index = index + 1
            Loop

            If lblDataCourtID.Text = cboCourtID.Text Then
            Else
                cboCourtID.SelectedIndex = -1
                cboCourtID.Text = ""
                lblCourtFullName.Visible = False
                lblDataCourtID.Text = "."
            End If

            index = 1
        End If
    End Sub

    ''' <summary>
    ''' Each permission flag sets its buttons and menu items both ways, so a repeat call follows a
    ''' changed permission; when Security_Activate is False nothing is touched and controls keep
    ''' their current state.
    ''' </summary>
    Private Sub SetSecurity()
        If TowAdminGlobal.Security_Activate Then
            If TowAdminGlobal.Security_Configuration_Add = False Then
                PAMbtnAddNew.Enabled = False
                mnuNew.Enabled = False
                PAMbtnAgentAdd.Enabled = False
                PAMbtnLinkedAdd.Enabled = False
                PAMbtnAddBilling.Enabled = False
            Else
                PAMbtnAddNew.Enabled = True
                mnuNew.Enabled = True
                PAMbtnAgentAdd.Enabled = True
                PAMbtnLinkedAdd.Enabled = True
                PAMbtnAddBilling.Enabled = True
            End If

            If TowAdminGlobal.Security_Configuration_Edit = False Then
                PAMbtnApply.Enabled = False
                mnuSave.Enabled = False
                PAMbtnAgentEdit.Enabled = False
                PAMbtnLinkedOpen.Enabled = False
            Else
                PAMbtnApply.Enabled = True
                mnuSave.Enabled = True
                PAMbtnAgentEdit.Enabled = True
                PAMbtnLinkedOpen.Enabled = True
            End If

            If TowAdminGlobal.Security_Configuration_Delete = False Then
                mnuDelete.Enabled = False
                PAMbtnAgentDelete.Enabled = False
                PAMbtnLinkedRemove.Enabled = False
            Else
                mnuDelete.Enabled = True
                PAMbtnAgentDelete.Enabled = True
                PAMbtnLinkedRemove.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A picker showing 01/01/1901 00:00 gets a date near now instead: effective two minutes back,
    ''' renewal one minute back, so a call at 10:00 gives 09:58 and 09:59. Any other date is left as
    ''' it is.
    ''' </summary>
    Private Sub AddNewProperty()
        PAMchkInactive.Checked = False
        If PAMdtpEffective.Text = "01/01/1901 00:00" Then
            PAMdtpEffective.Value = DateAdd(DateInterval.Minute, -2, Now)
        Else
        End If
        If PAMdtpRenewal.Text = "01/01/1901 00:00" Then
            PAMdtpRenewal.Value = DateAdd(DateInterval.Minute, -1, Now)
        Else
        End If
    End Sub

    Private Sub NoNulls()
        ' NoEvents is forced True while blanks are filled and then restored to its value on entry,
        ' so a caller that had it set keeps it set.
        Dim tempValue As Boolean = TowAdminGlobal.NoEvents
        TowAdminGlobal.NoEvents = True
        ' Blank dates get NullDate, the inactive flag gets "False", the two rates get 0 and text
        ' fields get "." so that no field is left empty.
        If PAMlblEffectiveDateData.Text = "" Then PAMlblEffectiveDateData.Text = NullDate
        If PAMlblRenewalDateData.Text = "" Then PAMlblRenewalDateData.Text = NullDate
        If PAMlblInactiveData.Text = "" Then PAMlblInactiveData.Text = "False"
        If PAMtxtBaseRate.Text = "" Then PAMtxtBaseRate.Text = 0
        If PAMtxtDailyRate.Text = "" Then PAMtxtDailyRate.Text = 0
        If PAMlblPropertyBillingCodeData.Text = "" Then PAMlblPropertyBillingCodeData.Text = "."
        If PAMlblPropertyBillingNameData.Text = "" Then PAMlblPropertyBillingNameData.Text = "."
        If PAMtxtContractType.Text = "" Then PAMtxtContractType.Text = "."
        If PAMtxtPhone.Text = "" Then PAMtxtPhone.Text = "."
        If PAMtxtFax.Text = "" Then PAMtxtFax.Text = "."
        If PAMtxtPropertyName.Text = "" Then PAMtxtPropertyName.Text = "."
        If PAMtxtStreetAddress.Text = "" Then PAMtxtStreetAddress.Text = "."
        If PAMtxtStreetCity.Text = "" Then PAMtxtStreetCity.Text = "."
        If PAMtxtStreetState.Text = "" Then PAMtxtStreetState.Text = "."
        If PAMtxtStreetZip.Text = "" Then PAMtxtStreetZip.Text = "."
        If PAMtxtMailingAddress.Text = "" Then PAMtxtMailingAddress.Text = "."
        If PAMtxtMailingCity.Text = "" Then PAMtxtMailingCity.Text = "."
        If PAMtxtMailingState.Text = "" Then PAMtxtMailingState.Text = "."
        If PAMtxtMailingZip.Text = "" Then PAMtxtMailingZip.Text = "."
        If PAMtxtOwnerName.Text = "" Then PAMtxtOwnerName.Text = "."
        If PAMtxtOwnerAddress.Text = "" Then PAMtxtOwnerAddress.Text = "."
        If PAMtxtOwnerCity.Text = "" Then PAMtxtOwnerCity.Text = "."
        If PAMtxtOwnerState.Text = "" Then PAMtxtOwnerState.Text = "."
        If PAMtxtOwnerZip.Text = "" Then PAMtxtOwnerZip.Text = "."
        If PAMtxtOwnerPhone.Text = "" Then PAMtxtOwnerPhone.Text = "."
        If PAMtxtDescription.Text = "" Then PAMtxtDescription.Text = "."
        If PAMtxtComments.Text = "" Then PAMtxtComments.Text = "."
        If lblDataCourtID.Text = "" Then lblDataCourtID.Text = "."
        ' A blank company falls back to TowAdminCo.CompanyName1 rather than a placeholder.
        If PAMlblCompany.Text = "" Then PAMlblCompany.Text = TowAdminCo.CompanyName1
        TowAdminGlobal.NoEvents = tempValue
    End Sub

#End Region

#Region "Save Text"

    ''' <summary>
    ''' Only text longer than 250 characters is moved; shorter comments stay in the text box and
    ''' nothing else happens. The order is invoice folder check, new linked-files row, file write,
    ''' labels, then the database update.
    ''' </summary>
    Private Sub SaveComments()
        If (PAMtxtComments.TextLength > 250) Then
            TowAdminGlobal.CheckInvoiceDir("PAM", TowAdminGlobal.PAMLFInvoice)
            Try
                ' EndCurrentEdit commits any pending edit before AddNew starts a new
                ' tbl_LINKED_FILES row; a failure here is logged and shown, but the file is still
                ' written below.
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch err As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveComments (1)")
                TowAdminGlobal.AppendSB("Message: " & err.Message)
                TowAdminGlobal.AppendSB("Stack: " & err.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & err.Message & vbCrLf & err.StackTrace, , Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try

            ' TAFiles(True, ...) builds the path the file is written to, while the location label
            ' below uses TAFiles(False, ...); both end in the PAMLFInvoice folder.
            If (System.IO.File.Exists(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\Comments.txt")) Then
                Dim tempName As New System.Text.StringBuilder
                Dim theDateTime As System.DateTime = Now
                ' The suffix is day, hour, minute and second only. For example, the 15th at
                ' 14:03:07 gives "15140307_Comments.txt". If that name is already in use, a
                ' number is added, such as "15140307_2_Comments.txt", so no earlier file is replaced.
                tempName.Insert(0, Format(theDateTime, "dd"))
                tempName.Append(Format(theDateTime, "HH"))
                tempName.Append(Format(theDateTime, "mm"))
                tempName.Append(Format(theDateTime, "ss"))
                ' stampName keeps the bare stamp so each pass rebuilds the name from it instead of
                ' adding to the previous suffix.
                Dim stampName As String = tempName.ToString
                Dim copyNumber As Integer = 1
                Do While System.IO.File.Exists(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\" & tempName.ToString & "_Comments.txt")
                    copyNumber = copyNumber + 1
                    tempName.Length = 0
                    tempName.Append(stampName & "_" & copyNumber.ToString)
                Loop

                Dim tempFile As New System.IO.StreamWriter(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\" & tempName.ToString & "_Comments.txt", False)
                tempFile.Write(PAMtxtComments.Text.ToString)
                tempFile.Close()
                ' Only the file name goes in this label; the folder goes in the location label.
                PAMlblLinkedFileNameData.Text = tempName.ToString & "_Comments.txt"
            Else
                Dim tempFile As New System.IO.StreamWriter(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\Comments.txt", False)
                tempFile.Write(PAMtxtComments.Text.ToString)
                tempFile.Close()
                PAMlblLinkedFileNameData.Text = "Comments.txt"
            End If

            ' These labels are filled after AddNew, so they describe the file just written when
            ' the row is saved.
            PAMlblLinkedFileLocationData.Text = TowAdminGlobal.TAFiles(False, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\"
            PAMlblLinkedFileInvoiceNumberData.Text = TowAdminGlobal.PAMLFInvoice
            PAMlblLinkedFileTypeData.Text = "PAM"

            Try
                ' DBLocked is set True to enter the loop; inside it means "still trying" and turns
                ' False on success or on giving up.
                TowAdminGlobal.DBLockedRetry = 0
                TowAdminGlobal.DBLockedProceed = True
                TowAdminGlobal.DBLocked = True
                TowAdminGlobal.DBLockedFail = False
                Do While TowAdminGlobal.DBLocked = True
                    Try
                        UpdateLinkedFilesDataSet()
                        ' A success after at least one retry is logged as the lock being resolved.
                        If TowAdminGlobal.DBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        TowAdminGlobal.DBLocked = False
                    Catch ex1 As Exception
                        ' DBException decides whether the error counts as a lock; only those are
                        ' retried, and any other error ends the loop at once.
                        If TowAdminGlobal.DBException(ex1.Message.ToString) Then
                            ' After five lock retries the user is asked whether to wait: Yes
                            ' resets the count for another five tries, No ends the loop with
                            ' DBLockedProceed False and DBLockedFail True.
                            If TowAdminGlobal.DBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                    TowAdminGlobal.AppendSB("No")
                                    TowAdminGlobal.DBLockedProceed = False
                                    TowAdminGlobal.DBLocked = False
                                    TowAdminGlobal.DBLockedFail = True
                                Else
                                    TowAdminGlobal.AppendSB("Yes")
                                End If
                                TowAdminGlobal.DBLockedRetry = 0
                                TowAdminGlobal.ProcessingPause = False
                            End If
                            If TowAdminGlobal.DBLockedProceed Then
                                ' The log names the retry about to be made, so the first reads
                                ' "Retry 1 of 5".
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                                TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                                ' This spins until DBLockedPause is cleared elsewhere, then sets
                                ' it again so the next retry also waits.
                                Do While TowAdminGlobal.DBLockedPause = True
                                    '(Hold)
                                Loop
                                TowAdminGlobal.DBLockedPause = True
                            End If
                        Else
                            ' Errors other than locks are logged but not shown here; the failure
                            ' message after this block reports the outcome.
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveComments (2)")
                            TowAdminGlobal.AppendSB("Message: " & ex1.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex1.StackTrace)
                            TowAdminGlobal.LogGSB()
                            TowAdminGlobal.DBLockedProceed = False
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                        End If
                    End Try
                Loop
                ' Reset so the next save starts with DBLocked True, paused and a zero count;
                ' SaveDescription relies on DBLocked already being True to enter its loop.
                TowAdminGlobal.DBLocked = True
                TowAdminGlobal.DBLockedPause = True
                TowAdminGlobal.DBLockedRetry = 0
            Catch ex2 As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveComments (3)")
                TowAdminGlobal.AppendSB("Message: " & ex2.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex2.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex2.Message & vbCrLf & ex2.StackTrace, , Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try

            ' On success the text is replaced with a 40-character note, under the 250 limit, so a
            ' later save does not move it again; on failure the long text stays in the box.
            If TowAdminGlobal.DBLockedProceed Then
                PAMtxtComments.Clear()
                PAMtxtComments.Text = "Text too long, see attached Linked Files"
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", , "Update Database Failed")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.AppendSB("Load Dataset Failed")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SaveComments for the description: text over 250 characters goes to
    ''' Description.txt, or to a stamped name if that file exists.
    ''' </summary>
    Private Sub SaveDescription()
        If (PAMtxtDescription.TextLength > 250) Then
            TowAdminGlobal.CheckInvoiceDir("PAM", TowAdminGlobal.PAMLFInvoice)
            Try
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                Me.BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch err As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveDescription (1)")
                TowAdminGlobal.AppendSB("Message: " & err.Message)
                TowAdminGlobal.AppendSB("Stack: " & err.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & err.Message & vbCrLf & err.StackTrace, , Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try

            If (System.IO.File.Exists(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\Description.txt")) Then
                Dim tempName As New System.Text.StringBuilder
                Dim theDateTime As System.DateTime = Now
                ' The stamp is day, hour, minute and second with no numbered fallback, so the
                ' writer below opens that exact name with append False.
                tempName.Insert(0, Format(theDateTime, "dd"))
                tempName.Append(Format(theDateTime, "HH"))
                tempName.Append(Format(theDateTime, "mm"))
                tempName.Append(Format(theDateTime, "ss"))

                Dim tempFile As New System.IO.StreamWriter(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\" & tempName.ToString & "_Description.txt", False)
                tempFile.Write(PAMtxtDescription.Text.ToString)
                tempFile.Close()
                PAMlblLinkedFileNameData.Text = tempName.ToString & "_Description.txt"
            Else
                Dim tempFile As New System.IO.StreamWriter(TowAdminGlobal.TAFiles(True, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\Description.txt", False)
                tempFile.Write(PAMtxtDescription.Text.ToString)
                tempFile.Close()
                PAMlblLinkedFileNameData.Text = "Description.txt"
            End If

            PAMlblLinkedFileLocationData.Text = TowAdminGlobal.TAFiles(False, "PAM", "", True) & TowAdminGlobal.PAMLFInvoice & "\"
            PAMlblLinkedFileInvoiceNumberData.Text = TowAdminGlobal.PAMLFInvoice
            PAMlblLinkedFileTypeData.Text = "PAM"

            Try
                ' DBLocked is not set here; the loop runs because a previous save left it True,
                ' and if it is False on entry the update is skipped and the success branch
                ' follows.
                TowAdminGlobal.DBLockedRetry = 0
                TowAdminGlobal.DBLockedProceed = True
                Do While TowAdminGlobal.DBLocked = True
                    Try
                        UpdateLinkedFilesDataSet()
                        If TowAdminGlobal.DBLockedRetry > 0 Then
                            TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                        End If
                        TowAdminGlobal.DBLocked = False
                    Catch ex1 As Exception
                        ' Lock detection, the five-try prompt and the DBLockedPause wait work as
                        ' in SaveComments.
                        If TowAdminGlobal.DBException(ex1.Message.ToString) Then
                            If TowAdminGlobal.DBLockedRetry >= 5 Then
                                TowAdminGlobal.AppendSB("Continue to Wait?")
                                TowAdminGlobal.ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = vbNo Then
                                    TowAdminGlobal.AppendSB("No")
                                    TowAdminGlobal.DBLockedProceed = False
                                    TowAdminGlobal.DBLocked = False
                                    TowAdminGlobal.DBLockedFail = True
                                Else
                                    TowAdminGlobal.AppendSB("Yes")
                                End If
                                TowAdminGlobal.DBLockedRetry = 0
                                TowAdminGlobal.ProcessingPause = False
                            End If
                            If TowAdminGlobal.DBLockedProceed Then
                                TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                                TowAdminGlobal.DBLockedRetry = TowAdminGlobal.DBLockedRetry + 1
                                Do While TowAdminGlobal.DBLockedPause = True
                                    '(Hold)
                                Loop
                                TowAdminGlobal.DBLockedPause = True
                            End If
                        Else
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveDescription (2)")
                            TowAdminGlobal.AppendSB("Message: " & ex1.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex1.StackTrace)
                            TowAdminGlobal.LogGSB()
                            TowAdminGlobal.DBLockedProceed = False
                            TowAdminGlobal.DBLocked = False
                            TowAdminGlobal.DBLockedFail = True
                        End If
                    End Try
                Loop
                ' The flags are left ready for the next save, as in SaveComments.
                TowAdminGlobal.DBLocked = True
                TowAdminGlobal.DBLockedPause = True
                TowAdminGlobal.DBLockedRetry = 0
            Catch ex2 As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": SaveDescription (3)")
                TowAdminGlobal.AppendSB("Message: " & ex2.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex2.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex2.Message & vbCrLf & ex2.StackTrace, , Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try

            ' Success swaps in the 40-character note; failure keeps the text and reports that
            ' updates may not have been saved.
            If TowAdminGlobal.DBLockedProceed Then
                PAMtxtDescription.Clear()
                PAMtxtDescription.Text = "Text too long, see attached Linked Files"
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", , "Update Database Failed")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.AppendSB("Load Dataset Failed")
            End If
        End If
    End Sub

#End Region

End Class
