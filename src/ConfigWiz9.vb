' Edits court records in a typed dataset whose rows are shown in the form's text boxes, and saves
' them to the database through an OleDb adapter. On load, LoadDataSet fills the dataset. Each save
' goes from UpdateDataSet to GetChanges, then to UpdateDataSource, which runs the adapter Update,
' and back through Merge and AcceptChanges. Add and Update validate the code and name, and use
' txtCOURT_CODE.Enabled and the row count to choose between starting a new row and saving the
' current one. Navigation moves the binding position and passes the Inactive value through
' lblInactiveData. Flags in TowAdminGlobal surround loading and every error message box.
Imports System.Data.OleDb

Partial Public Class ConfigWiz9
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region " Declarations "

#End Region

#Region " Code Modules "

    ''' <summary>
    ''' The connection string must be set before LoadDataSet, because FillDataSet opens
    ''' OleDbConnection1. If loading fails, the error is logged and shown, but the form still opens
    ''' with the record counter and security settings applied to whatever rows the dataset holds.
    ''' </summary>
    Private Sub CourtInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        TowAdminGlobal.SubFormLoading = True       'suspend people checking
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, False)
        'Load datasets
        Try
            LoadDataSet()
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            ' ProcessingPause and SplashPause are raised only while a message box is open and
            ' lowered right after. The same pairing surrounds the message boxes here, except the
            ' two validation prompts in btnUpdate_Click.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
        'Move to first record
        DS_tbl_COURT1_PositionChanged()
        ' CBool throws on an empty string, so an empty label, as with no current row, is first
        ' turned into "False".
        If lblInactiveData.Text = "" Then lblInactiveData.Text = "False"
        chkInactive.Checked = CBool(lblInactiveData.Text)
        'If no records in dataset, then disable fields
        If Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count = 0 Then
            ' With no rows there is nothing to edit; btnAdd_Click and btnUpdate_Click re-enable
            ' the text boxes when the user starts a row.
            Me.txtCOURT_ADDRESS.Enabled = False
            Me.txtCOURT_CITY.Enabled = False
            Me.txtCOURT_CODE.Enabled = False
            Me.txtCOURT_NAME.Enabled = False
            Me.txtCOURT_PHONE.Enabled = False
            Me.txtCOURT_STATE.Enabled = False
            Me.txtCOURT_ZIP.Enabled = False
            Me.chkInactive.Enabled = False
        End If
        'Disable buttons by access level
        If TowAdminGlobal.Security_Activate = True Then
            ' Rights are checked only when Security_Activate is on: no add right disables Add, and
            ' no edit right disables Update, while navigation stays available.
            If TowAdminGlobal.Security_Configuration_Add = False Then
                Me.btnAdd.Enabled = False
            End If
            If TowAdminGlobal.Security_Configuration_Edit = False Then
                Me.btnUpdate.Enabled = False
            End If
        End If
        TowAdminGlobal.SubFormLoading = False         'people checking back on
    End Sub

    ''' <summary>
    ''' Fills each blank text box with "." so no saved column is empty. That is why the validation
    ''' checks treat "." the same as blank. NoEvents is forced on while the boxes are written and
    ''' then restored to its earlier value, not simply cleared, so a caller that already had it on
    ''' keeps it on.
    ''' </summary>
    Private Sub NoNulls()
        Dim oldNoEvents As Boolean = TowAdminGlobal.NoEvents
        TowAdminGlobal.NoEvents = True
        If txtCOURT_ADDRESS.Text = "" Then txtCOURT_ADDRESS.Text = "."
        If txtCOURT_CITY.Text = "" Then txtCOURT_CITY.Text = "."
        If txtCOURT_CODE.Text = "" Then txtCOURT_CODE.Text = "."
        If txtCOURT_NAME.Text = "" Then txtCOURT_NAME.Text = "."
        If txtCOURT_PHONE.Text = "" Then txtCOURT_PHONE.Text = "."
        If txtCOURT_STATE.Text = "" Then txtCOURT_STATE.Text = "."
        If txtCOURT_ZIP.Text = "" Then txtCOURT_ZIP.Text = "."
        TowAdminGlobal.NoEvents = oldNoEvents
    End Sub

    ''' <summary>
    ''' Works in two stages, using txtCOURT_CODE.Enabled as the mode. When the fields are disabled
    ''' (an empty table at load), one press enables them, turns navigation off and adds a blank row.
    ''' When they are enabled, which is always true at load if rows exist, a press saves the current
    ''' row and then adds another blank row, so a successful save leaves the user on a fresh row.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim proceed As Boolean = True
        'Are we saving a new record, or adding?
        If Me.txtCOURT_CODE.Enabled = True Then
            'If its new, make sure fields are good.
            If txtCOURT_NAME.Text = "" Or txtCOURT_CODE.Text = "" Or txtCOURT_NAME.Text = "." Or txtCOURT_CODE.Text = "." Then                'If any of the required fields are blank, prompt & abort
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("The Court Code and Court Name are required.", 0, "Insufficient Information Entered")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                proceed = False
                txtCOURT_CODE.Focus()
            Else
                'if no nulls, then nonulls, update dataset and update datasource
                NoNulls()
                Try
                    UpdateDataSet()
                    DS_tbl_COURT1_PositionChanged()
                    ' Navigation comes back only after a successful save; any failure leaves it in
                    ' its current state.
                    btnNavFirst.Enabled = True
                    btnNavPrev.Enabled = True
                    btnNavNext.Enabled = True
                    btnLast.Enabled = True
                Catch ex As Exception
                    'Check to see if its a primary key violation
                    If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("The Court Code or Court Name already exists in the Database", 0, "Duplicate Court")
                        TowAdminGlobal.ProcessingPause = False
                        TowAdminGlobal.SplashPause = False
                        proceed = False
                        txtCOURT_CODE.Focus()
                    Else
                        'if not primary violation
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.ProcessingPause = True
                        TowAdminGlobal.SplashPause = True
                        MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                        TowAdminGlobal.SplashPause = False
                        TowAdminGlobal.ProcessingPause = False
                        proceed = False
                    End If
                End Try
            End If
        Else
            'if not entering a court, then set it up for entry
            txtCOURT_ADDRESS.Enabled = True
            txtCOURT_CITY.Enabled = True
            txtCOURT_CODE.Enabled = True
            txtCOURT_NAME.Enabled = True
            txtCOURT_PHONE.Enabled = True
            txtCOURT_STATE.Enabled = True
            txtCOURT_ZIP.Enabled = True
            btnNavFirst.Enabled = False
            btnNavPrev.Enabled = False
            btnNavNext.Enabled = False
            btnLast.Enabled = False
        End If
        'Add new record
        If proceed = True Then
            Try
                ' Ending the edit first commits what was typed into the current row, so AddNew
                ' does not lose it. Failures here are logged but not shown.
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").AddNew()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": Add")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
            End Try
            DS_tbl_COURT1_PositionChanged()
            txtCOURT_CODE.Focus()
        End If
    End Sub

    ''' <summary>
    ''' With rows present, code and then name are checked one at a time, the row is saved, and the
    ''' form closes. With no rows, a placeholder row is created and saved. For example, with a count
    ''' of 0 the row gets code "TEMP", name "TEMP" and "." in the other five boxes, and the form
    ''' closes unless that save throws.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim proceed As Boolean = True
        If Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count > 0 Then
            If txtCOURT_CODE.Text = "" Or txtCOURT_CODE.Text = "." Then
                ' Unlike the other prompts here, these two validation prompts do not raise the
                ' pause flags.
                MsgBox("Court Code cannot be blank, please enter a value.", 0, "Court Code Required")
                proceed = False
                txtCOURT_CODE.Focus()
            Else
                If txtCOURT_NAME.Text = "" Or txtCOURT_NAME.Text = "." Then
                    MsgBox("Court Name cannot be blank, please enter a value.", 0, "Court Name Required")
                    proceed = False
                    txtCOURT_NAME.Focus()
                Else
                    NoNulls()
                    Try
                        UpdateDataSet()
                        DS_tbl_COURT1_PositionChanged()
                    Catch ex As Exception
                        'Check to see if its a primary key violation
                        If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*Violation of PRIMARY KEY constraint*" Then
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            MsgBox("The Court Code or Court Name already exists in the Database", 0, "Duplicate Court")
                            TowAdminGlobal.ProcessingPause = False
                            TowAdminGlobal.SplashPause = False
                            proceed = False
                            txtCOURT_CODE.Focus()
                        Else
                            'if not primary violation
                            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update (1)")
                            TowAdminGlobal.AppendSB("Message: " & ex.Message)
                            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                            TowAdminGlobal.LogGSB()
                            TowAdminGlobal.ProcessingPause = True
                            TowAdminGlobal.SplashPause = True
                            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                            TowAdminGlobal.SplashPause = False
                            TowAdminGlobal.ProcessingPause = False
                            proceed = False
                        End If
                    End Try
                End If
            End If
        Else
            'if there are no records, then set one up
            txtCOURT_ADDRESS.Enabled = True
            txtCOURT_CITY.Enabled = True
            txtCOURT_CODE.Enabled = True
            txtCOURT_NAME.Enabled = True
            txtCOURT_PHONE.Enabled = True
            txtCOURT_STATE.Enabled = True
            txtCOURT_ZIP.Enabled = True
            Try
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
                Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").AddNew()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update (2)")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try

            ' The placeholder values satisfy the required fields, and NoNulls then fills the
            ' remaining boxes.
            txtCOURT_CODE.Text = "TEMP"
            txtCOURT_NAME.Text = "TEMP"
            NoNulls()
            Try
                UpdateDataSet()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": Update (3)")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, 0, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
                proceed = False
            End Try
        End If
        ' A failed save in either branch clears proceed, so the form stays open.
        If proceed = True Then
            ' ShowNext is set before Close so it already holds its value when the Closed handler
            ' runs.
            TowAdminGlobal.ShowNext = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' All four navigation buttons follow the same steps. The checkbox is copied into the label,
    ''' blanks are filled with ".", the position is moved and the counter refreshed, and the
    ''' checkbox is then set from whatever the label holds after the move.
    ''' </summary>
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = 0
        DS_tbl_COURT1_PositionChanged()
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        ' The last index is the table's row count minus one; with five rows the position becomes
        ' 4, shown as "5 of  5".
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = DS_tbl_COURT1.Tables("tbl_COURT").Rows.Count - 1
        DS_tbl_COURT1_PositionChanged()
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position - 1
        DS_tbl_COURT1_PositionChanged()
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        NoNulls()
        Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position = Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position + 1
        DS_tbl_COURT1_PositionChanged()
        If lblInactiveData.Text = "True" Then
            chkInactive.Checked = True
        Else
            chkInactive.Checked = False
        End If
    End Sub


