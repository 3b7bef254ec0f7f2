' Edits the employee table one row at a time through the form's BindingContext over
' DS_tbl_EMPLOYEE1, which DA_tbl_EMPLOYEE fills and saves through OleDbConnection1; the connection
' is opened and closed around each load or save. Load fills the dataset and sets the position
' label, and it locks the fields when the table is empty. The update and add paths check the code
' and name, pad blank boxes with "." through NoNulls, then call UpdateDataSet, which commits the
' bound row, sends only the changed rows to the database and merges them back. The two checkboxes
' travel through hidden labels holding "True" or "False" text, which each save and each navigation
' step rewrites. The shared ShowNext flag is left True only after a successful update and False
' after cancel, and an empty table gets a "TEMP" row before either path closes the form.
Imports System.Data.OleDb
Imports TowAdmin.TowAdminGlobal

Partial Public Class ConfigWiz3

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Methods"

#Region "Load / UnLoad"

    ''' <summary>
    ''' The numbered steps run while SubFormLoading is True, so setting chkMessagingEnabled here
    ''' does not run its CheckedChanged handler; the flag is cleared only at the end of this method.
    ''' </summary>
    Private Sub EmployeeInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)

        SubFormLoading = True

        ' The connection string is built from the shared SQL_ settings before any fill, because
        ' LoadDataSet opens this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        Try
            ' A load failure is logged and shown, but loading goes on, so the form still opens
            ' with whatever rows the dataset holds.
            LoadDataSet()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' With three rows loaded the label reads "1 of  3"; with none, the position is -1 and it
        ' reads "0 of  0".
        DS_tbl_EMPLOYEE1_PositionChanged()

        ' The checkbox is set from the label text by VB's string-to-Boolean conversion, which
        ' throws on an empty string, so an empty label becomes "False" first.
        If Me.lblInactiveData.Text = "" Then
            Me.lblInactiveData.Text = "False"
        End If

        Me.chkInactive.Checked = lblInactiveData.Text

        ' Turns a blank, "." or placeholder messaging number into an unchecked box and a disabled
        ' field with the example text.
        TXTMSGExample()

        If Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count <= 0 Then 'If there are no entries they will most likely get an error if just tries to use the program. If this is case, disable all but add new button on Employee Information form.

            Me.txtCOMMENTS.Enabled = False
            Me.txtEMPLOYEE_ADDRESS.Enabled = False
            Me.txtEMPLOYEE_CITY.Enabled = False
            Me.txtEMPLOYEE_CODE.Enabled = False
            Me.txtEMPLOYEE_CONTACT.Enabled = False
            Me.txtEMPLOYEE_CONTACT_NUMBER.Enabled = False
            Me.txtEMPLOYEE_HOME_NUMBER.Enabled = False
            Me.txtEMPLOYEE_LICENSE.Enabled = False
            Me.txtEMPLOYEE_NAME.Enabled = False
            Me.txtEMPLOYEE_STATE.Enabled = False
            Me.txtEMPLOYEE_ZIP.Enabled = False

            Me.chkInactive.Enabled = False
            Me.chkMessagingEnabled.Enabled = False

            ' The example text is only a placeholder; NoNulls turns it into "." before a save, so
            ' it is never stored as a number.
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"

        End If

        ' The security flags are read only when security is active, and they only disable buttons;
        ' nothing here turns them back on.
        If Security_Activate = True Then
            If Security_Configuration_Add = False Then
                btnAdd.Enabled = False
            End If
            If Security_Configuration_Edit = False Then
                btnUpdate.Enabled = False
            End If
        End If

        ' When the wizard is forced, cancel is disabled, so the update button is the only way to
        ' close the form through its buttons.
        If ForceConfigWiz = True Then
            btnCancelAll.Enabled = False
        End If

        ' Pressing Enter anywhere on the form runs the update path.
        Me.AcceptButton = btnUpdate

        ' From here on, checking or unchecking the messaging box runs its handler, which rewrites
        ' lblDataTextEnabled and the number field.
        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Writes "." into each listed empty box so the bound columns get a value instead of an empty
    ''' string; txtEMPLOYEE_CODE is not in the list. For example, a blank city is saved as ".", and
    ''' the form treats "." as blank when it checks the messaging number and the checkbox labels.
    ''' </summary>
    Private Sub NoNulls()
        ' The earlier NoEvents value is kept and restored at the end, so a caller that had already
        ' set it True still finds it True.
        Dim skipEvents As Boolean = NoEvents

        NoEvents = True

        If txtCOMMENTS.Text = "" Then
            txtCOMMENTS.Text = "."
        End If
        If txtEMPLOYEE_ADDRESS.Text = "" Then
            txtEMPLOYEE_ADDRESS.Text = "."
        End If
        If txtEMPLOYEE_CITY.Text = "" Then
            txtEMPLOYEE_CITY.Text = "."
        End If
        If txtEMPLOYEE_CONTACT.Text = "" Then
            txtEMPLOYEE_CONTACT.Text = "."
        End If
        If txtEMPLOYEE_CONTACT_NUMBER.Text = "" Then
            txtEMPLOYEE_CONTACT_NUMBER.Text = "."
        End If
        If txtEMPLOYEE_HOME_NUMBER.Text = "" Then
            txtEMPLOYEE_HOME_NUMBER.Text = "."
        End If
        If txtEMPLOYEE_LICENSE.Text = "" Then
            txtEMPLOYEE_LICENSE.Text = "."
        End If
        If txtEMPLOYEE_NAME.Text = "" Then
            txtEMPLOYEE_NAME.Text = "."
        End If
        If txtEMPLOYEE_STATE.Text = "" Then
            txtEMPLOYEE_STATE.Text = "."
        End If
        If txtEMPLOYEE_ZIP.Text = "" Then
            txtEMPLOYEE_ZIP.Text = "."
        End If
        If txtMessagingNumber.Text = "" Then
            txtMessagingNumber.Text = "."
        End If
        ' The example text is also replaced, so a disabled messaging field is stored as "." rather
        ' than as the placeholder.
        If txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com" Then
            txtMessagingNumber.Text = "."
        End If

        NoEvents = skipEvents
    End Sub

    ''' <summary>
    ''' Treats an empty box, "." and the example text all as "no number" and shows the placeholder
    ''' in a disabled field; any other text counts as a real number and switches messaging on. When
    ''' SubFormLoading is False, the Checked changes here also run the CheckedChanged handler.
    ''' </summary>
    Private Sub TXTMSGExample()

        If txtMessagingNumber.Text = "" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf txtMessagingNumber.Text = "." Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com" Then
            chkMessagingEnabled.Checked = False
            txtMessagingNumber.Enabled = False
            txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        Else
            chkMessagingEnabled.Checked = True
            txtMessagingNumber.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' With rows present, this checks the code and then the name, reporting only the first one that
    ''' fails, and saves the current row. With an empty table, it makes and saves a placeholder row
    ''' instead. The form closes only if nothing failed.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Dim AllOK As Boolean = True

        If Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count > 0 Then


            If txtEMPLOYEE_CODE.Text = "" Or txtEMPLOYEE_CODE.Text = "." Then
                MsgBox("Employee Code cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Employee Code Required")
                AllOK = False
                txtEMPLOYEE_CODE.Focus()
            ElseIf txtEMPLOYEE_NAME.Text = "" Or txtEMPLOYEE_NAME.Text = "." Then
                MsgBox("Employee Name cannot be empty, please enter a value.", MsgBoxStyle.OkOnly, "Employee Name Required")
                AllOK = False
                txtEMPLOYEE_NAME.Focus()
            Else
                ' Padding happens after the checks, so a "." from an earlier save still counts as
                ' a missing code or name.
                NoNulls()

                Try
                    UpdateDataSet()

                    ' The label is refreshed after the save, because the merge in UpdateDataSet
                    ' can change the row count.
                    DS_tbl_EMPLOYEE1_PositionChanged()

                Catch ex As Exception
                    ' Duplicates are detected only by matching the error text, so database
                    ' messages worded in other ways fall through to the general error box.
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("The Employee Code or Employee Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Employee")
                        ProcessingPause = False
                        SplashPause = False
                        AllOK = False
                        ' Focus goes back to the code box so the user can change the value that
                        ' clashed.
                        txtEMPLOYEE_CODE.Focus()
                    Else
                        AppendSB(Me.Name.ToString & ": Update")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                        AllOK = False
                    End If
                End Try

            End If


        Else 'Go ahead and add a row so we have at least one row as required

            txtCOMMENTS.Enabled = True
            txtEMPLOYEE_ADDRESS.Enabled = True
            txtEMPLOYEE_CITY.Enabled = True
            txtEMPLOYEE_CODE.Enabled = True
            txtEMPLOYEE_CONTACT.Enabled = True
            txtEMPLOYEE_CONTACT_NUMBER.Enabled = True
            txtEMPLOYEE_HOME_NUMBER.Enabled = True
            txtEMPLOYEE_LICENSE.Enabled = True
            txtEMPLOYEE_NAME.Enabled = True
            txtEMPLOYEE_STATE.Enabled = True
            txtEMPLOYEE_ZIP.Enabled = True

            chkInactive.Enabled = True
            chkMessagingEnabled.Enabled = False

            Try
                ' EndCurrentEdit commits any pending edit, and AddNew then appends a row and moves
                ' the position to it, so the text set below goes into the new row. A failure here
                ' is only logged and does not clear AllOK.
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try

            ' "TEMP" passes the rule that the code and name must be non-blank, so the new row can
            ' be saved without user input.
            txtEMPLOYEE_CODE.Text = "TEMP"
            txtEMPLOYEE_NAME.Text = "TEMP"

            NoNulls()

            Try
                UpdateDataSet()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Update (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
                AllOK = False
            End Try

        End If

        ' AllOK is cleared by a failed check or by any save error, so the form stays open
        ' and ShowNext is not set.
        If AllOK = True Then
            ShowNext = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Discards uncommitted edits to the current row. If that leaves the table empty, it saves a
    ''' "TEMP" row first, then always closes with ShowNext False, even if that save failed.
    ''' </summary>
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click

        ' Cancelling a row that AddNew just created removes it, which is how the count check below
        ' can reach zero after an add.
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").CancelCurrentEdit()

        If Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count <= 0 Then 'Go ahead and add a row so we have at least one row as required

            txtCOMMENTS.Enabled = True
            txtEMPLOYEE_ADDRESS.Enabled = True
            txtEMPLOYEE_CITY.Enabled = True
            txtEMPLOYEE_CODE.Enabled = True
            txtEMPLOYEE_CONTACT.Enabled = True
            txtEMPLOYEE_CONTACT_NUMBER.Enabled = True
            txtEMPLOYEE_HOME_NUMBER.Enabled = True
            txtEMPLOYEE_LICENSE.Enabled = True
            txtEMPLOYEE_NAME.Enabled = True
            txtEMPLOYEE_STATE.Enabled = True
            txtEMPLOYEE_ZIP.Enabled = True

            chkInactive.Enabled = True
            chkMessagingEnabled.Enabled = True

            Try
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": CancelAll (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try

            txtEMPLOYEE_CODE.Text = "TEMP"
            txtEMPLOYEE_NAME.Text = "TEMP"

            ' NoNulls fills the other blank boxes with "." before the placeholder row is sent.
            NoNulls()

            Try
                UpdateDataSet()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": CancelAll (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try

        End If

        ShowNext = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Uses txtEMPLOYEE_CODE.Enabled as its only mode flag. When the box is enabled (including on a
    ''' form loaded with rows), it checks and saves the current row and then adds a blank one. When
    ''' the box is disabled, as after loading an empty table, it only unlocks the fields and adds a
    ''' row.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim AllOK As Boolean = True

        If txtEMPLOYEE_CODE.Enabled = True Then 'If enabled we are currently in Add mode so we need to update the record we just created
            'If the Employee Code or the Employee Name is missing, show message and put cursor in the appropriate box.
            If txtEMPLOYEE_NAME.Text = "" Or txtEMPLOYEE_CODE.Text = "" Or txtEMPLOYEE_NAME.Text = "." Or txtEMPLOYEE_CODE.Text = "." Then

                ProcessingPause = True
                SplashPause = True
                MsgBox("The Employee Code and Employee Name are required.", MsgBoxStyle.OkOnly, "Insufficient Information Entered")
                ProcessingPause = False
                SplashPause = False
                AllOK = False
                txtEMPLOYEE_CODE.Focus()

            Else

                ' Blank boxes are padded after the required-field check, so "." in the code or
                ' name is still rejected above.
                NoNulls()
                'Determine value of control to Employee Information table Inactive field
                If chkInactive.Checked = True Then

                    lblInactiveData.Text = "True"

                Else

                    lblInactiveData.Text = "False"

                End If

                If chkMessagingEnabled.Checked = True Then

                    lblDataTextEnabled.Text = "True"

                Else

                    lblDataTextEnabled.Text = "False"

                End If

                Try
                    ' If the save throws, AllOK is cleared and the current row stays in place for
                    ' correction; no new row is added.
                    UpdateDataSet()

                    DS_tbl_EMPLOYEE1_PositionChanged()
                    ' The navigation buttons come back on only after a successful save, undoing
                    ' the lock set when a new row was started.
                    btnNavFirst.Enabled = True
                    btnNavPrev.Enabled = True
                    btnNavNext.Enabled = True
                    btnLast.Enabled = True

                Catch ex As Exception
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("The Employee Code or Employee Name already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Employee")
                        ProcessingPause = False
                        SplashPause = False
                        AllOK = False
                        txtEMPLOYEE_CODE.Focus()
                    Else
                        AppendSB(Me.Name.ToString & ": Update")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ProcessingPause = True
                        SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                        SplashPause = False
                        ProcessingPause = False
                        AllOK = False
                    End If
                End Try

            End If
        Else 'we are in edit mode and need to just enable the controls and allow for data entry
            txtCOMMENTS.Enabled = True
            txtEMPLOYEE_ADDRESS.Enabled = True
            txtEMPLOYEE_CITY.Enabled = True
            txtEMPLOYEE_CODE.Enabled = True
            txtEMPLOYEE_CONTACT.Enabled = True
            txtEMPLOYEE_CONTACT_NUMBER.Enabled = True
            txtEMPLOYEE_HOME_NUMBER.Enabled = True
            txtEMPLOYEE_LICENSE.Enabled = True
            txtEMPLOYEE_NAME.Enabled = True
            txtEMPLOYEE_STATE.Enabled = True
            txtEMPLOYEE_ZIP.Enabled = True

            chkInactive.Enabled = True
            chkMessagingEnabled.Enabled = True

            ' Navigation is locked while a new row is pending, so the user cannot move away from
            ' it before it is saved.
            btnNavFirst.Enabled = False
            btnNavPrev.Enabled = False
            btnNavNext.Enabled = False
            btnLast.Enabled = False
        End If

        ' Runs after a successful save and in the unlock mode alike: it commits the current row,
        ' appends a fresh blank row and focuses the code box.
        If AllOK = True Then
            Try
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
                Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").AddNew()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Add")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

            End Try

            ' If the count was 3 before AddNew, the label now reads "4 of  4".
            DS_tbl_EMPLOYEE1_PositionChanged()

            TXTMSGExample()

            txtEMPLOYEE_CODE.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Copies the checkbox into lblInactiveData and pads blank boxes before moving, so the row
    ''' being left keeps those values. The move commits them to that row in the dataset only;
    ''' nothing reaches the database until UpdateDataSet.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        If chkInactive.Checked = True Then

            lblInactiveData.Text = "True"

        Else

            lblInactiveData.Text = "False"

        End If

        NoNulls()

        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = 0

        DS_tbl_EMPLOYEE1_PositionChanged()

        ' After the move, the label holds the new row's text, and VB's conversion turns "True" or
        ' "False" back into the checkbox state.
        chkInactive.Checked = lblInactiveData.Text

        ' Empty text, "False" and "." all mean messaging is off. "True" turns it on, and any other
        ' text leaves the checkbox as it was.
        If lblDataTextEnabled.Text = "" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            Me.chkMessagingEnabled.Checked = True
            Me.txtMessagingNumber.Enabled = True
        End If

    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        If chkInactive.Checked = True Then

            lblInactiveData.Text = "True"

        Else

            lblInactiveData.Text = "False"

        End If

        NoNulls()

        ' The last index is the table's row count minus one; for example, five rows give position
        ' 4 and the label "5 of  5".
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position = DS_tbl_EMPLOYEE1.Tables("tbl_EMPLOYEE").Rows.Count - 1

        DS_tbl_EMPLOYEE1_PositionChanged()

        chkInactive.Checked = lblInactiveData.Text

        If lblDataTextEnabled.Text = "" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            Me.chkMessagingEnabled.Checked = True
            Me.txtMessagingNumber.Enabled = True
        End If

    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click

        If chkInactive.Checked = True Then

            lblInactiveData.Text = "True"

        Else

            lblInactiveData.Text = "False"

        End If

        NoNulls()

        ' The CurrencyManager clamps positions that are out of range, so on the first row this
        ' stays at 0 and the label does not change.
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position -= 1

        DS_tbl_EMPLOYEE1_PositionChanged()

        chkInactive.Checked = lblInactiveData.Text

        If lblDataTextEnabled.Text = "" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            Me.chkMessagingEnabled.Checked = True
            Me.txtMessagingNumber.Enabled = True
        End If

    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click

        If chkInactive.Checked = True Then

            lblInactiveData.Text = "True"

        Else

            lblInactiveData.Text = "False"

        End If

        NoNulls()

        ' On the last row, the clamp keeps the position at Count - 1, so pressing next again does
        ' nothing.
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position += 1

        DS_tbl_EMPLOYEE1_PositionChanged()

        chkInactive.Checked = lblInactiveData.Text

        If lblDataTextEnabled.Text = "" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "False" Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "." Then
            Me.chkMessagingEnabled.Checked = False
            Me.txtMessagingNumber.Enabled = False
            Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
        ElseIf lblDataTextEnabled.Text = "True" Then
            Me.chkMessagingEnabled.Checked = True
            Me.txtMessagingNumber.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Writes the checkbox states into the hidden labels, commits the bound row and saves only the
    ''' changed rows. It logs and then rethrows any save error, so the callers can choose between
    ''' the duplicate message and the general error box.
    ''' </summary>
    Sub UpdateDataSet()
        'Determine value of control to Employee Information table Inactive field
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If

        If chkMessagingEnabled.Checked = True Then
            lblDataTextEnabled.Text = "True"
        Else
            lblDataTextEnabled.Text = "False"
        End If

        Dim newDataSet As DS_tbl_EMPLOYEE = New DS_tbl_EMPLOYEE()

        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        ' Ends the edit so the current row's state becomes Added or Modified; without this step
        ' GetChanges would miss the row being edited.
        Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").EndCurrentEdit()
        ' GetChanges returns Nothing when no row was changed, which skips the database call
        ' entirely.
        newDataSet = CType(Me.DS_tbl_EMPLOYEE1.GetChanges(), DS_tbl_EMPLOYEE)

        If Not (newDataSet Is Nothing) Then
            Try
                UpdateDataSource(newDataSet)
                ' The saved rows are merged back before AcceptChanges marks every row unchanged,
                ' so the next GetChanges holds only edits made after this save.
                DS_tbl_EMPLOYEE1.Merge(newDataSet)
                DS_tbl_EMPLOYEE1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Clears the dataset before filling so a reload replaces the rows instead of adding them to
    ''' the old ones; the connection is closed in Finally whether the fill works or not.
    ''' </summary>
    Sub LoadDataSet()
        'Permits table rows on the user interface (form) to synchronize with those in the dataset
        Try
            If OleDbConnection1.State <> ConnectionState.Open Then
                OleDbConnection1.Open()
            End If
            DS_tbl_EMPLOYEE1.Clear()
            DA_tbl_EMPLOYEE.Fill(DS_tbl_EMPLOYEE1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The adapter sends an insert, update or delete for each row according to its row state.
    ''' Passing Nothing does nothing, but the connection is still closed in Finally.
    ''' </summary>
    Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_EMPLOYEE)
        Try
            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                DA_tbl_EMPLOYEE.Update(ChangedRows)

            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Turns off constraint checks while filling the given dataset and turns them back on in
    ''' Finally, even after an error; turning them back on can itself throw if the loaded rows break
    ''' a constraint.
    ''' </summary>
    Sub FillDataSet(ByVal dataSet As DS_tbl_EMPLOYEE)
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            DA_tbl_EMPLOYEE.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub DS_tbl_EMPLOYEE1_PositionChanged()

        ' Converts the 0-based position into a 1-based count; position 2 of 5 rows shows "3 of
        ' 5", with two spaces before the total.
        lblNavLocation.Text = (Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Position + 1).ToString & " of  " & Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count.ToString

    End Sub

    Private Sub ConfigWiz3_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Setting SubFormLoading back to True leaves the messaging handler inactive after the form
        ' closes, until a load clears the flag again.
        SubFormLoading = True
    End Sub

    ''' <summary>
    ''' Ignored while SubFormLoading is True. Checking the box records "True", enables the field and
    ''' selects its text, so typing replaces the placeholder. Unchecking records "False", disables
    ''' the field and restores the placeholder, which NoNulls later saves as ".".
    ''' </summary>
    Private Sub chkMessagingEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMessagingEnabled.CheckedChanged

        If SubFormLoading = False Then
            If Me.chkMessagingEnabled.Checked = True Then
                Me.lblDataTextEnabled.Text = "True"
                Me.txtMessagingNumber.Enabled = True
                Me.txtMessagingNumber.Focus()
                Me.txtMessagingNumber.SelectAll()
            Else
                Me.lblDataTextEnabled.Text = "False"
                Me.txtMessagingNumber.Enabled = False
                Me.txtMessagingNumber.Text = "e.g.: 1234567890@vtext.com"
            End If
        End If

    End Sub

#End Region

#End Region

End Class
