''' <summary>
''' Dialog that edits one tbl_CHARGES_IMPOUND row, chosen by RowID, together with its tbl_COMMISSION
''' row. Much of the work happens through data bindings. The hidden labels bound to DS_Charge_List1,
''' DS_Tax_Rate1 and DS_tbl_COMMISSION_RATE1 share a binding position with the combo on the same
''' data source, so moving a combo changes what those labels show. Field edits are queued through
''' GlobalAdd_tbl_SECLOG and written to tbl_SECLOG on Apply.
''' </summary>
Public Partial Class IMPChargeEdit
    Dim thisCoName As String = ""

    Public Sub New(parCoName As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        thisCoName = parCoName
        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub IMPChargeEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These flags must be set before any fill. Filling the bound datasets raises TextChanged
        ' and CheckedChanged on the bound controls, and every handler here checks SubFormLoading
        ' or NoEvents; without them the handlers would queue audit entries for values that were
        ' only loaded.
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True

        ' XProcessCount counts nested busy sections. Everything after Then on this line,
        ' xProcess.Start included, runs only for the outermost section, when the count is 1. The
        ' matching decrement at the end of Load undoes it only when the count falls back to zero.
        XProcessCount += 1 : Dim xProcess As New ClassXProcessing(10) : If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : xProcess.Start()

        'load data for form
        '==================
        '...Set Connection, 1 of 2...Set Connection, 1 of 2...Set Connection, 1 of 2...Set Connection, 1 of 2...
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        '...Set Connection, 1 of 2...Set Connection, 1 of 2...Set Connection, 1 of 2...Set Connection, 1 of 2...
        '
        '~~~
        DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = _
        "SELECT " & _
        FieldList_tbl_CHARGES_IMPOUND() & _
        " FROM tbl_CHARGES_IMPOUND " & _
        "WHERE CHARGE_ID = " & RowID & _
        " ORDER BY CHARGE_CODE ASC"
        '~~~
        '.........................................
        'Fill dataset
        'Try...Try...Try...Try...Try...Try...Try...Try...Try...Try...Try...Try...Try...Try...Try...
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    '...to fill this form.
                    '
                    '~~~actual Load 
                    Load_tbl_CHARGES_IMPOUND()
                    '~~~
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    ' This must follow the call. Load_tbl_CHARGES_IMPOUND runs its own retry loop
                    ' on the same shared variables and leaves DBLocked set to True when it
                    ' returns, so without this line the loop here would run again.
                    DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text alone whether the database was
                    ' locked, and only that case is retried. Any other error ends the loop and is
                    ' rethrown to the outer Catch, which logs it and shows it to the user.
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            ' This waits until DBLockedPause is cleared outside this routine, then
                            ' sets it again so the next retry waits for a fresh clear. The loop
                            ' runs on the UI thread.
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Load (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            ' The lock flags go back to their starting values so the next routine begins from the
            ' same state. DBLockedProceed and DBLockedFail are left alone because they carry the
            ' outcome.
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
        'End Try'...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...End Try...

        If DBLockedProceed Then

            ' This runs only if the charge row loaded. Load_tbl_CHARGES_IMPOUND catches its own
            ' errors, so its result arrives here through DBLockedProceed rather than as an
            ' exception.
            Try
                'the following is used for whatever generic counting needs it
                'I am going to put "data is locked" errors into a loop to keep trying
                DBLockedRetry = 0
                DBLockedProceed = True
                DBLocked = True
                DBLockedFail = False
                'Kept in case Access 2007 locking becomes a problem
                While DBLocked
                    Try
                        'Do the actual work you are trying to do here...
                        '...to fill this form.
                        '
                        '~~~actual Load 
                        Me.DA_Charge_List.Fill(Me.DS_Charge_List1)
                        '~~~
                        If thisCoName <> "" AndAlso Not Me.DA_Tax_Rate.SelectCommand.CommandText.Contains(" WHERE COMPANY_NAME = ?") Then
                            ' This narrows tbl_COMPANY_INFO to the company passed to the
                            ' constructor. The ? is filled from the single parameter added below,
                            ' which is why Parameters is cleared first.
                            Me.DA_Tax_Rate.SelectCommand.CommandText &= " WHERE COMPANY_NAME = ?"
                            Me.DA_Tax_Rate.SelectCommand.Parameters.Clear()
                            Me.DA_Tax_Rate.SelectCommand.Parameters.AddWithValue("COMPANY_NAME", thisCoName)
                        End If
                        ' The company combo and lblCompanyTaxRate share this dataset's position,
                        ' so the tax rate shown always belongs to the company selected in the
                        ' combo.
                        Me.DA_Tax_Rate.Fill(Me.DS_Tax_Rate1)
                        '~~~
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) Then
                            'Kept in case Access 2007 locking becomes a problem
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", _
                                MsgBoxStyle.YesNo, _
                                "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                                AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                While DBLockedPause
                                    'wait
                                End While
                                DBLockedPause = True
                            End If
                        Else
                            'Not locked... something else wrong
                            AppendSB(Me.Name.ToString & ": Load (3)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            'throw error (see finally below)
                            DBLockedProceed = False
                            DBLocked = False
                            DBLockedFail = True
                            'end of the road, leave...
                            Throw ex
                        End If
                    Finally
                    End Try
                End While
                'reset variables
                DBLocked = True
                DBLockedPause = True
                DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Load (4)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                'display to user
                ProcessingPause = True : SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                ex.Message & vbCrLf & ex.StackTrace, _
                MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False : ProcessingPause = False
            End Try

            If DBLockedProceed Then

                ' Commission rows are found by invoice IMPSQLCriteria, type IMP and the charge's
                ' CHARGE_DESCRIPTION, not by CHARGE_ID. Row 0 exists only if the CHARGE_ID select
                ' returned the charge.
                Load_tbl_COMMISSION(IMPSQLCriteria, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(0).CHARGE_DESCRIPTION)

                ' The rates must be loaded before SetCommission, which searches MSCcboRateSelect
                ' for the stored rate ID.
                Load_tbl_COMMISSION_RATE()
                BindLists(Me)

                'load up combos
                DataStringBuilder()
                ' ComboSelect runs after both list datasets are filled. Selecting the charge code
                ' moves lblChargeBase, lblChargeDescription and the tax flag with it, and
                ' selecting the company moves lblCompanyTaxRate. SubFormLoading is still True at
                ' this point, so lblChargeBase_TextChanged does not overwrite the stored base rate
                ' with the catalogue rate.
                ComboSelect()

                ' SetCommission may insert and save a tbl_COMMISSION row during load. That write
                ' is already in the database and is not undone by Close.
                SetCommission()

                ' Apply is disabled only when security is active, the user lacks advanced rights
                ' and also lacks impound edit rights. If any one of those three conditions is
                ' absent, Apply stays enabled.
                If Security_Activate Then
                    If Security_Advanced = False Then
                        If Security_Impound_Edit = False Then
                            btnUpdate.Enabled = False
                        End If
                    End If
                End If

            Else
                'expect pop-up from load dataset above
            End If

        Else

            'datalock, there is nothing loaded

        End If

        XProcessCount -= 1 : If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : xProcess = Nothing : GC.Collect()
        LogGSB()

        ' Events are turned back on only after all fills and combo positioning, so only changes
        ' made from here on are audited.
        NoEvents = False
        SubFormLoading = False

        ' DBLockedFail holds the result of the last retry routine that ran. It is set when the
        ' user declined to keep waiting or when an error other than a lock occurred.
        If DBLockedFail Then Close()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' Taking focus raises Leave and validation on the field being edited. Its audit entry is
        ' queued and the bound value committed to the row before anything is saved.
        btnUpdate.Focus()

        WorkingBit = True

        XProcessCount += 1 : Dim xProcess As New ClassXProcessing(10) : If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : xProcess.Start()

        ' Blank fields are filled first so the bound columns receive 0 or NONE rather than blanks
        ' when the edit is committed.
        NoNulls()

        'SAVING DATA - Update
        '...Database may be in use during these events...can still be in use if some database work inside the code was left open.
        'try...try...try...try...try...try...try...try...try...try...try...try...try...
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    '
                    '~~~actual save 
                    Save_tbl_SECLOG()
                    ' The audit entries are written before the charge row. Each save routine
                    ' catches its own errors and resets the shared flags on entry, so after this
                    ' pair DBLockedProceed reflects only the charge save.
                    Save_tbl_CHARGES_IMPOUND()
                    '~~~
                    '
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Update (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' A non-lock error here is logged but neither shown nor rethrown.
                        ' DBLockedProceed stays False, which leads to the update-failed message
                        ' below.
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        'check if we are commission... adjust
        If DBLockedProceed Then

            'check if we should add or edit commission
            If MSCchkCommission.Checked Then
                'check to see if we should add
                If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count = 0 Then
                    'ADD COMMISSION RECORD
                    Add_tbl_COMMISSION()
                    ' No commission row exists yet for this invoice, type and description, so one
                    ' is added from the panel values and saved. Add_tbl_COMMISSION adds nothing
                    ' when the amount is blank or not numeric, and the save then writes nothing.
                    Save_tbl_COMMISSION()
                Else
                    'EDIT COMMISSION RECORD
                    If MSCchkCommissionModify.Checked Then
                        ' An existing commission row is rewritten only when Modify Rate is
                        ' checked. Otherwise the stored amount and rate stay as they were loaded.
                        Edit_tbl_COMMISSION()
                        Save_tbl_COMMISSION()
                    End If
                End If
            End If

        Else
            ' When the charge save did not go through, the commission row is left untouched.
            ProcessingPause = True
            MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed")
        End If

        XProcessCount -= 1 : If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : xProcess = Nothing : GC.Collect()

        ' The form closes after Apply whether or not the save succeeded.
        Me.Close()

    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        ' Cancel drops the queued audit entries along with the edits. Changes made by the
        ' commission check box and any commission row added during load were written to the
        ' database immediately and remain.
        DBLockedProceed = True
        Clear_tbl_SECLOG()

        'Changes rejected, close the data
        DS_tbl_CHARGES_IMPOUND1.RejectChanges()

        Me.Close()

    End Sub

    Private Sub DataStringBuilder()
        'quick prep so the format types work on the lbl
        Dim sb As New System.Text.StringBuilder
        sb.Remove(0, sb.Length)

        'the following is a data source used for calculations
        sb.Insert(0, lblInvoiceNumberData.Text)
        ' This shows the INVOICE_NUMBER of the loaded charge row, read from its bound hidden
        ' label.
        lblInvoiceNumber.Text = sb.ToString
    End Sub
    Private Sub ComboSelect()

        ' temp starts at 1 and the loop stops when it reaches Items.Count, so at most Count - 1
        ' steps are taken. With three items and no match, the last item stays selected. Setting
        ' SelectedIndex to 0 throws if the list is empty, so the charge list needs at least one item.
        Dim temp As Integer = 1

        'Search cboCO for company name
        If cboCompanyName.Items.Count > 0 Then cboCompanyName.SelectedIndex = 0
        While cboCompanyName.Text <> CurrentCo And temp < cboCompanyName.Items.Count
            cboCompanyName.SelectedIndex += 1
            temp += 1
        End While
        'Reset counter after loop above
        temp = 1

        cboChargeList.SelectedIndex = 0
        ' This is the same search for the stored CHARGE_CODE. Because the combo shares
        ' DS_Charge_List1's position with the hidden charge labels, it also selects the catalogue
        ' base rate, description and tax flag for that code.
        While cboChargeList.Text <> lblChargeCode.Text And temp <> cboChargeList.Items.Count
            cboChargeList.SelectedIndex += 1
            temp += 1
        End While
        'Reset counter after loop above
        temp = 1
    End Sub
    ''' <summary>
    ''' Fills blank inputs with defaults before saving. NoEvents is restored to its previous value
    ''' rather than cleared, so a caller that had events off keeps them off. The defaults themselves
    ''' are not audited.
    ''' </summary>
    Private Sub NoNulls()

        Dim temp As Boolean = NoEvents
        NoEvents = True

        If lblDescription.Text = "" Then lblDescription.Text = "NONE"
        If txtQTY.Text = "" Then txtQTY.Text = "0"
        If txtBaseCharge.Text = "" Then txtBaseCharge.Text = "0"
        If txtTaxRate.Text = "" Then txtTaxRate.Text = "0"

        NoEvents = temp

    End Sub

    ''' <summary>
    ''' Sets the commission panel from CHARGE_COMMISSION of row 0. NoEvents surrounds each Checked
    ''' change so MSCchkCommission_CheckedChanged does not run its enable or delete logic for loaded
    ''' values.
    ''' </summary>
    Private Sub SetCommission()

        If Not DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(0).CHARGE_COMMISSION Then
            'COMMISSION OFF
            NoEvents = True
            MSCchkCommission.Checked = False
            NoEvents = False
        Else
            'COMMISSION ON
            NoEvents = True
            MSCchkCommission.Checked = True
            NoEvents = False

            'don't allow modification unless permission
            MSCpnlCommission.Enabled = True
            If Security_Activate Then
                ' With security on, Modify Rate needs impound delete rights, as the note label on
                ' the panel states. With security off, it is always allowed.
                If Security_Impound_Delete Then MSCchkCommissionModify.Enabled = True
            Else
                MSCchkCommissionModify.Enabled = True
            End If

            'check if data
            If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then

                Dim tempCNT As Integer = 0
                Dim tempCNTMax As Integer = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
                Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = tempCNT

                NoEvents = True
                'set Commission Rate
                Dim temp1 As Integer = DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID
                If temp1 = 0 Then
                    'Employee Default
                    MSCradRateDefault.Checked = True
                Else
                    'Custom Rate
                    'have to find which comm rate it is in the combo
                    Dim tempCNT2 As Int32 = 1
                    ' The search runs only when the combo has a selection, that is, when the rate
                    ' list is not empty.
                    If MSCcboRateSelect.SelectedIndex >= 0 Then
                        MSCcboRateSelect.SelectedIndex = 0
                        ' MSClblDataRateID is bound to the same rate table as the combo, so it
                        ' shows the ID of the combo's current item. The loop moves the combo until
                        ' that ID equals the stored one.
                        While MSClblDataRateID.Text <> temp1 And tempCNT2 <> MSCcboRateSelect.Items.Count
                            MSCcboRateSelect.SelectedIndex += 1
                            tempCNT2 += 1
                        End While
                        ' A stored ID that is not in the rate list falls back to the default radio
                        ' button.
                        If MSClblDataRateID.Text = temp1 Then
                            MSCradRateSelect.Checked = True
                            MSClblRateSelect.Visible = True
                        Else
                            MSCradRateDefault.Checked = True
                            MSClblRateSelect.Visible = False
                        End If
                        tempCNT2 = 1
                    Else
                        'combo is empty
                    End If
                End If
                NoEvents = False
            Else
                'no data, so need to add data
                'default to base x qty
                '####
                MSCtxtCommissionBase.Text = (txtBaseCharge.Text * txtQTY.Text)
                NoEvents = True
                MSCradRateDefault.Checked = True
                MSClblRateSelect.Visible = False
                NoEvents = False
                '####
                Add_tbl_COMMISSION()
                Save_tbl_COMMISSION()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one tbl_COMMISSION row built from the panel: the amount, InvoiceDate, the catalogue
    ''' description, IPType, invoice IMPSQLCriteria, the rate ID and type IMP. Nothing is added when
    ''' the amount is blank or not numeric.
    ''' </summary>
    Private Sub Add_tbl_COMMISSION()

        Dim COMMISSION_RATE_ID As Integer
        If MSCradRateDefault.Checked Then
            'Employee Default
            COMMISSION_RATE_ID = 0 '->DB only needs ID as formula, rate, etc.. is in rate table
        Else
            'Custom Rate
            If MSClblDataRateID.Text <> "" Then
                ' A custom rate takes the ID shown by the hidden label, which follows the rate
                ' combo's current item. A blank label falls back to 0, the employee default.
                COMMISSION_RATE_ID = MSClblDataRateID.Text
            Else
                COMMISSION_RATE_ID = 0
            End If
        End If
        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                Me.DS_tbl_COMMISSION1.tbl_COMMISSION.Addtbl_COMMISSIONRow( _
                CDbl(MSCtxtCommissionBase.Text), _
                InvoiceDate, _
                lblChargeDescription.Text, _
                IPType, _
                0, _
                IMPSQLCriteria, _
                0, _
                COMMISSION_RATE_ID, _
                "IMP")

            End If
        End If

    End Sub
    ''' <summary>
    ''' Changes only row 0 of the loaded commission rows. The description is rewritten too, and
    ''' because commission rows are found by description, the new value decides which row a later
    ''' load finds.
    ''' </summary>
    Private Sub Edit_tbl_COMMISSION()

        Dim COMMISSION_RATE_ID As Integer
        If MSCradRateDefault.Checked Then
            'Employee Default
            COMMISSION_RATE_ID = 0 '->DB only needs ID as formula, rate, etc.. is in rate table
        Else
            'Custom Rate
            If MSClblDataRateID.Text <> "" Then
                COMMISSION_RATE_ID = MSClblDataRateID.Text
            Else
                'default
                COMMISSION_RATE_ID = 0
            End If
        End If
        If MSCtxtCommissionBase.Text <> "" Then
            If IsNumeric(MSCtxtCommissionBase.Text) Then
                Me.DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_AMOUNT = CDbl(MSCtxtCommissionBase.Text)
                Me.DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DATE = InvoiceDate
                Me.DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_DESCRIPTION = lblChargeDescription.Text
                Me.DS_tbl_COMMISSION1.tbl_COMMISSION(0).COMMISSION_RATE_ID = COMMISSION_RATE_ID
            End If
        End If

    End Sub
    ''' <summary>
    ''' Deletes every loaded commission row from the database by COMMISSION_ID, one statement per
    ''' row. The connection is opened here and closed in Finally. The rows stay in
    ''' DS_tbl_COMMISSION1. Throws when CheckDBConnection reports the database busy, leaving the
    ''' caller to report it.
    ''' </summary>
    Private Sub Delete_tbl_COMMISSION()

        'remove all entries in commission table using criteria
        If Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then

            Dim tempCNT As Integer = 0
            Dim tempCNTMax As Integer = Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count
            'need to zero, otherwise it increments each loop by number of records
            Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Position = tempCNT

            If tempCNTMax > 0 Then
                If CheckDBConnection(True) Then
                    Try
                        'Open DB
                        If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                        'delete X records by row
                        While tempCNT < tempCNTMax
                            'loop
                            Me.DA_tbl_COMMISSION.DeleteCommand.CommandText = "DELETE FROM tbl_COMMISSION " & _
                            "WHERE (COMMISSION_ID = " & DS_tbl_COMMISSION1.tbl_COMMISSION(tempCNT).COMMISSION_ID & ")"
                            DA_tbl_COMMISSION.DeleteCommand.ExecuteNonQuery()
                            tempCNT += 1
                        End While
                    Catch ex As Exception
                        Throw ex
                    Finally
                        'Close DB
                        Me.OleDbConnection1.Close()
                    End Try
                Else
                    Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                    Throw ex
                End If
            End If

        End If


    End Sub
#Region "Saving and Loading"
    ''' <summary>
    ''' Writes the audit entries queued in GDS_tbl_SECLOG. GetChanges returns only added or modified
    ''' rows, so once AcceptChanges has run the same entries are not inserted again. The queue is
    ''' cleared only when this save succeeds, so entries from a failed attempt stay queued for the
    ''' next save.
    ''' </summary>
    Private Sub Save_tbl_SECLOG()
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    '...Save all data input in datasets DS_tbl_SECLOG

                    '=====================================================================================================
                    'THIS ISSUE IS ALSO IN Clear_tbl_SECLOG()
                    'we ned a way to get rid of active only rows, keep rows with reject marked true
                    'this needs to be done at close, and after a load(save).
                    'this can be done in two ways, by a local clear/save at close
                    'or by saving frequently which is not a good global practice, since we
                    'do not want to save everythng just to save our logs that tell us we are doing stuff
                    '=====================================================================================================

                    If GDS_tbl_SECLOG.tbl_SECLOG.Count > 0 Then

                        DS_tbl_SECLOG1.Merge(GDS_tbl_SECLOG)
                        ' Commits any pending edit on the current row so GetChanges sees it.
                        Me.BindingContext(DS_tbl_SECLOG1, "tbl_SECLOG").EndCurrentEdit()
                        Dim myDataSet As New DS_tbl_SECLOG
                        myDataSet = DS_tbl_SECLOG1.GetChanges
                        If Not myDataSet Is Nothing Then
                            Try
                                If CheckDBConnection(True) Then
                                    If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                    Me.DA_tbl_SECLOG.Update(myDataSet)

                                    'we want to keep everything, but the reject values
                                    'this will update values, keep new values, but flag reject rows so that we can keep them when required
                                    DS_tbl_SECLOG1.Merge(myDataSet)
                                    ' Marks the written rows unchanged. Without this, the next
                                    ' save would insert them again.
                                    DS_tbl_SECLOG1.AcceptChanges()

                                Else
                                    Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                    Throw ex
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                ' Here the connection stays open when KeepDBConnectionOpen is set.
                                ' The other routines on this form always close it.
                                If Not KeepDBConnectionOpen Then Me.OleDbConnection1.Close()
                            End Try
                        End If
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_tbl_SECLOG")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'Clear existing GDS_SECLOG records
            TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()
        Else
            'Do not clear, try to save again
        End If

    End Sub
    ''' <summary>
    ''' Drops the queued audit entries without writing them. It is used when edits are cancelled.
    ''' </summary>
    Private Sub Clear_tbl_SECLOG()
        TowAdminData.GDS_tbl_SECLOG.tbl_SECLOG.Clear()
    End Sub
    ''' <summary>
    ''' Reloads the single charge row for RowID using the select text set in Load. The dataset is
    ''' cleared first so a repeat call starts from an empty table.
    ''' </summary>
    Private Sub Load_tbl_CHARGES_IMPOUND()
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    'this is a repeat of fill above, but if called from save or other sub, this is also usefull
                    '...to fill this form.
                    '
                    Try
                        If CheckDBConnection(True) Then
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                            'Clear DS
                            Me.DS_tbl_CHARGES_IMPOUND1.Clear()
                            'Fill DS
                            Me.DA_tbl_CHARGES_IMPOUND.Fill(Me.DS_tbl_CHARGES_IMPOUND1)
                        Else
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw ex
                        End If
                    Catch ex As Exception
                        Throw ex
                    Finally
                        'Close DB
                        Me.OleDbConnection1.Close()
                    End Try

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Load_CHARGES_IMPOUND")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_CHARGES_IMPOUND")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
            'expect pop-up from load dataset above
        End If

    End Sub
    ''' <summary>
    ''' Loads the commission rows matched by invoice, type IMP and description. OleDb binds ?
    ''' parameters by position, so they are added in the order they appear in the text. A Nothing
    ''' value becomes an empty string.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION(ByVal parInvoice As String, ByVal parChargeDesc As String)
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    'this is a repeat of fill above, but if called from save or other sub, this is also usefull
                    '...to fill this form.
                    'Set Select String
                    DA_tbl_COMMISSION.SelectCommand.CommandText = "SELECT " & _
                    FieldList_tbl_COMMISSION() & _
                    " FROM tbl_COMMISSION " & _
                    "WHERE (COMMISSION_INVOICE = ?) " & _
                    "AND (COMMISSION_TYPE = '" & "IMP" & "') " & _
                    "AND (COMMISSION_DESCRIPTION = ?)"
                    DA_tbl_COMMISSION.SelectCommand.Parameters.Clear()
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_INVOICE", If(parInvoice, ""))
                    DA_tbl_COMMISSION.SelectCommand.Parameters.AddWithValue("COMMISSION_DESCRIPTION", If(parChargeDesc, ""))
                    Try
                        If CheckDBConnection(True) Then
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                            'Clear DS
                            Me.DS_tbl_COMMISSION1.Clear()
                            'Fill DS
                            Me.DA_tbl_COMMISSION.Fill(Me.DS_tbl_COMMISSION1)
                        Else
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw ex
                        End If
                    Catch ex As Exception
                        Throw ex
                    Finally
                        'Close DB
                        Me.OleDbConnection1.Close()
                    End Try

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        If DBLockedProceed Then
            'Need to load to see if there is data
        Else
            'expect pop-up from load dataset above
        End If

    End Sub
    ''' <summary>
    ''' Loads all commission rates. When there are none, the custom rate controls are hidden and the
    ''' label says where rates are set.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    'this is a repeat of fill above, but if called from save or other sub, this is also usefull
                    '...to fill this form.
                    'Set Select String
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " & _
                    FieldList_tbl_COMMISSION_RATE() & _
                    " FROM tbl_COMMISSION_RATE"
                    Try
                        If CheckDBConnection(True) Then
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                            'Clear DS
                            Me.DS_tbl_COMMISSION_RATE1.Clear()
                            'Fill DS
                            Me.DA_tbl_COMMISSION_RATE.Fill(Me.DS_tbl_COMMISSION_RATE1)
                        Else
                            Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": LoadDS")
                            Throw ex
                        End If
                    Catch ex As Exception
                        Throw ex
                    Finally
                        'Close DB
                        Me.OleDbConnection1.Close()
                    End Try

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load_COMMISSION_RATE")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        If DBLockedProceed Then
            ' The rate description label stays hidden until a custom rate is chosen.
            If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                'Need to load to see if there is data
                MSClblRateSelect.Visible = False
            Else
                'no rate, set off override
                MSCradRateSelect.Visible = False
                MSCcboRateSelect.Visible = False
                MSClblRateSelect.Text = "Custom rates can be set in the Configuration Menu"
            End If
        Else
            'expect pop-up from load dataset above
        End If

    End Sub

    ''' <summary>
    ''' Writes the edited charge row. EndCurrentEdit first pushes the pending control edit into the
    ''' row. GetChanges returns Nothing when the row is unchanged, and then nothing is written. The
    ''' whole modified row is sent, so all pending field edits are saved together.
    ''' </summary>
    Private Sub Save_tbl_CHARGES_IMPOUND()
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").EndCurrentEdit()
                    Dim myDataSet As New DS_tbl_CHARGES_IMPOUND
                    myDataSet = Me.DS_tbl_CHARGES_IMPOUND1.GetChanges
                    If Not myDataSet Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                Me.DA_tbl_CHARGES_IMPOUND.Update(myDataSet)
                                Me.DS_tbl_CHARGES_IMPOUND1.Merge(myDataSet)
                                Me.DS_tbl_CHARGES_IMPOUND1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (1)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_CHARGES_IMPOUND (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
            'Expect pop-up from save dataset above
        End If

    End Sub
    ''' <summary>
    ''' Writes added or changed commission rows in the same way as the charge save. Rows deleted by
    ''' Delete_tbl_COMMISSION are not involved, because that routine works on the database directly.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION()
        Try
            'the following is used for whatever generic counting needs it
            'I am going to put "data is locked" errors into a loop to keep trying
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            'Kept in case Access 2007 locking becomes a problem
            While DBLocked
                Try
                    'Do the actual work you are trying to do here...
                    Me.BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").EndCurrentEdit()
                    Dim myDataSet As New DS_tbl_COMMISSION
                    myDataSet = Me.DS_tbl_COMMISSION1.GetChanges
                    If Not myDataSet Is Nothing Then
                        Try
                            If CheckDBConnection(True) Then
                                If Me.OleDbConnection1.State = ConnectionState.Closed Then Me.OleDbConnection1.Open()
                                Me.DA_tbl_COMMISSION.Update(myDataSet)
                                Me.DS_tbl_COMMISSION1.Merge(myDataSet)
                                Me.DS_tbl_COMMISSION1.AcceptChanges()
                            Else
                                Dim ex As New Exception("Database is in use; LocalStack:" & Me.Name & ": SaveDS")
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If

                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        'Kept in case Access 2007 locking becomes a problem
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", _
                            MsgBoxStyle.YesNo, _
                            "TowAdmin Database Locked") = MsgBoxResult.No Then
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
                            AppendSB("Database is Locked, Retry " & (DBLockedRetry + 1) & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                                'wait
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        'Not locked... something else wrong
                        AppendSB(Me.Name.ToString & ": Save_COMMISSION")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'throw error (see finally below)
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                        'end of the road, leave...
                        Throw ex
                    End If
                Finally
                End Try
            End While
            'reset variables
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save_COMMISSION")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            'display to user
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
            ex.Message & vbCrLf & ex.StackTrace, _
            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try

        If DBLockedProceed Then
        Else
            'Expect pop-up from save dataset above
        End If

    End Sub
#End Region

    Private Sub IMPChargeEdit_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub
    ''' <summary>
    ''' Handles a charge code change committed by the user. The bound CHARGE_CODE label takes the
    ''' new code. Focus then passes through txtBaseCharge to txtQTY, which runs the base rate's
    ''' Enter and Leave handlers on the way.
    ''' </summary>
    Private Sub cboChargeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.SelectionChangeCommitted

        If Not SubFormLoading Then
            lblInvoiceNumberData.Text = IMPSQLCriteria
            lblChargeCode.Text = cboChargeList.Text 'this one will not work, cbo needs to be reloaded, just do an INSERT!
            txtBaseCharge.Focus()
            txtQTY.Focus()
            txtQTY.SelectAll()
        End If

    End Sub
    Private Sub lblChargeDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChargeDescription.TextChanged

        If Not SubFormLoading Then
            'sooner
            lblDescription.Text = lblChargeDescription.Text
        End If

    End Sub
    ''' <summary>
    ''' Fires when the charge list moves to another charge after loading has finished. The catalogue
    ''' base rate replaces the charge's rate, and the tax rate becomes the company rate for taxable
    ''' charges or 0 otherwise. txtBaseCharge and txtTaxRate are not focused at this point, so their
    ''' TextChanged handlers log these changes against the values saved in cboChargeList_GotFocus.
    ''' </summary>
    Private Sub lblChargeBase_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChargeBase.TextChanged

        If Not SubFormLoading Then
            'text box base value needs a formatcurrency, but it errors if the string is blank.
            txtBaseCharge.Text = FormatCurrency(lblChargeBase.Text)
            ' A blank tax flag is read as not taxable. The Checked assignment converts this text
            ' to Boolean.
            If lblChargeTaxData.Text = "" Then lblChargeTaxData.Text = "False"
            If lblChargeTaxData.Text = "" Then
                chkChargeTax.Checked = False
            Else
                chkChargeTax.Checked = lblChargeTaxData.Text
            End If
            If chkChargeTax.Checked Then
                txtTaxRate.Text = lblCompanyTaxRate.Text
            Else
                txtTaxRate.Text = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Applies the selected catalogue charge as a whole: code, description, base rate and tax rate.
    ''' </summary>
    Private Sub cboChargeList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.Click

        If Not SubFormLoading Then
            lblInvoiceNumberData.Text = IMPSQLCriteria
            lblChargeCode.Text = cboChargeList.Text
            lblDescription.Text = lblChargeDescription.Text
            txtBaseCharge.Text = lblChargeBase.Text
            If lblChargeTaxData.Text = "" Then lblChargeTaxData.Text = "False"
            chkChargeTax.Checked = lblChargeTaxData.Text
            If chkChargeTax.Checked Then
                txtTaxRate.Text = lblCompanyTaxRate.Text
            Else
                txtTaxRate.Text = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Turning commission on only enables the panel and fills the amount; the row itself is written
    ''' by Apply. Turning it off writes immediately: the commission rows are deleted and the charge
    ''' row is saved with CHARGE_COMMISSION False. The check box is also bound to CHARGE_COMMISSION,
    ''' so its state reaches the row through the binding.
    ''' </summary>
    Private Sub MSCchkCommission_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCchkCommission.CheckedChanged

        If Not SubFormLoading Then
            If Not NoEvents Then
                'check to see if we have data before we do any code
                If MSCchkCommission.Checked Then
                    'check if we have enough data to do work
                    '   1. CHARGE BASE needs to be numeric (not blank)
                    '   2. CHARGE QTY needs to be numeric (not blank)
                    Dim tempCheck As Boolean = False
                    If IsNumeric(txtBaseCharge.Text) Then
                        If IsNumeric(txtQTY.Text) Then
                            tempCheck = True
                        End If
                    End If
                    If tempCheck Then

                        Try
                            '--------------------------------------------------------------------------

                            'allow the commission to be modified

                            MSCpnlCommission.Enabled = True
                            MSCtxtCommissionBase.Enabled = True
                            MSCradRateDefault.Enabled = True
                            MSCradRateSelect.Enabled = True
                            MSCcboRateSelect.Enabled = True
                            MSClblCustomRate.Enabled = True
                            MSClblRateSelect.Enabled = True


                            ' The default radio button is set before the amount is computed, so a
                            ' re-enabled commission always starts at the employee default rate.
                            ' For example, 25 times 2 gives 50.
                            MSCradRateDefault.Checked = True
                            '"CHARGE_BASE" ->txtBaseCharge.text * "CHARGE_QTY" 
                            MSCtxtCommissionBase.Text = (txtBaseCharge.Text * txtQTY.Text)

                        Catch ex As Exception
                            'log error
                            AppendSB(Me.Name.ToString & ": Activate_Commission (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            'display to user
                            ProcessingPause = True : SplashPause = True
                            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                            ex.Message & vbCrLf & ex.StackTrace, _
                            MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                            SplashPause = False : ProcessingPause = False
                        End Try
                    Else
                        ' A non-numeric base or quantity reverts the check box with events off, so
                        ' this handler does not run again for the revert.
                        MsgBox("Base Rate and QTY need to be a number", _
                        MsgBoxStyle.OkOnly, "Invalid Number")
                        NoEvents = True
                        MSCchkCommission.Checked = False
                        NoEvents = False
                    End If
                Else
                    'commission turn Off
                    'make sure all parent children elements can not be modified

                    MSCtxtCommissionBase.Text = ""
                    MSCtxtCommissionBase.Enabled = False
                    MSCpnlCommission.Enabled = False
                    MSCradRateDefault.Enabled = False
                    MSCradRateSelect.Enabled = False
                    MSCcboRateSelect.Enabled = False
                    MSClblCustomRate.Enabled = False
                    MSClblRateSelect.Enabled = False

                    'DATA - Modified
                    WorkingBit = True
                    XProcessCount += 1 : Dim xProcess As New ClassXProcessing(10) : If XProcessCount <= 1 Then XProcessCount = 1 : SplashProgressMax = 100 : SplashProgress = 1 : xProcess.Start()

                    Try
                        'display to user
                        AppendSB("Saving Changes...")

                        '   1. tbl_COMMISSION
                        Delete_tbl_COMMISSION()


                        '   2. CHARGES_IMPOUND
                        'Only update task is to change a flag
                        DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(0).CHARGE_COMMISSION = False

                        ' This saves the whole charge row, so every other pending edit on the form
                        ' is written now rather than on Apply.
                        Save_tbl_CHARGES_IMPOUND()
                        'display to user
                        AppendSB("Changes Saved")
                        'load up combos
                        DataStringBuilder()
                        ' Loading is over here, so if the search moves the charge list,
                        ' lblChargeBase_TextChanged runs.
                        ComboSelect()

                    Catch ex As Exception
                        'log error
                        AppendSB(Me.Name.ToString & ": Activate_Commission (2)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        'display to user
                        ProcessingPause = True : SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                        ex.Message & vbCrLf & ex.StackTrace, _
                        MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False : ProcessingPause = False
                    End Try

                    LogGSB()

                    XProcessCount -= 1 : If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : xProcess = Nothing : GC.Collect()

                End If
            End If
        End If

    End Sub

    Private Sub MSCchkCommissionModify_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCchkCommissionModify.CheckedChanged

        If Not SubFormLoading Then
            If Not NoEvents Then
                ' Modify Rate only unlocks the controls. The changed values are written on Apply,
                ' and only while this box is checked.
                If MSCchkCommissionModify.Checked Then
                    MSCtxtCommissionBase.Enabled = True
                    MSCradRateDefault.Enabled = True
                    MSCradRateSelect.Enabled = True
                    MSCcboRateSelect.Enabled = True
                    MSClblCustomRate.Enabled = True
                    MSClblRateSelect.Enabled = True
                    'display Custom Rate selection if custom rate selected
                    If MSCradRateSelect.Checked Then MSClblCustomRate.Visible = False
                Else
                    MSCtxtCommissionBase.Enabled = False
                    MSCradRateDefault.Enabled = False
                    MSCradRateSelect.Enabled = False
                    MSCcboRateSelect.Enabled = False
                    MSClblCustomRate.Enabled = False
                    MSClblRateSelect.Enabled = False
                End If
            End If
        End If

    End Sub

    Private Sub MSCradRateDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCradRateDefault.CheckedChanged

        If Not SubFormLoading Then
            If Not NoEvents Then
                If MSCradRateDefault.Checked Then
                    If Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                        'Need to load to see if there is data
                        MSClblRateSelect.Visible = False
                        MSClblCustomRate.Visible = True
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub MSCradRateSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCradRateSelect.CheckedChanged

        If Not SubFormLoading Then
            If Not NoEvents Then
                If MSCradRateSelect.Checked Then
                    MSClblRateSelect.Visible = True
                    MSClblCustomRate.Visible = False
                End If
            End If
        End If

    End Sub

    Private Sub txtBaseCharge_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Enter
        If Not SubFormLoading Then
            ' Snapshot of the value before editing, compared with the value on Leave.
            If Not NoEvents Then SecurityOldValue2 = txtBaseCharge.Text
        End If
    End Sub
    Private Sub txtBaseCharge_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.Leave

        ' A business rule applies only for the company name compared here. A negative base rate is
        ' flipped to positive (-15 becomes 15) before the audit comparison below, so the log
        ' records the corrected value.
        If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            'business rules
            If IsNumeric(txtBaseCharge.Text) Then
                If CDbl(txtBaseCharge.Text) < 0 Then
                    ProcessingPause = True
                    MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False
                    txtBaseCharge.Text = CDbl(txtBaseCharge.Text) * -1
                End If
            Else
                ProcessingPause = True
                MsgBox("Numeric QTY Requred", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                ProcessingPause = False
                txtBaseCharge.Text = 0
            End If
        End If

        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityNewValue = txtBaseCharge.Text
                ' Only a real change is queued. Queued entries are written to tbl_SECLOG on Apply
                ' and dropped on Cancel.
                If SecurityOldValue2 = SecurityNewValue Then
                    'No change
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub

    Private Sub txtTaxRate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Enter
        If Not SubFormLoading Then
            If Not NoEvents Then SecurityOldValue3 = txtTaxRate.Text
        End If
    End Sub
    Private Sub txtTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.Leave

        ' This is the same company rule for the tax rate: negatives are flipped before auditing.
        If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            'business rules
            If IsNumeric(txtTaxRate.Text) Then
                If CDbl(txtTaxRate.Text) < 0 Then
                    ProcessingPause = True
                    MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False
                    txtTaxRate.Text = CDbl(txtTaxRate.Text) * -1
                End If
            Else
                ProcessingPause = True
                MsgBox("Numeric QTY Requred", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                ProcessingPause = False
                txtTaxRate.Text = 0
            End If
        End If

        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityNewValue = txtTaxRate.Text
                If SecurityOldValue3 = SecurityNewValue Then
                    'No change
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub

    Private Sub txtQTY_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Enter
        If Not SubFormLoading Then
            If Not NoEvents Then SecurityOldValue4 = txtQTY.Text
        End If
    End Sub
    Private Sub txtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.Leave

        ' This is the same company rule for the quantity. A negative quantity is flipped, and a
        ' non-numeric one is replaced by 0 before it is audited.
        If CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            'business rules
            If IsNumeric(txtQTY.Text) Then
                If CDbl(txtQTY.Text) < 0 Then
                    ProcessingPause = True
                    MsgBox("Negative numbers are not allowed", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                    ProcessingPause = False
                    txtQTY.Text = CDbl(txtQTY.Text) * -1
                End If
            Else
                ProcessingPause = True
                MsgBox("Numeric QTY Requred", MsgBoxStyle.OkOnly, "VELSANIA Business Rules")
                ProcessingPause = False
                txtQTY.Text = 0
            End If
        End If

        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityNewValue = txtQTY.Text
                If SecurityOldValue4 = SecurityNewValue Then
                    'No change
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub

    Private Sub txtDescription_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.Enter
        If Not SubFormLoading Then
            If Not NoEvents Then SecurityOldValue5 = lblDescription.Text
        End If
    End Sub
    Private Sub txtDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.Leave

        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityNewValue = lblDescription.Text
                If SecurityOldValue5 = SecurityNewValue Then
                    'No change
                Else
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.TextChanged

        If Not SubFormLoading Then
            If Not NoEvents Then
                ' Only changes made while the field is not focused are logged here, meaning
                ' changes from code or bindings. Typed changes are logged once on Leave instead.
                ' This path logs without comparing old and new values.
                If Not lblDescription.Focused Then
                    SecurityNewValue = lblDescription.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_DESCRIPTION", SecurityNewValue, SecurityOldValue5, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub
    Private Sub txtBaseCharge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseCharge.TextChanged

        'error checking
        If Not IsNumeric(txtBaseCharge.Text) Then
            ' A lone $ or a blank value is accepted without a warning. Other non-numeric text
            ' shows a warning but is kept.
            If txtBaseCharge.Text = "$" Or txtBaseCharge.Text = "" Then
                'possible values
            Else
                MsgBox("Non numeric data entered!")
            End If
        End If

        If Not SubFormLoading Then
            If Not NoEvents Then
                ' This is the same rule as for the description: only changes from code are logged
                ' here, against the value saved on Enter or in cboChargeList_GotFocus.
                If Not txtBaseCharge.Focused Then
                    SecurityNewValue = txtBaseCharge.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_BASE_RATE", SecurityNewValue, SecurityOldValue2, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub
    Private Sub txtTaxRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxRate.TextChanged

        'error checking
        If Not IsNumeric(txtTaxRate.Text) Then
            If txtTaxRate.Text = "" Then
                'possible values
            Else
                MsgBox("Non numeric data entered!")
            End If
        End If

        If Not SubFormLoading Then
            If Not NoEvents Then
                If Not txtTaxRate.Focused Then
                    SecurityNewValue = txtTaxRate.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_TAX_RATE", SecurityNewValue, SecurityOldValue3, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub
    Private Sub txtQTY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQTY.TextChanged

        'error checking
        If Not IsNumeric(txtQTY.Text) Then
            If txtQTY.Text = "" Then
                'possible values
            Else
                MsgBox("Non numeric data entered!")
            End If
        End If

        If Not SubFormLoading Then
            If Not NoEvents Then
                If Not txtQTY.Focused Then
                    SecurityNewValue = txtQTY.Text
                    GlobalAdd_tbl_SECLOG(Security_Alias, _
                    Now.ToString, "CHARGE_QTY", SecurityNewValue, SecurityOldValue4, _
                    "tbl_CHARGES_IMPOUND", IMPSQLCriteria)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Snapshots all four fields before a charge code change. Choosing a code rewrites the base
    ''' rate, tax rate and description from code, and those rewrites are audited against these
    ''' values.
    ''' </summary>
    Private Sub cboChargeList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChargeList.GotFocus

        If Not SubFormLoading Then
            If Not NoEvents Then
                SecurityCBOIndex = cboChargeList.SelectedIndex
                SecurityOldValue2 = txtBaseCharge.Text
                SecurityOldValue3 = txtTaxRate.Text
                SecurityOldValue4 = txtQTY.Text
                SecurityOldValue5 = lblDescription.Text
            End If
        End If

    End Sub

End Class
