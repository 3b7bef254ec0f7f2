' Adds one charge line to an impound invoice. On load it fills the charge list and the tax rate
' data, limited to one company when a name is passed in, and copies the selected charge's base
' rate, description and tax setting into editable boxes. On update, NoNulls normalises the entries
' and NewCharge adds them as a new row. Save_tbl_SECLOG and Save_tbl_CHARGES_IMPOUND then write
' that row with the pending audit entries, a commission record may be added, and the form closes.
' Every database call runs inside the same retry loop driven by shared flags (DBLocked,
' DBLockedProceed, DBLockedRetry, DBLockedPause, DBLockedFail); nested calls reset them, so values
' read after a loop reflect the last call made. The Enter, Leave and TextChanged handlers record
' old and new values for the audit log, while NoEvents and SubFormLoading silence them during
' programmatic changes.
Option Strict On

Imports TowAdmin.DS_tbl_CHARGES_IMPOUND
Imports TowAdmin.DS_Charge_List
Imports TowAdmin.DS_Tax_Rate
Imports TowAdmin.DS_tbl_COMMISSION
Imports TowAdmin.DS_tbl_COMMISSION_RATE
Imports System.ComponentModel


Public Partial Class IMPChargesAdd


    ''' <summary>
    ''' When not empty, restricts the tax-rate load to rows whose COMPANY_NAME equals this value;
    ''' the parameterless constructor leaves it empty, so every tax rate is loaded.
    ''' </summary>
    Private thisCoName As String = ""
    'thisCoName is passed in from Impounds

    Public Sub New(ByVal parCoName As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        thisCoName = parCoName

    End Sub

    ''' <summary>
    ''' Leaves thisCoName empty, so Load fills DS_Tax_Rate1 without a company filter.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Form Load "

    ''' <summary>
    ''' Sets the loading flags, points the connection at the configured database, and loads the
    ''' charge list and tax rates under the retry loop. It then binds lists and fills the boxes. If
    ''' the attempt ended with DBLockedFail set, the form closes itself at the end instead of taking
    ''' focus.
    ''' </summary>
    Private Sub IMPChargesAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SubFormLoading and NoEvents stay True until near the end of this method. Until then the
        ' CheckedChanged, Enter, Leave and TextChanged handlers return early while controls are
        ' filled, so those changes write no audit entries.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' XProcessCount counts nested busy sections. Only the outermost one (count 1) starts the
        ' ClassXProcessing object, and a count at or below zero is clamped back to 1. Every
        ' increment must be matched by the decrement near the end of the method, or WorkingBit is
        ' never cleared.
        XProcessCount += 1
        ' Created on every entry but started only by the outermost section; a nested entry just
        ' drops its instance when the method ends.
        Dim New_ClassXProcessing As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            New_ClassXProcessing.Start()  'New Thread - Start here
        End If


        'Create the DB Connection
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' The select is fixed to one literal invoice value, so any fill through this adapter
        ' returns only rows with that exact invoice number. The new charge row is built locally by
        ' NewCharge and sent through this same adapter's Update.
        DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND WHERE INVOICE_NUMBER = 'XXX'"

        ' Lock errors are handled inside the loop. The outer Try receives only what the inner
        ' handler rethrows (any non-lock error) and reports it in a message box.
        Try
            ' Retry state shared with every database method in the form. DBLocked keeps the loop
            ' running, DBLockedProceed says whether work may continue afterwards, and DBLockedFail
            ' records that the user gave up or an error ended the attempt.
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' DataAdapter.Fill opens a closed connection itself and closes it again, so no
                    ' explicit Open is made here, unlike the load methods below that call
                    ' CheckDBConnection first.
                    DA_Charge_List.Fill(DS_Charge_List1)  'Load Charge List
                    ' The EndsWith check matters because the loop runs this body again after a
                    ' lock; without it, each retry would append another WHERE clause to the
                    ' command text. The company name passes through SQLStringPrepSQL before it is
                    ' placed inside the quotes.
                    If thisCoName <> "" AndAlso Not DA_Tax_Rate.SelectCommand.CommandText.EndsWith(" WHERE COMPANY_NAME = '" & SQLStringPrepSQL(thisCoName) & "'") Then 'Load Single Tax Rate based on call from Impounds
                        DA_Tax_Rate.SelectCommand.CommandText = DA_Tax_Rate.SelectCommand.CommandText & " WHERE COMPANY_NAME = '" & SQLStringPrepSQL(thisCoName) & "'"
                    End If
                    DA_Tax_Rate.Fill(DS_Tax_Rate1)  'Load Tax Rate

                    ' DBLockedRetry is above zero only if an earlier pass hit a lock, so the
                    ' success message is logged only for a recovered lock.
                    If DBLockedRetry > 0 Then
                        AppendSB("Lock Resolved, Access Success")
                    End If
                    DBLocked = False

                Catch ex As Exception

                    ' DBException decides from the message text whether the failure is a lock.
                    ' Only those failures are retried; everything else is logged and rethrown to
                    ' the outer Catch.
                    If DBException(ex.Message.ToString) Then

                        ' After five lock retries the user is asked whether to keep waiting. No
                        ' ends the loop with DBLockedProceed False and DBLockedFail True; Yes
                        ' resets the counter for another five. Example: locks one to five log
                        ' "Retry 1 of 5" through "Retry 5 of 5" and leave DBLockedRetry at 5, so
                        ' the sixth lock raises the prompt.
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
                            ' The next attempt starts only once DBLockedPause reads False. The
                            ' flag is then set back to True, so the following lock waits again.
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors are logged with their stack trace, stop the loop with
                        ' DBLockedFail set, and are rethrown so the outer Catch shows them to the
                        ' user.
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
            ' Restores DBLocked, DBLockedPause and DBLockedRetry to their starting values so the
            ' next retry loop begins from a known state. This line is skipped when an exception
            ' escapes the loop.
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' ProcessingPause and SplashPause are raised before each error dialog and lowered
            ' after it; the same pairing surrounds the dialogs throughout this form.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' DBLockedProceed is False only when the user declined to wait or a non-lock error
        ' occurred. In that case nothing is bound or filled, and the form closes below.
        If DBLockedProceed Then
            BindLists(Me)

            ' With no charges defined there is nothing to add, so the update button is disabled
            ' and the invoice label shows a warning instead of the invoice number.
            If DS_Charge_List1.tbl_CHARGES.Count <= 0 Then

                ProcessingPause = True
                SplashPause = True
                MsgBox("There are no charges entered in the Charge List. Please go to the Charge List in the Configuration menu to add new charges.", MsgBoxStyle.OkOnly, "No Charges Defined")
                ProcessingPause = False
                SplashPause = False
                lblInvoiceNumber.Text = "No Charges!"
                btnUpdate.Enabled = False

            Else

                ' Commission rates are loaded first so their visibility rules are in place.
                ' ComboSelect then picks the current company, FillControls copies the shown charge
                ' into the edit boxes, and the invoice label is set last. Load_tbl_COMMISSION_RATE
                ' resets the shared flags with its own loop, so DBLockedFail read at the end of
                ' Load reflects that call.
                Load_tbl_COMMISSION_RATE()
                ComboSelect()
                FillControls()
                DataStringBuilder()

            End If


            ' Update is disabled only when security is active, the user lacks advanced rights and
            ' the impound-add right is off; any other combination leaves the button as set above.
            If Security_Activate Then
                If Not Security_Advanced Then
                    If Not Security_Impound_Add Then
                        btnUpdate.Enabled = False
                    End If
                End If
            End If


        Else
        End If

        ' Matches the increment at the start of Load. Only when the count falls to zero is
        ' WorkingBit cleared and the processing object released.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            New_ClassXProcessing = Nothing
            GC.Collect()
        End If
        NoEvents = False
        SubFormLoading = False
        ' Closing here rather than inside the failure path lets the busy counter and the event
        ' flags above be restored first.
        If DBLockedFail Then
            Me.Close()
        Else
            ' Focus lands on the charge list with its text selected, so the user can type or pick
            ' a charge straight away.
            cboChargeList.Focus()
            cboChargeList.SelectAll()
        End If

    End Sub

#End Region

#Region " DataString Builder "

    ''' <summary>
    ''' Sets the visible invoice label from IMPSQLCriteria; for example, a criteria value of 1234
    ''' shows "Invoice #1234".
    ''' </summary>
    Private Sub DataStringBuilder()

        Dim tmpStringBuild As New System.Text.StringBuilder
        tmpStringBuild.Remove(0, tmpStringBuild.Length)
        tmpStringBuild.Insert(0, "Invoice #" & IMPSQLCriteria)
        lblInvoiceNumber.Text = tmpStringBuild.ToString
    End Sub

#End Region

#Region " ComboSelect "

    ''' <summary>
    ''' Selects the cboCompanyName item whose text equals CurrentCo, or the last item if none
    ''' matches; an empty list keeps its current selection. Example with three items and CurrentCo
    ''' at index 2: index 0 (count 1), index 1 (count 2), then index 2 matches and the loop stops.
    ''' With no match, the loop also stops at count 3, on index 2.
    ''' </summary>
    Private Sub ComboSelect()

        Dim tmpINT As Integer = 1
        If cboCompanyName.Items.Count = 0 Then Exit Sub
        cboCompanyName.SelectedIndex = 0
        ' tmpINT counts items visited, starting at 1 for index 0, so it equals Items.Count exactly
        ' when the last index is selected, which keeps SelectedIndex in range.
        While Not (cboCompanyName.Text = CurrentCo Or tmpINT = cboCompanyName.Items.Count)
            cboCompanyName.SelectedIndex += 1
            tmpINT += 1
        End While

        tmpINT = 1
    End Sub

#End Region

#Region " New Charge "

    ''' <summary>
    ''' Adds one row to the local impound-charges table in the argument order the typed-dataset
    ''' method expects: base charge, code, commission flag, description, quantity, tax rate and
    ''' invoice key. The row exists only in memory until Save_tbl_CHARGES_IMPOUND sends it, and
    ''' NoNulls must run first because these conversions throw on empty text.
    ''' </summary>
    Private Sub NewCharge()

        Dim tmpCom As Boolean
        If MSCchkCommission.Checked Then tmpCom = True Else tmpCom = False

        ' The base charge is stored as Decimal while quantity and tax rate are stored as Single;
        ' the charge code comes from the label FillControls set from the combo text.
        DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(CDec(txtBaseCharge.Text), lblChargeCode.Text, tmpCom, txtDescription.Text, CSng(txtQTY.Text), CSng(txtTaxRate.Text), IMPSQLCriteria)

    End Sub

#End Region

#Region " FillControls "

    ''' <summary>
    ''' Copies the shown charge into the editable boxes: the code from the combo text, and the
    ''' description and base rate from their labels. The tax rate is the company rate only when the
    ''' charge is taxable, otherwise 0. Runs on load and whenever the charge list is clicked.
    ''' </summary>
    Private Sub FillControls()

        lblInvoiceNumberData.Text = IMPSQLCriteria 'Probably Unneeded - Used earlier - 5/2011
        ' NewCharge stores this label's text as the charge code, so it must follow the combo's
        ' current text.
        lblChargeCode.Text = cboChargeList.Text

        txtDescription.Text = lblChargeDescription.Text
        '|=Decimal Protected=
        txtBaseCharge.Text = FormatCurrency(lblChargeBase.Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        ' An empty tax-flag label becomes "False" so CBool does not fail on an empty string; the
        ' charge is then treated as untaxed and its tax rate is set to 0.
        If lblChargeTaxData.Text = "" Then lblChargeTaxData.Text = "False"
        chkChargeTax.Checked = CBool(Me.lblChargeTaxData.Text)
        If chkChargeTax.Checked Then
            txtTaxRate.Text = lblCompanyTaxRate.Text
        Else
            txtTaxRate.Text = CStr(0)
        End If


    End Sub

#End Region

#Region " NoNulls "

    ''' <summary>
    ''' Fills blank boxes with defaults ("NONE" for the description, "0" for the numbers) so
    ''' NewCharge can convert them. The caller's NoEvents value is saved and restored, so these
    ''' assignments write no audit entries and an enclosing NoEvents block keeps its setting.
    ''' </summary>
    Private Sub NoNulls()

        Dim tmpBit As Boolean = NoEvents
        NoEvents = True

        If txtDescription.Text = "" Then txtDescription.Text = "NONE"
        If txtQTY.Text = "" Then
            txtQTY.Text = "0"
        End If
        If txtBaseCharge.Text = "" Then
            txtBaseCharge.Text = "0"
        End If
        If txtTaxRate.Text = "" Then
            txtTaxRate.Text = "0"
        End If

        NoEvents = tmpBit

    End Sub

#End Region

#Region " SetCommission "

    ''' <summary>
    ''' Mirrors the commission flag of the first impound-charge row. When the flag is set, it checks
    ''' the commission box and either restores the saved rate choice from the first commission row
    ''' or, with no commission rows, builds a new one from base times quantity and saves it at once.
    ''' It reads row 0, so at least one impound-charge row must be loaded first.
    ''' </summary>
    Private Sub SetCommission()

        If DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(0).CHARGE_COMMISSION Then

            ' Setting the check box under NoEvents keeps MSCchkCommission_CheckedChanged from
            ' running its own enable-and-recalculate logic.
            NoEvents = True
            MSCchkCommission.Checked = True
            NoEvents = False

            MSCpnlCommission.Enabled = True
            If Security_Activate Then
                If Security_Impound_Delete Then
                End If
            Else
            End If

            ' A loaded commission row means one was saved earlier, so its rate is shown; without
            ' one, the Else branch creates and saves a new record.
            If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                Dim thisPosition As Integer = 0
                Dim rowcount As Integer = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
                Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = thisPosition

                NoEvents = True   'The following creates bogus UI events
                ' A rate id of 0 stands for the default rate, the same value Add_tbl_COMMISSION
                ' writes when the default radio is checked.
                Dim tmpCheck As Integer = DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID
                If tmpCheck = 0 Then
                    MSCradRateDefault.Checked = True
                Else
                    Dim cboIndexCount As Integer = 0
                    ' The rate combo is searched only when it already has a selection. The loop
                    ' steps forward until MSClblDataRateID equals the stored id, so it can stop on
                    ' a match only if that label changes with the selection.
                    If MSCcboRateSelect.SelectedIndex >= 0 Then
                        MSCcboRateSelect.SelectedIndex = 0
                        While Not (CDbl(MSClblDataRateID.Text) = tmpCheck Or cboIndexCount = MSCcboRateSelect.Items.Count)
                            MSCcboRateSelect.SelectedIndex += 1
                            cboIndexCount += 1
                        End While
                        ' The label is compared again after the search to pick the radio. Without
                        ' a match, the default-rate radio is checked and the rate-select label
                        ' hidden.
                        If CDbl(MSClblDataRateID.Text) = tmpCheck Then
                            MSCradRateSelect.Checked = True
                            MSClblRateSelect.Visible = True
                        Else
                            MSCradRateDefault.Checked = True
                            MSClblRateSelect.Visible = False
                        End If
                        cboIndexCount = 1
                    End If
                End If

                NoEvents = False

            Else
                'This section needs to define a new record
                MSCtxtCommissionBase.Text = CStr(CDbl(txtBaseCharge.Text) * CDbl(txtQTY.Text))
                ' New commission rows start on the default rate. The base was just computed as
                ' base charge times quantity; for example, 45 and 2 give 90.
                NoEvents = True
                MSCradRateDefault.Checked = True 'Each invoice needs a Custom Rate assigned, Otherwise defaults to Org Standard
                MSClblRateSelect.Visible = False
                NoEvents = False

                ' Add_tbl_COMMISSION reads the radio and the base text set above, so both must be
                ' assigned before it runs. Save_tbl_COMMISSION then writes the row under its own
                ' retry loop.
                Add_tbl_COMMISSION()
                Save_tbl_COMMISSION()
            End If

        Else

            ' Clears the box without triggering its handler, which would otherwise treat this as a
            ' user unchecking and clear and disable the commission panel.
            NoEvents = True
            MSCchkCommission.Checked = False
            NoEvents = False

        End If

    End Sub

#End Region

#Region " Update OnClick "

    ''' <summary>
    ''' Validates the entries and adds the charge row, then saves the audit log and the charge under
    ''' the retry loop. If commission is checked and no commission row is loaded, one is added and
    ''' saved. The form closes at the end whether or not the save succeeded, after warning the user
    ''' when it did not.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' Moving focus to the button raises Leave on the box being edited, so its numeric rule and
        ' audit entry run before the values are read below.
        btnUpdate.Focus()
        If txtQTY.Text = "" Then
            MsgBox("No Quantity was entered", MsgBoxStyle.OkOnly, "No Quantity was entered")
            Exit Sub
        End If
        ' Quantity must be numeric, while base charge and tax rate may be blank (NoNulls turns
        ' them into 0) but must be numeric when filled. For example, QTY "2", base "" and tax
        ' "abc" is rejected because of the tax rate.
        If Not IsNumeric(txtQTY.Text) OrElse (txtBaseCharge.Text <> "" AndAlso Not IsNumeric(txtBaseCharge.Text)) OrElse (txtTaxRate.Text <> "" AndAlso Not IsNumeric(txtTaxRate.Text)) Then
            MsgBox("Base Rate, QTY and Tax Rate need to be a number", MsgBoxStyle.OkOnly, "Invalid Number")
            Exit Sub
        End If

        WorkingBit = True
        XProcessCount += 1
        Dim New_ClassXProcessing As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            New_ClassXProcessing.Start()  'New Thread - Start here
        End If

        ' NoNulls must run before NewCharge, which converts every box and would fail on blank
        ' text.
        NoNulls()
        NewCharge()

        ' Save_tbl_SECLOG and Save_tbl_CHARGES_IMPOUND each run their own retry loop, reset the
        ' shared flags and catch their own errors. This loop therefore normally completes in one
        ' pass, and DBLockedProceed afterwards reflects Save_tbl_CHARGES_IMPOUND, the last call
        ' made.
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' The audit log is written before the charge. If the audit save gives up, its
                    ' pending global entries are kept, but the charge save still runs.
                    Save_tbl_SECLOG()  'Save the Audit Log
                    Save_tbl_CHARGES_IMPOUND()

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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        ' Unlike in Load, a non-lock error here is logged and ends the loop
                        ' without being rethrown, so control goes straight on to the
                        ' DBLockedProceed check below.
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
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' A commission record is added only when the box is checked and no commission row is
        ' loaded, so an existing commission is not duplicated.
        If DBLockedProceed Then

            If MSCchkCommission.Checked Then

                    If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count = 0 Then
                        Add_tbl_COMMISSION()
                        Save_tbl_COMMISSION()
                    Else
                    End If

            End If

        Else

            ' Reached when the save gave up; the user is told the data may not be stored, and the
            ' form still closes below.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")

        End If

        ' Matches the increment above; WorkingBit is cleared only when no other busy section is
        ' still open.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            New_ClassXProcessing = Nothing
            GC.Collect()
        End If

        Me.Close()

    End Sub

#End Region

#Region " Cancel OnClick "

    ''' <summary>
    ''' Discards everything entered, including the pending audit entries in the shared global table
    ''' and any rows added to the local charges dataset, then closes the form.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        DBLockedProceed = True 'Done so IMPCharges_Closed procedure doesn't generate error
        'Cancel ALL data entry
        Clear_tbl_SECLOG()  'Remove the Audit Log Data
        DS_tbl_CHARGES_IMPOUND1.RejectChanges()  'Rejects all DS changes since last AcceptChanges
        Me.Close()

    End Sub

#End Region

#Region " COMMISSION DATA ADAPTER METHODS "

    'NOTE: The Commission table may have one or more records for an Invoice

    Private Sub Add_tbl_COMMISSION()
        'This sub will only add one Commission record or No record for the given Invoice

        Dim intCommisRateID As Integer
        ' The rate id is 0 for the default rate or when no custom rate id is shown; otherwise the
        ' shown id is used, so a label of "7" stores 7.
        If MSCradRateDefault.Checked Then
            intCommisRateID = 0
        Else
            If MSClblDataRateID.Text <> "" Then
                intCommisRateID = CInt(MSClblDataRateID.Text)
            Else
                intCommisRateID = 0
            End If
        End If

        ' A blank or non-numeric base adds no row, so the following Save_tbl_COMMISSION finds no
        ' changes. The row is tagged "IMP", the type Load_tbl_COMMISSION filters on, and the base
        ' passes through Double before Decimal.
        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                '|=Decimal Protected=
                DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow(CDec(CDbl(MSCtxtCommissionBase.Text)), InvoiceDate, txtDescription.Text, IPType, CDec(0), IMPSQLCriteria, CDbl(0), intCommisRateID, "IMP")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Updates the first loaded commission row in place with the current base, invoice date, the
    ''' description from lblChargeDescription and the rate id, using the same rate-id rule as
    ''' Add_tbl_COMMISSION. It needs at least one loaded row and changes only the dataset until
    ''' Save_tbl_COMMISSION runs.
    ''' </summary>
    Private Sub Edit_tbl_COMMISSION()

        Dim intCommisRateID As Integer
        If MSCradRateDefault.Checked Then
            intCommisRateID = 0
        Else

            If MSClblDataRateID.Text <> "" Then
                intCommisRateID = CInt(MSClblDataRateID.Text)
            Else
                intCommisRateID = 0
            End If
        End If


        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                '|=Decimal Protected=
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_AMOUNT = CDec(CDbl(MSCtxtCommissionBase.Text))
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DATE = InvoiceDate
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DESCRIPTION = lblChargeDescription.Text
                DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID = intCommisRateID

            End If

        End If

    End Sub

    ''' <summary>
    ''' Removes every loaded commission row directly from the database, one DELETE per
    ''' COMMISSION_ID, without going through the dataset, so the rows remain in DS_tbl_COMMISSION1
    ''' after the call.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()

        'This Subroutine assumes no ability to undue.  Deletion is immediate.
        If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
            Dim thisPosition As Integer = 0
            Dim rowcount As Integer = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
            Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = thisPosition

            If rowcount > 0 Then
                ' When CheckDBConnection returns False, a "Database is in use" exception goes to
                ' the caller. The connection is closed in Finally whether the deletes succeed or
                ' not.
                If CheckDBConnection(True) Then
                    Try
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                        While thisPosition < rowcount
                            ' Each pass rewrites the delete command's text with the next loaded
                            ' row's COMMISSION_ID and runs it, walking rows 0 through rowcount
                            ' minus one.
                            DA_tbl_COMMISSION.DeleteCommand.CommandText = "DELETE FROM tbl_COMMISSION WHERE (COMMISSION_ID = " & DS_tbl_COMMISSION1.tbl_COMMISSION(thisPosition).COMMISSION_ID & ")"
                            DA_tbl_COMMISSION.DeleteCommand.ExecuteNonQuery()
                            thisPosition += 1
                        End While

                    Catch ex As Exception
                        Throw ex
                    Finally
                        OleDbConnection1.Close()
                    End Try

                Else
                    Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    Throw exLocked
                End If
            End If
        End If

    End Sub

#End Region

#Region " SAVE AUDIT TRAIL "

    ''' <summary>
    ''' Copies the application-wide pending audit rows into this form's SECLOG dataset, writes only
    ''' the changed rows through DA_tbl_SECLOG, and merges the saved copy back before accepting
    ''' changes. The global table is cleared only after a successful save, so its entries remain
    ''' after a failed attempt.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    ' With no pending audit rows nothing is written, and the loop ends on its
                    ' first pass.
                    If TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then
                        'Load Global Temp Table into Dataset
                        DS_tbl_SECLOG1.Merge(TowAdminData.GDS_tbl_SECLOG)
                        'Save the Dataset
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()

                        Dim tmpTable As New DS_tbl_SECLOG
                        ' GetChanges returns Nothing when no row is added, modified or deleted,
                        ' which the check below relies on.
                        tmpTable = DirectCast(DS_tbl_SECLOG1.GetChanges, DS_tbl_SECLOG)

                        If Not tmpTable Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                    Me.DA_tbl_SECLOG.Update(tmpTable)
                                    DS_tbl_SECLOG1.Merge(tmpTable)
                                    ' Accepting changes after the merge marks every row unchanged,
                                    ' so a later call does not send the same entries again.
                                    DS_tbl_SECLOG1.AcceptChanges()
                                Else
                                    Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw exLocked
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Unlike the other save methods here, this one leaves the
                                ' connection open when KeepDBConnectionOpen is set.
                                If KeepDBConnectionOpen = False Then
                                    OleDbConnection1.Close()
                                End If
                            End Try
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
                        ' Rethrown so the outer Catch shows it to the user. No exception leaves
                        ' this method, so callers learn the outcome only from DBLockedProceed and
                        ' DBLockedFail.
                        Throw ex
                    End If
                Finally
                End Try
            End While
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'Data has been saved, release the table
            TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()

        Else
            'Hold onto the Global Table data for the screen not yet closed
        End If

    End Sub

    ''' <summary>
    ''' Removes every row in the shared global audit table, whichever screen added it, without
    ''' writing anything to the database.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        'Done at screen close when no changes can be executed
        TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()

    End Sub

#End Region

#Region " LOAD DATA SETS "

#Region " LOAD tbl_CHARGES_IMPOUND "

    ''' <summary>
    ''' Reloads the local impound-charges dataset with the select fixed in Load, clearing it first
    ''' so repeated calls do not duplicate rows. It uses the same lock-retry loop and closes the
    ''' connection after every attempt.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    ' A False result from CheckDBConnection becomes a "Database is in use"
                    ' exception, so the Catch below handles it like any other failure, including a
                    ' retry when DBException treats the message as a lock.
                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        DS_tbl_CHARGES_IMPOUND1.Clear()
                        DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
                    Else
                        Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw exLocked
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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Load_CHARGES_IMPOUND")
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
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_CHARGES_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'GoodData (every row of every table connected to the Form) is loaded into the Dataset
        Else
            'Bad data from DatabaseLocked will be saving to DataSource
        End If

    End Sub

#End Region

#Region " LOAD tbl_COMMISSION "

    ''' <summary>
    ''' Loads the commission rows of type "IMP" for one invoice and charge description. A Nothing
    ''' argument is replaced by an empty string, so such a call matches only rows stored with empty
    ''' values.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION(ByVal parInvoice As String, ByVal parChargeDesc As String)
        'Filtering by Commission Description makes sure the correct Commission is selected.

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION() & " FROM tbl_COMMISSION WHERE (COMMISSION_INVOICE = ?) AND (COMMISSION_TYPE = 'IMP') AND (COMMISSION_DESCRIPTION = ?)"
                    ' OleDb parameters bind by position, not by name, so they are cleared and
                    ' re-added each pass in the same order as the two ? marks. Clearing them also
                    ' stops a retry from adding duplicates.
                    DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", If(parInvoice, ""))
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_DESCRIPTION", If(parChargeDesc, ""))

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()


                        ' Clearing before Fill leaves the dataset holding only the rows this query
                        ' returns.
                        DS_tbl_COMMISSION1.Clear()
                        DA_tbl_COMMISSION.Fill(DS_tbl_COMMISSION1)

                    Else
                        Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw exLocked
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
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'GoodData (every row of every table connected to the Form) is loaded into the Dataset
        Else
            'Bad data from DatabaseLocked will be saving to DataSource

        End If

    End Sub

#End Region

#Region " LOAD tbl_COMMISSION_RATE "

    ''' <summary>
    ''' Loads every commission rate, then adjusts the rate controls. With rates present, the
    ''' rate-select label is hidden; with none, the select radio and combo are hidden and the label
    ''' says where custom rates are set.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try
                    ' The command text is rebuilt from FieldList_tbl_COMMISSION_RATE on every
                    ' pass, so retries do not accumulate clauses.
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & FieldList_tbl_COMMISSION_RATE() & " FROM tbl_COMMISSION_RATE"

                    If CheckDBConnection(True) Then
                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        DS_tbl_COMMISSION_RATE1.Clear()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                        Throw exLocked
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
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'GoodData (every row of every table connected to the Form) is loaded into the Dataset
            If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
            Else
                MSCradRateSelect.Visible = False
                MSCcboRateSelect.Visible = False
                MSClblRateSelect.Text = "Custom rates can be set in the Configuration Menu"
            End If
        Else
            'Bad data from DatabaseLocked will be saving to DataSource
        End If

    End Sub

#End Region

#Region " SAVE tbl_CHARGES_IMPOUND "

    ''' <summary>
    ''' Writes only the changed rows of the local impound-charges dataset; if nothing was added or
    ''' edited, GetChanges returns Nothing and no database work is done. A successful write merges
    ''' the saved copy back and accepts changes, so calling again sends nothing.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    'Save the Dataset
                    Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    ' EndCurrentEdit above commits any edit still pending in the bound controls so
                    ' GetChanges sees it. The new table created on this line is immediately
                    ' replaced by the GetChanges result.
                    Dim tmpTable As New DS_tbl_CHARGES_IMPOUND
                    tmpTable = DirectCast(DS_tbl_CHARGES_IMPOUND1.GetChanges, DS_tbl_CHARGES_IMPOUND)

                    If Not tmpTable Is Nothing Then
                        Try
                            ' A False result from CheckDBConnection becomes an exception, which
                            ' the loop's Catch treats like any other failure.
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                'Update the Database
                                Me.DA_tbl_CHARGES_IMPOUND.Update(tmpTable)
                                'Update the Dataset to Match Database
                                DS_tbl_CHARGES_IMPOUND1.Merge(tmpTable)
                                DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                            Else
                                Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw exLocked
                            End If
                        Catch ex As Exception
                            ' Rethrown to the loop's Catch, where a lock message leads to a retry
                            ' and any other error is logged and passed to the outer Catch. The
                            ' connection is closed both here and in the loop's Finally.
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try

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
                            AppendSB("Database is Locked, Retry " & CStr(DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (1)")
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
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' No exception leaves this method, so callers read DBLockedProceed and DBLockedFail
        ' afterwards to learn whether the charge was stored.
        If DBLockedProceed Then
            'GoodData (every row of every table connected to the Form) is loaded into the Dataset
            '|BOTH|
            'NOTE: tbl_COMMISSION data is better worked this way rather than directly against the Dataset

        Else
            'Bad data from DatabaseLocked will be saving to DataSource

        End If

    End Sub

#End Region

#Region " SAVE tbl_COMMISSION "

    ''' <summary>
    ''' Applies the same save sequence as Save_tbl_CHARGES_IMPOUND to the commission dataset: commit
    ''' pending edits, send only changed rows through DA_tbl_COMMISSION, merge back and accept. It
    ''' is called right after Add_tbl_COMMISSION, whose new row is the change that gets sent.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()

        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False

            While DBLocked

                Try

                    'Save the Dataset
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                    Dim tmpTable As New DS_tbl_COMMISSION
                    tmpTable = DirectCast(DS_tbl_COMMISSION1.GetChanges, DS_tbl_COMMISSION)

                    ' Nothing here means Add_tbl_COMMISSION added no row (blank or non-numeric
                    ' base), so the loop finishes without touching the database.
                    If Not tmpTable Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                                'Update the Database
                                Me.DA_tbl_COMMISSION.Update(tmpTable)
                                'Update the Dataset to Match Database
                                DS_tbl_COMMISSION1.Merge(tmpTable)
                                DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Dim exLocked As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw exLocked
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            OleDbConnection1.Close()
                        End Try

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
            DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'GoodData (every row of every table connected to the Form) is loaded into the Dataset
            '|BOTH|
            'NOTE: tbl_COMMISSION data is better worked this way rather than directly against the Dataset
        Else
            'Bad data from DatabaseLocked will be saving to DataSource

        End If

    End Sub

#End Region

#End Region

    Private Sub IMPChargesAdd_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
    End Sub

    ''' <summary>
    ''' Clicking the charge list copies the shown charge into the edit boxes again, overwriting any
    ''' values typed for the previous charge.
    ''' </summary>
    Private Sub cboChargeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChargeList.Click

        FillControls()

    End Sub

    ''' <summary>
    ''' Passing focus through txtBaseCharge on the way to txtQTY raises that box's Enter and Leave
    ''' handlers, so its numeric rule and audit check run before quantity entry begins.
    ''' </summary>
    Private Sub cboChargeList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChargeList.SelectionChangeCommitted

        lblInvoiceNumberData.Text = IMPSQLCriteria
        lblChargeCode.Text = cboChargeList.Text

        txtBaseCharge.Focus()
        txtQTY.Focus()
        txtQTY.SelectAll()

    End Sub

    ''' <summary>
    ''' Keeps the editable description in step with the selected charge; a description typed before
    ''' choosing another charge is replaced.
    ''' </summary>
    Private Sub lblChargeDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChargeDescription.TextChanged

        txtDescription.Text = lblChargeDescription.Text

    End Sub

    ''' <summary>
    ''' Repeats FillControls' base and tax logic whenever the base label changes, so the tax rate
    ''' follows the new charge's taxable flag: the company rate when taxable, otherwise 0.
    ''' </summary>
    Private Sub lblChargeBase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChargeBase.TextChanged

        txtBaseCharge.Text = FormatCurrency(lblChargeBase.Text, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        If lblChargeTaxData.Text = "" Then lblChargeTaxData.Text = "False"
        chkChargeTax.Checked = CBool(Me.lblChargeTaxData.Text)
        If chkChargeTax.Checked Then
            txtTaxRate.Text = lblCompanyTaxRate.Text
        Else
            txtTaxRate.Text = CStr(0)
        End If

    End Sub

    ''' <summary>
    ''' Ignored during load and while NoEvents is set. Checking the box requires a numeric base and
    ''' quantity; it then enables the commission controls, picks the default rate and sets the
    ''' commission base to base times quantity, so 45 and 2 give 90. Invalid numbers uncheck the box
    ''' under NoEvents, so this handler does not run a second time.
    ''' </summary>
    Private Sub MSCchkCommission_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSCchkCommission.CheckedChanged


        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub

        If MSCchkCommission.Checked Then

            Dim boolOK As Boolean = False
            If IsNumeric(txtBaseCharge.Text) Then
                If IsNumeric(txtQTY.Text) Then
                    boolOK = True
                End If
            End If

            If boolOK Then

                Try

                    MSCpnlCommission.Enabled = True
                    MSCtxtCommissionBase.Enabled = True
                    MSCradRateDefault.Enabled = True
                    MSCradRateSelect.Enabled = True
                    MSCcboRateSelect.Enabled = True
                    MSClblCustomRate.Enabled = True
                    MSClblRateSelect.Enabled = True

                    MSCradRateDefault.Checked = True
                    ' CDbl must accept the base text in its current format. A failure here lands
                    ' in the Catch below and is only reported, leaving the controls already
                    ' enabled above.
                    MSCtxtCommissionBase.Text = CStr(CDbl(txtBaseCharge.Text) * CDbl(txtQTY.Text))

                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Activate_Commission (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf + vbCrLf + ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try

            Else
                MsgBox("Base Rate and QTY need to be a number", MsgBoxStyle.OkOnly, "Invalid Number")

                'Any entry into MSC.. Disabled/Enabled MUST be enclosed in NoEvents
                NoEvents = True
                MSCchkCommission.Checked = False
                NoEvents = False


            End If

        Else

            'Any entry into MSC.. Disabled/Enabled MUST be enclosed in NoEvents
            MSCtxtCommissionBase.Text = ""
            ' Unchecking clears the commission base and disables every commission control; no
            ' commission row is touched here.
            MSCtxtCommissionBase.Enabled = False

            MSCpnlCommission.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False

            '|Commission=False|
            WorkingBit = True
            ' Opens and closes a busy section with nothing between, so XProcessCount ends where it
            ' started; WorkingBit is cleared only if that count is zero.
            XProcessCount += 1
            Dim New_ClassXProcessing As New ClassXProcessing(10)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                New_ClassXProcessing.Start()  'New Thread - Start here
            End If

            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                New_ClassXProcessing = Nothing
                GC.Collect()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Choosing the default rate hides the rate-select label and shows the custom-rate label, but
    ''' only when commission rates exist; with none, Load_tbl_COMMISSION_RATE has already set those
    ''' controls.
    ''' </summary>
    Private Sub MSCradRateDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSCradRateDefault.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If MSCradRateDefault.Checked Then
            If BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
                MSClblCustomRate.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Choosing a custom rate shows the rate-select label and hides the custom-rate label.
    ''' </summary>
    Private Sub MSCradRateSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSCradRateSelect.CheckedChanged

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If MSCradRateSelect.Checked Then
            MSClblRateSelect.Visible = True
            MSClblCustomRate.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Records the value before editing; the matching Leave compares against it and writes an audit
    ''' entry only when the text differs.
    ''' </summary>
    Private Sub txtBaseCharge_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Enter
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityOldValue2 = txtBaseCharge.Text
    End Sub

    Private Sub txtBaseCharge_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Leave

        ' This rule for one named company runs before the loading and NoEvents checks, so it
        ' applies on every Leave. A negative value is made positive (-25 becomes 25), and
        ' non-numeric text becomes 0, each after a message box.
        If TowAdminCo.CompanyName1 = "NORTHFIELD MUNICIPAL TOW SERVICE" Then
            If IsNumeric(txtBaseCharge.Text) Then
                If CDbl(txtBaseCharge.Text) < 0 Then
                    ProcessingPause = True
                    MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "NMTS Business Rules")
                    ProcessingPause = False
                    txtBaseCharge.Text = CStr(CDbl(txtBaseCharge.Text) * -1)
                End If
            Else
                ProcessingPause = True
                MsgBox("Numeric Base Rate Required", MsgBoxStyle.OkOnly, "NMTS Business Rules")
                ProcessingPause = False
                txtBaseCharge.Text = CStr(0)
            End If
        End If

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        ' SecurityNewValue is shared by every audit handler and overwritten on each Leave or
        ' unfocused TextChanged. The entry records CHARGE_BASE_RATE with the new and old values,
        ' the table and the invoice key, and any change made by the rule above is included.
        SecurityNewValue = txtBaseCharge.Text
        If SecurityOldValue2 = SecurityNewValue Then
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If


    End Sub

    ''' <summary>
    ''' Same audit pairing as the base charge, for the tax rate, kept in SecurityOldValue3 and
    ''' logged as CHARGE_TAX_RATE.
    ''' </summary>
    Private Sub txtTaxRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Enter
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityOldValue3 = txtTaxRate.Text
    End Sub

    Private Sub txtTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Leave

        ' Same company rule for the tax rate: a negative value is made positive and non-numeric
        ' text becomes 0, before the audit comparison below.
        If TowAdminCo.CompanyName1 = "NORTHFIELD MUNICIPAL TOW SERVICE" Then
            If IsNumeric(txtTaxRate.Text) Then
                If CDbl(txtTaxRate.Text) < 0 Then
                    ProcessingPause = True
                    MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "NMTS Business Rules")
                    ProcessingPause = False
                    txtTaxRate.Text = CStr(CDbl(txtTaxRate.Text) * -1)
                End If
            Else
                ProcessingPause = True
                MsgBox("Numeric Tax Rate Required", MsgBoxStyle.OkOnly, "NMTS Business Rules")
                ProcessingPause = False
                txtTaxRate.Text = CStr(0)
            End If
        End If

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityNewValue = txtTaxRate.Text
        If SecurityOldValue3 = SecurityNewValue Then
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Audit pairing for quantity, kept in SecurityOldValue4 and logged as CHARGE_QTY.
    ''' </summary>
    Private Sub txtQTY_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Enter
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityOldValue4 = txtQTY.Text
    End Sub

    Private Sub txtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Leave

        ' Same company rule for quantity. A blank quantity fails IsNumeric and becomes "0" here,
        ' so it then passes the empty-quantity check in btnUpdate_Click.
        If TowAdminCo.CompanyName1 = "NORTHFIELD MUNICIPAL TOW SERVICE" Then
            If IsNumeric(txtQTY.Text) Then
                If CDbl(txtQTY.Text) < 0 Then
                    ProcessingPause = True
                    MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "NMTS Business Rules")
                    ProcessingPause = False
                    txtQTY.Text = CStr(CDbl(txtQTY.Text) * -1)
                End If
            Else
                ProcessingPause = True
                MsgBox("Numeric QTY Requred", MsgBoxStyle.OkOnly, "NMTS Business Rules")
                ProcessingPause = False
                txtQTY.Text = CStr(0)
            End If
        End If

        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityNewValue = txtQTY.Text
        If SecurityOldValue4 = SecurityNewValue Then
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Audit pairing for the description, logged as CHARGE_DESCRIPTION; no company rule applies to
    ''' this free text.
    ''' </summary>
    Private Sub txtDescription_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.Enter
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityOldValue5 = txtDescription.Text
    End Sub

    Private Sub txtDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.Leave
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityNewValue = txtDescription.Text
        If SecurityOldValue5 = SecurityNewValue Then
        Else
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' A change made while the box lacks focus comes from code, such as
    ''' lblChargeDescription_TextChanged after a new charge is picked. It is logged at once because
    ''' no Leave will follow, while typed changes wait for Leave; each such change writes its own
    ''' entry against the same old value.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If Not txtDescription.Focused Then
            SecurityNewValue = txtDescription.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Warns on any non-numeric text except an empty box or a lone "$", and this warning runs even
    ''' during load. Like the description handler, a change made while the box lacks focus is then
    ''' logged at once against SecurityOldValue2.
    ''' </summary>
    Private Sub txtBaseCharge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.TextChanged
        If Not IsNumeric(txtBaseCharge.Text) Then
            If txtBaseCharge.Text = "$" Or txtBaseCharge.Text = "" Then
            Else
                MsgBox("Non numeric data entered!")
            End If
        End If
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If Not txtBaseCharge.Focused Then
            SecurityNewValue = txtBaseCharge.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the base charge for the tax rate, except that only an empty box is exempt
    ''' from the warning; unfocused changes are logged against SecurityOldValue3.
    ''' </summary>
    Private Sub txtTaxRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged
        If Not IsNumeric(txtTaxRate.Text) Then
            If txtTaxRate.Text = "" Then
            Else
                MsgBox("Non numeric data entered!")
            End If
        End If
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If Not txtTaxRate.Focused Then
            SecurityNewValue = txtTaxRate.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for quantity: an empty box is exempt from the warning, and unfocused changes
    ''' are logged against SecurityOldValue4.
    ''' </summary>
    Private Sub txtQTY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.TextChanged
        If Not IsNumeric(txtQTY.Text) Then
            If txtQTY.Text = "" Then
            Else
                MsgBox("Non numeric data entered!")
            End If
        End If
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        If Not txtQTY.Focused Then
            SecurityNewValue = txtQTY.Text
            GlobalAdd_tbl_SECLOG(Security_Alias, CDate(Now.ToString), "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
        End If

    End Sub

    ''' <summary>
    ''' Snapshots the charge index and all four editable values when the charge list gains focus, so
    ''' the unfocused TextChanged entries caused by picking a different charge record the values
    ''' shown before the pick.
    ''' </summary>
    Private Sub cboChargeList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.GotFocus
        If SubFormLoading Then Exit Sub
        If NoEvents Then Exit Sub
        SecurityCBOIndex = cboChargeList.SelectedIndex
        SecurityOldValue2 = txtBaseCharge.Text
        SecurityOldValue3 = txtTaxRate.Text
        SecurityOldValue4 = txtQTY.Text
        SecurityOldValue5 = txtDescription.Text
    End Sub
End Class
