' Adds one charge line to the transport invoice named by TRNSQLCriteria, optionally with a
' commission row, and queues a change-log entry for each field the user edits. The Load handler
' fills the charge list, the company tax rate and the commission rates. It then copies the
' selected charge's bound label values into editable boxes. The Update button turns those boxes
' into a new tbl_CHARGES_TRANSPORT row, saves the queued change-log rows and the charge, and may
' add a commission row. Most database steps run in the same lock retry loop built on shared
' globals (DBLocked, DBLockedRetry, DBLockedProceed, DBLockedFail, DBLockedPause), so nested calls
' overwrite each other's flags and the caller sees the last call's result. SubFormLoading and
' NoEvents keep the event handlers from reacting to values the code itself writes.
#Region "Imports"
Imports System.Data
Imports System.Data.Common
Imports System.Text
#End Region

Public Partial Class TRNChargesAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Company name given to the first constructor; when non-empty, the Load handler uses it to
    ''' restrict the tax-rate query to that company. It stays empty with the parameterless
    ''' constructor, so no company filter is added.
    ''' </summary>
    Private thisCoName As String = ""

#Region " Windows Form Designer generated code "

#End Region

#Region "Declarations and Form Procedures"
    ''' <summary>
    ''' Stores the company name after InitializeComponent; it is read only later in the Load
    ''' handler, so setting it here is early enough.
    ''' </summary>
    Public Sub New(ByVal parCoName As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        thisCoName = parCoName
    End Sub
    ''' <summary>
    ''' Leaves thisCoName empty, so the tax-rate adapter keeps its query without a company filter.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' SubFormLoading stays True for the whole handler, so most TextChanged, CheckedChanged, Enter
    ''' and Leave handlers ignore the values written while the controls are filled.
    ''' </summary>
    Private Sub TRNChargesAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindLists(Me)
        SubFormLoading = True
        WorkingBit = True
        ' Counts the forms doing work at the same moment. Only when this increment brings the
        ' count to 1 does this form start its ClassXProcessing object, so a form opened from
        ' another busy form leaves the running one alone.
        XProcessCount += 1
        Dim workingThread As New ClassXProcessing(10)
        'REM: if this form is run as a sub-form and not the first form, XProcssing must be disabled
        If XProcessCount > 1 Then
            'REM: do not start timer or progress bar
        Else
            'REM: this is the first form, starting timer and progress bar
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            workingThread.Start()
        End If

        'Load Tax Rate
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' Selects only rows whose INVOICE_NUMBER is the literal 'XXX' rather than the current
        ' invoice's rows. The local charges table therefore gets its column layout, and NewCharge
        ' later adds the one row that Save_tbl_CHARGES_TRANSPORT sends.
        DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT WHERE INVOICE_NUMBER = 'XXX'"
        Try
            ' DBLocked keeps the loop running, DBLockedRetry counts lock retries since the last
            ' prompt, and DBLockedProceed and DBLockedFail report the outcome to the code after
            ' the loop.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Load_tbl_CHARGES_TRANSPORT runs its own retry loop on the same globals. It
                    ' resets DBLockedRetry and leaves DBLocked True when it returns, so this loop
                    ' still goes on to the fills below. If the user gives up inside it,
                    ' DBLockedProceed stays False here, and the setup after this loop is skipped.
                    Load_tbl_CHARGES_TRANSPORT()
                    DS_Charge_List1.Clear()
                    DA_Charge_List.Fill(DS_Charge_List1)
                    ' The Contains check stops the company filter from being appended a second
                    ' time when this block runs again after a lock retry, because the adapter
                    ' keeps its changed command text between passes.
                    If thisCoName <> "" AndAlso Not DA_Tax_Rate.SelectCommand.CommandText.Contains(" WHERE COMPANY_NAME = ") Then
                        DA_Tax_Rate.SelectCommand.CommandText = DA_Tax_Rate.SelectCommand.CommandText & " WHERE COMPANY_NAME = '" & SQLStringPrepSQL(thisCoName) & "'"
                    End If
                    DS_Tax_Rate1.Clear()
                    DA_Tax_Rate.Fill(DS_Tax_Rate1)
                    ' A retry counter above 0 means an earlier pass hit a lock, so the log notes
                    ' that this pass got through.
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    ' DBException gets the message text, and a True result is treated as a lock.
                    ' Only lock failures are retried; any other error ends the loop and is
                    ' rethrown to the outer Catch.
                    If DBException(ex.Message.ToString) = True Then
                        ' After 5 lock retries in a row the user is asked. No stops retrying and
                        ' marks the failure; Yes resets the counter so 5 more retries follow.
                        ' Trace: failures 1 to 5 log "Retry 1 of 5" to "Retry 5 of 5", and the
                        ' sixth failure arrives here with DBLockedRetry = 5.
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ' ProcessingPause is held True only while the dialog is open; every
                            ' message box in this form is bracketed the same way.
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' Waits in an empty loop while DBLockedPause is True, then sets the
                            ' flag True again so the next retry waits as well. The wait ends only
                            ' when DBLockedPause turns False.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' A non-lock error is logged with the tag "Load (1)" and rethrown to the
                        ' outer Catch. The flags are set first, so the code after the loop skips
                        ' the remaining setup and closes the form.
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                End Try
            End While
            ' Puts the shared flags back to their idle values for the next retry block: DBLocked
            ' True so a new loop is entered, DBLockedPause True so its first wait blocks, and the
            ' counter at 0.
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            ' Reached by errors rethrown from the inner Catch. After the message box, execution
            ' carries on to the checks below with DBLockedProceed already False.
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' DBLockedProceed and DBLockedFail hold whatever the last retry block left, which may be
        ' the block inside Load_tbl_CHARGES_TRANSPORT.
        If DBLockedProceed Then
            'continue processing
            'check for number of eligible codes in the code list

            'REM: Must have charge codes or else, cannot create a charge
            If 1 > DS_Charge_List1.tbl_CHARGES.Count Then
                ' With no charge codes, nothing can be added. The invoice label shows a marker
                ' text and Update is disabled, but the form stays open.
                ProcessingPause = True
                SplashPause = True
                MsgBox("There are no charges entered in the Charge List. Please go to the Charge List in the Configuration menu to add new charges.", MsgBoxStyle.OkOnly, "No Charges Defined")
                ProcessingPause = False
                SplashPause = False
                lblInvoiceNumber.Text = "No Charges!"
                btnUpdate.Enabled = False
            Else
                ' Runs only when charge codes exist. FillControls comes last, so it copies the
                ' label values for whichever charge is bound at that point.
                Load_tbl_COMMISSION_RATE()
                DataStringBuilder()
                ComboSelect()
                FillControls()
            End If

            ' Update is disabled only when security is active, the user lacks advanced rights and
            ' also lacks the transport add right; any other combination leaves the button as it
            ' was.
            If Security_Activate Then
                If Security_Advanced = False Then
                    If Security_Transport_Add = False Then
                        btnUpdate.Enabled = False
                    End If
                End If
            End If
        End If
        ' Mirrors the increment at the start. Only the form that brings the count back to 0 clears
        ' WorkingBit and drops its ClassXProcessing reference.
        XProcessCount -= 1
        'REM: forst form of this thread running so signal that XProcessing is completed
        If XProcessCount > 0 Then
            'REM: This is not the last running form of this thread
        Else
            XProcessCount = 0
            WorkingBit = False
            workingThread = Nothing
            GC.Collect()
        End If
        ' SubFormLoading is cleared only after all controls are filled, so the events raised while
        ' filling were ignored. NoEvents is forced False so later user edits run their handlers.
        LogGSB()
        SubFormLoading = False
        NoEvents = False
        ' DBLockedFail comes from the most recent retry block that ran. When it is set, the form
        ' closes at once; otherwise the charge combo gets focus with its text selected.
        If DBLockedFail Then
            Me.Close()
        Else
            'REM: Set focus to first control
            cboChargeList.Focus()
            cboChargeList.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Sets the heading label to "Invoice #" followed by TRNSQLCriteria; for example, "1234" gives
    ''' "Invoice #1234".
    ''' </summary>
    Private Sub DataStringBuilder()
        Dim newsqldata As New StringBuilder
        newsqldata.Remove(0, newsqldata.Length)
        newsqldata.Insert(0, "Invoice #" & TRNSQLCriteria)
        lblInvoiceNumber.Text = newsqldata.ToString
    End Sub
    ''' <summary>
    ''' Steps the company combo forward from index 0 until its text equals CurrentCo. Trace with 3
    ''' items and CurrentCo matching the third: index 0 with count 1, index 1 with count 2, index 2
    ''' with count 3, and the loop stops on the match. If nothing matches, it stops when the count
    ''' reaches Items.Count, with the last item selected.
    ''' </summary>
    Private Sub ComboSelect()
        Dim lpcount As Integer
        cboCompanyName.SelectedIndex = 0
        lpcount = 1
        While cboCompanyName.Text <> CurrentCo And lpcount <> cboCompanyName.Items.Count
            cboCompanyName.SelectedIndex += 1
            lpcount += 1
        End While
        lpcount = 1
    End Sub
    ''' <summary>
    ''' Adds one row to the local charges table from the editable boxes. NoNulls must run first,
    ''' because CDec or CSng of an empty box throws. The row stays pending until
    ''' Save_tbl_CHARGES_TRANSPORT sends it.
    ''' </summary>
    Private Sub NewCharge()
        Dim CommissionBit As Boolean
        If MSCchkCommission.Checked = True Then
            CommissionBit = True
        Else
            CommissionBit = False
        End If
        ' Quantity and tax rate go through CSng and are stored at single precision, while the base
        ' charge goes through CDec.
        DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT.Addtbl_CHARGES_TRANSPORTRow(CDec(txtBaseCharge.Text), lblChargeCode.Text, CommissionBit, txtDescription.Text, CSng(txtQTY.Text), CSng(txtTaxRate.Text), TRNSQLCriteria)
    End Sub
    ''' <summary>
    ''' Copies the selected charge's bound label values into the editable boxes and sets the charge
    ''' code and invoice labels. The base is shown through FormatCurrency in the current culture's
    ''' currency format. A taxable charge gets lblCompanyTaxRate in the tax box; a non-taxable one,
    ''' or one with an empty tax flag, gets 0.
    ''' </summary>
    Private Sub FillControls()

        lblInvoiceNumberData.Text = TRNSQLCriteria
        lblChargeCode.Text = cboChargeList.Text
        txtDescription.Text = lblChargeDescription.Text
        txtBaseCharge.Text = FormatCurrency(lblChargeBase.Text)
        ' Assigning the Boolean False to Text stores the string "False", which CBool on the next
        ' line reads back as False.
        If lblChargeTaxData.Text = "" Then lblChargeTaxData.Text = False
        chkChargeTax.Checked = CBool(lblChargeTaxData.Text)
        If chkChargeTax.Checked Then
            txtTaxRate.Text = lblCompanyTaxRate.Text
        Else
            txtTaxRate.Text = CStr(0)
        End If
    End Sub
    ''' <summary>
    ''' Puts defaults into empty boxes ("NONE" for the description, "0" for the numbers) so the
    ''' conversions in NewCharge succeed. NoEvents is saved, set True and then restored, so handlers
    ''' that check it ignore these writes and the caller's setting is kept.
    ''' </summary>
    Private Sub NoNulls()
        Dim StoreFlag As Boolean
        StoreFlag = NoEvents
        NoEvents = True
        If txtDescription.Text = "" Then txtDescription.Text = "NONE"
        If txtQTY.Text = "" Then txtQTY.Text = "0"
        If txtBaseCharge.Text = "" Then txtBaseCharge.Text = "0"
        If txtTaxRate.Text = "" Then txtTaxRate.Text = "0"
        NoEvents = StoreFlag
    End Sub
    ''' <summary>
    ''' Brings the commission controls into line with the first loaded charge row's commission flag.
    ''' When the flag is set and commission rows exist, it selects the rate of the first commission
    ''' row. When no commission rows exist, it sets the commission base to base charge times
    ''' quantity and adds and saves a new commission row.
    ''' </summary>
    Private Sub SetCommission()
        'verify if commission is enabled for this charge code
        If DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(0).CHARGE_COMMISSION = True Then
            ' NoEvents is held True around the checkbox write, so MSCchkCommission_CheckedChanged
            ' returns at once instead of recomputing the panel.
            NoEvents = True
            MSCchkCommission.Checked = True
            NoEvents = False
            MSCpnlCommission.Enabled = True
            If Security_Activate Then
                If Security_Transport_Delete = True Then
                End If
            Else
            End If
            'REM: verify data exists
            If Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                'REM: data exists
                Dim chargeRow As Integer = 0
                Dim chargeMaxRows As Integer = Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
                Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = chargeRow
                NoEvents = True
                ' Only row 0 decides the rate. A rate ID of 0 selects the default radio; any other
                ' value is searched for in the rate combo.
                Dim tempRateID As Integer = DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID
                If tempRateID = 0 Then
                    MSCradRateDefault.Checked = True
                Else
                    Dim lpcount As Integer = 0
                    ' The search runs only when the combo already has a selection. It starts at
                    ' index 0 and advances until MSClblDataRateID shows the wanted ID. Example:
                    ' wanted ID 7 at index 2 of 4 items visits indexes 0, 1 and 2, and stops with
                    ' lpcount 2.
                    If MSCcboRateSelect.SelectedIndex >= 0 Then
                        MSCcboRateSelect.SelectedIndex = 0
                        While CDbl(MSClblDataRateID.Text) <> tempRateID And lpcount <> MSCcboRateSelect.Items.Count
                            MSCcboRateSelect.SelectedIndex += 1
                            lpcount += 1
                        End While
                        If CDbl(MSClblDataRateID.Text) = tempRateID Then
                            MSCradRateSelect.Checked = True
                            MSClblRateSelect.Visible = True
                        Else
                            MSCradRateDefault.Checked = True
                            MSClblRateSelect.Visible = False
                        End If
                        lpcount = 1
                    End If
                End If

                NoEvents = False

            Else
                'REM: data does not exist
                MSCtxtCommissionBase.Text = CDbl(txtBaseCharge.Text) * CDbl(txtQTY.Text)
                NoEvents = True
                MSCradRateDefault.Checked = True
                MSClblRateSelect.Visible = False
                NoEvents = False
                ' With no commission rows yet, the base was set just above to base charge times
                ' quantity, for example 25 × 2 = 50. Add_tbl_COMMISSION turns it into a row, and
                ' Save_tbl_COMMISSION sends it right away.
                Add_tbl_COMMISSION()
                Save_tbl_COMMISSION()
            End If
        Else
            'REM: commission is turned off for this charge code
            NoEvents = True
            ' Commission is off for this charge code. The box is unchecked with NoEvents held, so
            ' the CheckedChanged handler does not clear and disable the panel controls.
            MSCchkCommission.Checked = False
            NoEvents = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Validates the boxes, builds the new charge row, and saves the queued change-log rows and the
    ''' charge inside the retry loop. It may then add a commission row, and it closes the form at
    ''' the end whatever the outcome.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Moving focus to the button makes the box being edited raise its Leave handler, so its
        ' change is queued for the log before Save_tbl_SECLOG runs.
        btnUpdate.Focus()
        If txtQTY.Text = "" Then
            MsgBox("No Quantity was entered", MsgBoxStyle.OkOnly, "No Quantity was entered")
            Exit Sub
        End If
        ' QTY must be numeric. Base charge and tax rate may be empty, because NoNulls turns them
        ' into "0", but must be numeric when filled. Example: QTY "2" with empty base and tax
        ' passes and saves a base of 0 and a tax rate of 0.
        If Not IsNumeric(txtQTY.Text) OrElse (txtBaseCharge.Text <> "" AndAlso Not IsNumeric(txtBaseCharge.Text)) OrElse (txtTaxRate.Text <> "" AndAlso Not IsNumeric(txtTaxRate.Text)) Then
            MsgBox("Base Rate, QTY and Tax Rate need to be a number", MsgBoxStyle.OkOnly, "Invalid Number")
            Exit Sub
        End If
        WorkingBit = True
        XProcessCount += 1
        Dim workingThread As New ClassXProcessing(10)
        'REM: if this form is run as a sub-form and not the first form, XProcssing must be disabled
        If XProcessCount > 1 Then
            'REM: do not start timer or progress bar
        Else
            'REM: this is the first form, starting timer and progress bar
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            workingThread.Start()
        End If

        '1 Create tbl_CHARGES_TRANSPORT
        NoNulls()
        ' NewCharge runs once, before the retry loop, so a retried save resends the same pending
        ' row instead of adding another.
        NewCharge()
        'Deal w/ DB Locks when saving
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The change-log save runs before the charge save. Both methods reset the
                    ' shared flags on entry and run their own retry loops, so after this loop
                    ' DBLockedProceed reflects Save_tbl_CHARGES_TRANSPORT; a change-log failure
                    ' shows up only in its own message box.
                    Save_tbl_SECLOG()
                    Save_tbl_CHARGES_TRANSPORT()
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Unlike the Load handler, a non-lock error here is logged but not
                        ' rethrown. The outer Catch is skipped, and the failure is reported by the
                        ' message box after the loop.
                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            'continue processing

            '2 Add a blank record to tbl_COMMISSION
            If MSCchkCommission.Checked = True Then
                ' A commission row is added only when the box is checked and DS_tbl_COMMISSION1
                ' has no rows, so an existing row is not duplicated. Add_tbl_COMMISSION adds
                ' nothing when the commission base box is empty or not numeric.
                If Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count = 0 Then
                    Add_tbl_COMMISSION()
                    Save_tbl_COMMISSION()
                End If
            End If

            '3 Add new base charge to list - completed above

        Else
            ' Reached when the user stopped waiting on a lock or a non-lock error ended the charge
            ' save. The message warns that changes may be missing.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If
        XProcessCount -= 1
        'REM: forst form of this thread running so signal that XProcessing is completed
        If XProcessCount > 0 Then
            'REM: This is not the last running form of this thread
        Else
            'REM: Signal the End of Processing
            XProcessCount = 0
            WorkingBit = False
            workingThread = Nothing
            GC.Collect()
        End If
        ' The form closes after success and after failure alike.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Throws away the queued change-log rows and any pending charge rows, so nothing edited in
    ''' this form is saved. Clear_tbl_SECLOG empties the global table, not a copy of it.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        Clear_tbl_SECLOG()
        DS_tbl_CHARGES_TRANSPORT1.RejectChanges()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds one commission row from the commission panel. The rate ID is 0 when the default radio
    ''' is checked or no rate ID is shown; otherwise it is MSClblDataRateID as an integer, so "7"
    ''' gives 7. The row exists only locally until Save_tbl_COMMISSION runs.
    ''' </summary>
    Private Sub Add_tbl_COMMISSION()
        Dim tempRateID As Integer
        If MSCradRateDefault.Checked = True Then
            tempRateID = 0
        Else
            If MSClblDataRateID.Text <> "" Then
                tempRateID = CInt(MSClblDataRateID.Text)
            Else
                'must be default if nothing selected
                tempRateID = 0
            End If
        End If
        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDbl(MSCtxtCommissionBase.Text), InvoiceDate, txtDescription.Text, IPType, 0, TRNSQLCriteria, 0, tempRateID, "STD")
            Else
                'non-numeric
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rewrites row 0 of the commission table with the panel values, using the same rate-ID rule as
    ''' Add_tbl_COMMISSION. It takes the description from lblChargeDescription rather than
    ''' txtDescription. Row 0 must exist, and nothing changes when the base box is empty or not
    ''' numeric.
    ''' </summary>
    Private Sub Edit_tbl_COMMISSION()
        Dim tempRateID As Integer
        If MSCradRateDefault.Checked = True Then
            tempRateID = 0
        Else
            If MSClblDataRateID.Text <> "" Then
                tempRateID = CInt(MSClblDataRateID.Text)
            Else
                'must be default if nothing selected
                tempRateID = 0
            End If
        End If
        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_AMOUNT = CDbl(MSCtxtCommissionBase.Text)
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DATE = InvoiceDate
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DESCRIPTION = lblChargeDescription.Text
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID = tempRateID
            Else
                'non-numeric
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes each loaded commission row from the database by COMMISSION_ID, one command per row,
    ''' through the adapter's DeleteCommand. The rows in DS_tbl_COMMISSION1 are neither removed nor
    ''' marked deleted. Example: loaded rows with IDs 10 and 11 produce two DELETE statements in
    ''' that order.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()
        'REM: verify data exists
        If Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
            Dim chargeRow As Integer = 0
            Dim chargeMaxRows As Integer = Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
            Me.BindingContext.Item(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = chargeRow
            If chargeMaxRows > 0 Then
                If CheckDBConnection(True) = True Then
                    Try
                        ' An already open connection is reused, and the Finally closes it whether
                        ' or not a delete failed.
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        While chargeRow < chargeMaxRows
                            DA_tbl_COMMISSION.DeleteCommand.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = " & DS_tbl_COMMISSION1.tbl_COMMISSION(chargeRow).COMMISSION_ID & ")"
                            DA_tbl_COMMISSION.DeleteCommand.ExecuteNonQuery()
                            chargeRow += 1
                        End While
                    Catch ex As Exception
                        Throw ex
                    Finally
                        OleDbConnection1.Close()
                    End Try
                Else
                    ' A busy database becomes an exception here, so the caller handles it like a
                    ' failed delete.
                    Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": LoadDS")
                    Throw ex
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the global change-log rows into this form's dataset and sends only the changed rows
    ''' through DA_tbl_SECLOG. It then merges the saved rows back and accepts them.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' With no change-log rows queued, nothing is merged or sent and the loop ends
                    ' at once.
                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        ' Merge keeps each copied row's pending state, so the queued rows are what
                        ' GetChanges returns below.
                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        ' EndCurrentEdit commits any row still being edited through the binding,
                        ' so GetChanges includes it.
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim myDS As New DS_tbl_SECLOG
                        ' GetChanges returns Nothing when nothing was added, changed or deleted,
                        ' which skips the database call. Merging the sent rows back lets values
                        ' written by Update reach the bound dataset before AcceptChanges.
                        myDS = DS_tbl_SECLOG1.GetChanges
                        If Not myDS Is Nothing Then
                            Try
                                If CheckDBConnection(True) = True Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    DA_tbl_SECLOG.Update(myDS)
                                    DS_tbl_SECLOG1.Merge(myDS)
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Unlike the other save methods, this one leaves the connection
                                ' open when KeepDBConnectionOpen is True.
                                If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
                            End Try
                        End If
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        ' Only a completed save empties the global change-log table; after a failure its rows stay
        ' queued for a later save.
        If DBLockedProceed Then
            GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            'error during save process
        End If
    End Sub
    ''' <summary>
    ''' Empties the global change-log table without saving it.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    ''' <summary>
    ''' Fills DS_tbl_CHARGES_TRANSPORT1 with whatever select text DA_tbl_CHARGES_TRANSPORT holds,
    ''' which the Load handler sets first. A non-lock error is shown in a message box here and not
    ''' passed to the caller, which learns of it only through the shared flags.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_TRANSPORT()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' A False result from CheckDBConnection becomes an exception whose message
                    ' goes through DBException like any other. It is retried only if DBException
                    ' treats it as a lock.
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        ' Clearing before Fill makes each retry start from an empty table instead
                        ' of adding rows on top of an earlier pass.
                        DS_tbl_CHARGES_TRANSPORT1.Clear()
                        DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)
                    Else
                        Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_CHARGES_TRANSPORT")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' The Finally runs after every attempt, including ones whose Catch waited or
                    ' rethrew, so each retry opens the connection again.
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_CHARGES_TRANSPORT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
            'error during load
        End If
    End Sub
    ''' <summary>
    ''' Loads the standard ("STD") commission rows for one invoice and one charge description. OleDb
    ''' placeholders are positional, so the two parameters must be added in the same order as the
    ''' question marks. A Nothing argument is sent as an empty string.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION(ByVal parInvoice As String, ByVal parChargeDesc As String)

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION" & " WHERE (COMMISSION_INVOICE = ?) AND (COMMISSION_TYPE = 'STD') AND (COMMISSION_DESCRIPTION = ?)"
                    ' Parameters are cleared on each pass so a retry does not add a second pair.
                    DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", If(parInvoice, ""))
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_DESCRIPTION", If(parChargeDesc, ""))
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_COMMISSION1.Clear()
                        DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)
                    Else
                        Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
            'error during load
        End If
    End Sub
    ''' <summary>
    ''' Loads every commission rate, then shows or hides the rate controls. With at least one rate,
    ''' the select option stays and only its label is hidden. With none, the select radio and combo
    ''' are hidden and the label text points to the Configuration menu. The controls are left alone
    ''' when the load failed.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' The select text is rebuilt on every pass from FieldList_tbl_COMMISSION_RATE,
                    ' with no filter, so all rates are loaded.
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " FROM tbl_COMMISSION_RATE"
                    If CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        DS_tbl_COMMISSION_RATE1.Clear()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": LoadDS")
                        Throw ex
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
            If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
            Else
                'custom rates are required to be set in config screen
                MSCradRateSelect.Visible = False
                MSCcboRateSelect.Visible = False
                MSClblRateSelect.Text = "Custom rates can be set in the Configuration Menu"
            End If
        Else
            'error during load
        End If
    End Sub
    ''' <summary>
    ''' Sends the pending rows of the local charges table through DA_tbl_CHARGES_TRANSPORT; in this
    ''' form that is the row added by NewCharge. It then merges the result back and accepts the
    ''' changes, so a later call has nothing left to send.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_TRANSPORT()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    ' Commits any binding edit first, so a row still being edited is included in
                    ' GetChanges.
                    Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").EndCurrentEdit()
                    Dim myDS As New DS_tbl_CHARGES_TRANSPORT
                    myDS = DS_tbl_CHARGES_TRANSPORT1.GetChanges
                    If Not myDS Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_CHARGES_TRANSPORT.Update(myDS)
                                DS_tbl_CHARGES_TRANSPORT1.Merge(myDS)
                                DS_tbl_CHARGES_TRANSPORT1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' On success the connection is closed here and again by the outer
                            ' Finally; closing an OleDbConnection that is already closed does
                            ' nothing.
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_CHARGES_TRANSPORT")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_CHARGES_TRANSPORT")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
            'error during save process
        End If
    End Sub
    ''' <summary>
    ''' Works like Save_tbl_CHARGES_TRANSPORT, but for the commission table. Only pending rows are
    ''' sent, so callers must add the row first with Add_tbl_COMMISSION.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                    Dim myDS As New DS_tbl_COMMISSION
                    myDS = DS_tbl_COMMISSION1.GetChanges
                    If Not myDS Is Nothing Then
                        Try
                            If CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                DA_tbl_COMMISSION.Update(myDS)
                                DS_tbl_COMMISSION1.Merge(myDS)
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; " & "LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try
                    End If
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) = True Then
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        If DBLockedProceed Then
        Else
            'error during save process
        End If
    End Sub
    Private Sub TRNChargesAdd_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
    End Sub
    ''' <summary>
    ''' Clicking the combo copies the bound label values again, so values typed into the boxes are
    ''' replaced by the selected charge's defaults.
    ''' </summary>
    Private Sub cboChargeList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.Click
        FillControls()
    End Sub
    ''' <summary>
    ''' After a charge is picked, the labels are updated and the cursor ends in the quantity box
    ''' with its text selected. Base, tax and description are refreshed by the label TextChanged
    ''' handlers when those labels change.
    ''' </summary>
    Private Sub cboChargeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.SelectionChangeCommitted
        lblInvoiceNumberData.Text = TRNSQLCriteria
        lblChargeCode.Text = cboChargeList.Text
        txtBaseCharge.Focus()
        txtQTY.Focus()
        txtQTY.SelectAll()
    End Sub
    ''' <summary>
    ''' Keeps the description box in step with the selected charge; a typed description is replaced
    ''' whenever the label text changes.
    ''' </summary>
    Private Sub lblChargeDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChargeDescription.TextChanged
        txtDescription.Text = lblChargeDescription.Text
    End Sub
    ''' <summary>
    ''' Repeats the base and tax logic of FillControls whenever the base label changes. For example,
    ''' a taxable charge gets lblCompanyTaxRate in the tax box and a non-taxable one gets "0".
    ''' </summary>
    Private Sub lblChargeBase_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChargeBase.TextChanged
        txtBaseCharge.Text = FormatCurrency(lblChargeBase.Text)
        If lblChargeTaxData.Text = "" Then lblChargeTaxData.Text = False
        chkChargeTax.Checked = CBool(lblChargeTaxData.Text)
        If chkChargeTax.Checked Then
            txtTaxRate.Text = lblCompanyTaxRate.Text
        Else
            txtTaxRate.Text = CStr(0)
        End If
    End Sub
    ''' <summary>
    ''' Checking the box needs a numeric base charge and quantity. The panel is then enabled, the
    ''' default rate chosen and the commission base set to their product, for example 40 × 3 = 120.
    ''' Otherwise the box is unchecked again. Unchecking clears the base and disables the panel.
    ''' </summary>
    Private Sub MSCchkCommission_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCchkCommission.CheckedChanged

        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        If MSCchkCommission.Checked = True Then
            Dim NumericBit As Boolean = False
            If IsNumeric(txtBaseCharge.Text) = True Then
                If IsNumeric(txtQTY.Text) = True Then
                    NumericBit = True
                End If
            End If
            If NumericBit Then
                Try
                    ' Any conversion error in this block is caught below and shown, leaving
                    ' whatever was already enabled as it is.
                    MSCpnlCommission.Enabled = True
                    MSCtxtCommissionBase.Enabled = True
                    MSCradRateDefault.Enabled = True
                    MSCradRateSelect.Enabled = True
                    MSCcboRateSelect.Enabled = True
                    MSClblCustomRate.Enabled = True
                    MSClblRateSelect.Enabled = True
                    MSCradRateDefault.Checked = True
                    MSCtxtCommissionBase.Text = CDbl(txtBaseCharge.Text) * CDbl(txtQTY.Text)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Activate_Commission (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & ControlChars.NewLine & ControlChars.NewLine & ex.Message & ControlChars.NewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
            Else
                MsgBox("Base Rate and QTY need to be a number", MsgBoxStyle.OkOnly, "Invalid Number")
                ' NoEvents keeps this handler from running again for its own uncheck.
                NoEvents = True
                MSCchkCommission.Checked = False
                NoEvents = False
            End If

        Else
            MSCtxtCommissionBase.Text = ""
            MSCtxtCommissionBase.Enabled = False
            MSCpnlCommission.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False
            ' Follows the same counter pattern as the Load handler, but the decrement comes
            ' straight after. When this form is the only one counted, the ClassXProcessing object
            ' is started and WorkingBit is cleared again at once.
            WorkingBit = True
            XProcessCount += 1
            Dim workingThread As New ClassXProcessing(10)
            'REM: if this form is run as a sub-form and not the first form, XProcssing must be disabled
            If XProcessCount > 1 Then
                'REM: do not start timer or progress bar
            Else
                'REM: this is the first form, starting timer and progress bar
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                workingThread.Start()
            End If
            'REM: forst form of this thread running so signal that XProcessing is completed
            XProcessCount -= 1
            If XProcessCount > 0 Then
                'REM: This is not the last running form of this thread
            Else
                'REM: Signal the End of Processing
                XProcessCount = 0
                WorkingBit = False
                workingThread = Nothing
                GC.Collect()
            End If
        End If
    End Sub
    ''' <summary>
    ''' When the default rate is chosen and custom rates exist, the custom-rate label is shown and
    ''' the select label hidden. With no rates, the controls stay as Load_tbl_COMMISSION_RATE left
    ''' them.
    ''' </summary>
    Private Sub MSCradRateDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCradRateDefault.CheckedChanged
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        If MSCradRateDefault.Checked = True Then
            If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
                MSClblCustomRate.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The chosen rate itself is read later from MSClblDataRateID by Add_tbl_COMMISSION; this
    ''' handler only switches which label is visible.
    ''' </summary>
    Private Sub MSCradRateSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCradRateSelect.CheckedChanged
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        If MSCradRateSelect.Checked = True Then
            MSClblRateSelect.Visible = True
            MSClblCustomRate.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Remembers the value on entry, so txtBaseCharge_Leave logs only a real change.
    ''' </summary>
    Private Sub txtBaseCharge_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Enter
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        SecurityOldValue2 = txtBaseCharge.Text
    End Sub
    Private Sub txtBaseCharge_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Leave
        ' For this one company name, negative values are turned positive rather than rejected.
        ' This check runs before the loading guards, so it also applies during load. Empty or
        ' non-numeric text is left as it is.
        If TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            If IsNumeric(txtBaseCharge.Text) AndAlso CDbl(txtBaseCharge.Text) < 0 Then
                ProcessingPause = True
                MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                ProcessingPause = False
                ' Example: -12.5 becomes 12.5. The sign is flipped before the change comparison
                ' below, so the logged new value is the positive one.
                txtBaseCharge.Text = CDbl(txtBaseCharge.Text) * -1
            End If
        End If
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        ' The entry is queued, not saved. It records the field, the new value, the value on Enter,
        ' the table and the invoice, and Save_tbl_SECLOG writes it when Update is pressed. Equal
        ' values, such as "$25.00" on both Enter and Leave, log nothing.
        SecurityNewValue = txtBaseCharge.Text
        If SecurityOldValue2 = SecurityNewValue Then Exit Sub
        ' CDate(Now.ToString) passes the time through its text form, so the stamp keeps only what
        ' that text shows, without fractions of a second.
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    Private Sub txtTaxRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Enter
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        ' Remembers the tax rate on entry, so txtTaxRate_Leave logs only a real change.
        SecurityOldValue3 = txtTaxRate.Text
    End Sub
    ''' <summary>
    ''' Applies the same sign rule as txtBaseCharge_Leave to the tax rate, also during load. For
    ''' example, -8.25 becomes 8.25 before it is compared and logged.
    ''' </summary>
    Private Sub txtTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Leave
        If TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            If IsNumeric(txtTaxRate.Text) AndAlso CDbl(txtTaxRate.Text) < 0 Then
                ProcessingPause = True
                MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                ProcessingPause = False
                txtTaxRate.Text = CDbl(txtTaxRate.Text) * -1
            End If
        End If
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        SecurityNewValue = txtTaxRate.Text
        If SecurityOldValue3 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    Private Sub txtQTY_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Enter
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        ' Remembers the quantity on entry, so txtQTY_Leave logs only a real change.
        SecurityOldValue4 = txtQTY.Text
    End Sub
    Private Sub txtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Leave
        ' Applies the same sign rule to the quantity: -2 becomes 2 before it is compared and
        ' logged.
        If TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            If IsNumeric(txtQTY.Text) AndAlso CDbl(txtQTY.Text) < 0 Then
                ProcessingPause = True
                MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                ProcessingPause = False
                txtQTY.Text = CDbl(txtQTY.Text) * -1
            End If
        End If
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        SecurityNewValue = txtQTY.Text
        If SecurityOldValue4 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    Private Sub txtDescription_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.Enter
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        ' Remembers the description on entry, so txtDescription_Leave logs only a real change.
        SecurityOldValue5 = txtDescription.Text
    End Sub
    ''' <summary>
    ''' The description has no sign or number rule; only a change since txtDescription_Enter is
    ''' logged.
    ''' </summary>
    Private Sub txtDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.Leave
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        SecurityNewValue = txtDescription.Text
        If SecurityOldValue5 = SecurityNewValue Then Exit Sub
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    ''' <summary>
    ''' Edits typed while the box has focus are left to txtDescription_Leave. An unfocused change,
    ''' such as text copied from lblChargeDescription when a charge is picked, is logged at once
    ''' against the value saved by txtDescription_Enter or cboChargeList_GotFocus, without checking
    ''' whether it differs.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        If txtDescription.Focused Then
            Exit Sub
        End If
        SecurityNewValue = txtDescription.Text
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    Private Sub txtBaseCharge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.TextChanged
        If SubFormLoading = True Then
            Exit Sub
        End If
        ' The warning runs before the NoEvents check, so it also fires for program writes made
        ' after load. A lone "$" and an empty box do not warn.
        If IsNumeric(txtBaseCharge.Text) = False Then
            If txtBaseCharge.Text = "$" Or txtBaseCharge.Text = "" Then
            Else
                MsgBox("Non numeric data entered!", MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
        'REM: Cannot test for number value because of formatcurrency
        'REM: Cannot test for number value because of formatnumeric
        'cannot test while typing
        If NoEvents = True Then
            Exit Sub
        End If
        ' As with the description, focused typing is left to txtBaseCharge_Leave. Unfocused
        ' changes are logged against SecurityOldValue2, which was set on Enter or in
        ' cboChargeList_GotFocus.
        If txtBaseCharge.Focused Then
            Exit Sub
        End If
        SecurityNewValue = txtBaseCharge.Text
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    Private Sub txtTaxRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged
        If SubFormLoading = True Then
            Exit Sub
        End If
        ' Uses the same warning rule as the base charge, except that only an empty box is let
        ' through without a warning.
        If IsNumeric(txtTaxRate.Text) = False Then
            If txtTaxRate.Text = "" Then
            Else
                MsgBox("Non numeric data entered!", MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
        'REM: Cannot test for number value because of formatcurrency and formatnumeric
        'cannot test while typing
        If NoEvents = True Then
            Exit Sub
        End If
        ' Unfocused changes, such as the rate that FillControls or lblChargeBase_TextChanged
        ' writes after a charge is picked, are logged against SecurityOldValue3.
        If txtTaxRate.Focused Then
            Exit Sub
        End If
        SecurityNewValue = txtTaxRate.Text
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    Private Sub txtQTY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.TextChanged
        If SubFormLoading = True Then
            Exit Sub
        End If
        ' Only an empty box is let through without a warning; anything else that is not numeric
        ' warns while being typed.
        If IsNumeric(txtQTY.Text) = False Then
            If txtQTY.Text = "" Then
            Else
                MsgBox("Non numeric data entered!", MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
        'REM: Cannot test for number value because of formatcurrency and formatnumeric
        'cannot test while typing
        If NoEvents = True Then
            Exit Sub
        End If
        ' Focused typing is logged by txtQTY_Leave; an unfocused change is logged here against
        ' SecurityOldValue4.
        If txtQTY.Focused Then
            Exit Sub
        End If
        SecurityNewValue = txtQTY.Text
        GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, "tbl_CHARGES_TRANSPORT", TRNSQLCriteria)
    End Sub
    ''' <summary>
    ''' Takes a snapshot of the four box values and the selected index when the charge combo gets
    ''' focus. Changes caused by picking another charge are then logged against the values from
    ''' before the pick.
    ''' </summary>
    Private Sub cboChargeList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.GotFocus
        If SubFormLoading = True Then
            Exit Sub
        End If
        If NoEvents = True Then
            Exit Sub
        End If
        SecurityCBOIndex = cboChargeList.SelectedIndex
        SecurityOldValue2 = txtBaseCharge.Text
        SecurityOldValue3 = txtTaxRate.Text
        SecurityOldValue4 = txtQTY.Text
        SecurityOldValue5 = txtDescription.Text
    End Sub
End Class