#End Region

#Region " Database "
    'Update the datasource from the dataset
    Public Sub UpdateDataSet()
        ' The checkbox state is written into the label before the current edit is ended, so it
        ' reaches the row together with the text boxes.
        If chkInactive.Checked = True Then
            lblInactiveData.Text = "True"
        Else
            lblInactiveData.Text = "False"
        End If
        ' This empty instance is replaced by the result of GetChanges below.
        Dim objDataSetChanges As New DS_tbl_COURT
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None) ' writes the boxes into their columns; Mono's EndCurrentEdit does not
        Me.BindingContext(Me.DS_tbl_COURT1, "tbl_COURT").EndCurrentEdit()
        ' GetChanges returns Nothing when no row was added, changed or deleted, and in that case
        ' nothing is sent. Otherwise it returns a copy holding only the changed rows.
        objDataSetChanges = CType(Me.DS_tbl_COURT1.GetChanges, DS_tbl_COURT)
        If Not (objDataSetChanges Is Nothing) Then
            Try
                UpdateDataSource(objDataSetChanges)
                ' The rows returned by the adapter are merged back, and AcceptChanges then marks
                ' every row unchanged so the next GetChanges does not send them again. An error is
                ' logged here and again in UpdateDataSource, then rethrown so callers can check
                ' its message for a duplicate key.
                Me.DS_tbl_COURT1.Merge(objDataSetChanges)
                Me.DS_tbl_COURT1.AcceptChanges()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDataset")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                Throw ex
            End Try
        End If
    End Sub

    'Fill the dataset from the datasource
    Public Sub LoadDataSet()
        ' Rows are filled into a separate instance first. The bound dataset is cleared and merged
        ' only after the fill succeeds, so a failed fill leaves the displayed rows as they were.
        Dim objDataSetTemp As New DS_tbl_COURT
        Try
            FillDataSet(objDataSetTemp)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        End Try
        Try
            Me.DS_tbl_COURT1.Clear()
            Me.DS_tbl_COURT1.Merge(objDataSetTemp)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        End Try
    End Sub

    'Send changes to dataset back to mdb
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_COURT)
        ' The connection is opened explicitly, and Finally closes it on success or failure.
        ' Closing a connection that is already closed does nothing.
        Try
            If Not (ChangedRows Is Nothing) Then
                OleDbConnection1.Open()
                ' The adapter runs its insert, update or delete command for each row according to
                ' that row's state.
                Me.DA_tbl_COURT.Update(ChangedRows)
            End If
            'catch any errors
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": UpdateDatasource")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            'close connection
            OleDbConnection1.Close()
        End Try
    End Sub

    'Get records from mdb to dataset
    Public Sub FillDataSet(ByVal dataSet As DS_tbl_COURT)
        ' Constraints are off while rows load and are switched back on in Finally. Switching them
        ' on checks every row, so a violation raises its exception there as well.
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            Me.DA_tbl_COURT.Fill(dataSet)
            'catch any errors
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillDataset")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            Throw ex
        Finally
            'close connection
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try
    End Sub


#End Region

#Region "Moving Around Dataset & Updating Controls"

    ''' <summary>
    ''' Position is zero-based, so the third of five rows shows "3 of  5". With no rows the position
    ''' is -1 and the label reads "0 of  0".
    ''' </summary>
    Private Sub DS_tbl_COURT1_PositionChanged()
        Dim NavPlace As String, NavTotal As String
        NavPlace = (Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Position + 1).ToString
        NavTotal = Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count.ToString
        lblNavLocation.Text = NavPlace & " of  " & NavTotal
    End Sub


#End Region

#Region " Regular Functions & Subs "

#End Region

#Region " Closing Routines "
    ''' <summary>
    ''' SubFormLoading is set to True here as it was during load, and nothing in this form sets it
    ''' back to False after closing.
    ''' </summary>
    Private Sub ConfigWiz9_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        TowAdminGlobal.SubFormLoading = True       'suspend people checking
    End Sub

#End Region

End Class
