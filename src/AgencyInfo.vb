''' <summary>
''' Adds or edits one agency (tbl_AGENCY). ConfigManager sets ConfigSQL to the WHERE clause of the
''' agency to edit, or to AGENCY_CODE = 'TALVETIA_ADDNEW' to add one.
''' </summary>
Public Partial Class AgencyInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load builds the SELECT from ConfigSQL, fills the dataset, and then picks one of three modes.
    ''' In add mode it starts a new row with placeholder values and turns Delete off. In edit mode
    ''' it sets the check boxes from the first row. When no row matches, it disables editing and
    ''' both buttons.
    ''' </summary>
    Private Sub AgencyInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        SubFormLoading = True
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' ConfigSQL is appended right after the table name, so it must begin with a space, as in "
        ' WHERE AGENCY_CODE = 'X'".
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_AGENCY() & " FROM tbl_AGENCY" & ConfigSQL
        Try
            ' After a logged and shown load failure, Load carries on, so the mode checks below
            ' still run.
            LoadDataSet()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' This text must match exactly, including the leading space. Any other clause is treated
        ' as an edit.
        If ConfigSQL = " WHERE AGENCY_CODE = 'TALVETIA_ADDNEW'" Then
            btnDelete.Enabled = False
            ' AddNew starts a row through the binding manager. UpdateDataSet's EndCurrentEdit
            ' commits it to the table, and Cancel discards it.
            Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").AddNew()
            ' The new row opens showing "." in each text box and 0 in both rates.
            NoNulls()
            txtAGENCY_CODE.Focus()
        ElseIf DS_tbl_AGENCY1.tbl_AGENCY.Count > 0 Then
            ' The check boxes are not data-bound, so they are set by comparing the column's text
            ' with "True". A False or DBNull value leaves the box unchecked.
            chkAgencyFlat.Checked = (DS_tbl_AGENCY1.tbl_AGENCY(0)("AGENCY_FLAT").ToString = "True")
            chkInactive.Checked = (DS_tbl_AGENCY1.tbl_AGENCY(0)("INACTIVE").ToString = "True")
        Else
            ' No row matched ConfigSQL, so there is nothing to save or delete.
            GroupBox1.Enabled = False
            btnUpdate.Enabled = False
            btnDelete.Enabled = False
        End If

        ' Security is checked after the mode is chosen, so it can only turn buttons off, never
        ' back on.
        If Security_Activate Then
            If Not Security_Configuration_Edit Then btnUpdate.Enabled = False
            If Not Security_Configuration_Delete Then btnDelete.Enabled = False
        End If
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Blank text is saved as "." (rates as 0), as the other Info dialogs do.
    ''' </summary>
    Private Sub NoNulls()
        ' Only text that is exactly empty gets "."; text of spaces is kept as it is.
        For Each txt As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {txtAGENCY_CODE, txtAGENCY_NAME, txtAGENCY_ADDRESS, txtAGENCY_CITY, txtAGENCY_STATE, txtAGENCY_ZIP, txtAGENCY_PHONE, txtAGENCY_COURT}
            If txt.Text = "" Then txt.Text = "."
        Next
        ' Any text that is not numeric, such as "abc" or "", becomes "0", while "12.5" is kept.
        If Not IsNumeric(txtAGENCY_HOURLY_RATE.Text) Then txtAGENCY_HOURLY_RATE.Text = "0"
        If Not IsNumeric(txtAGENCY_DAILY_RATE.Text) Then txtAGENCY_DAILY_RATE.Text = "0"
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' "." counts as blank because it is the placeholder NoNulls writes.
        If txtAGENCY_CODE.Text = "" Or txtAGENCY_CODE.Text = "." Then
            MsgBox("Agency Code cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Agency Code Required")
            txtAGENCY_CODE.Focus()
        ElseIf txtAGENCY_NAME.Text = "" Or txtAGENCY_NAME.Text = "." Then
            MsgBox("Agency Name cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Agency Name Required")
            txtAGENCY_NAME.Focus()
        Else
            ' NoNulls runs after the checks, so it can fill only the optional fields, never the
            ' code or the name.
            NoNulls()
            Try
                UpdateDataSet()
                Close()
            Catch ex As Exception
                ' A duplicate key is recognised only by the text of the provider's message. The
                ' form then stays open so the code can be changed.
                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*duplicate*" Then
                    ProcessingPause = True
                    MsgBox("The Agency Code already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Agency")
                    ProcessingPause = False
                    txtAGENCY_CODE.Focus()
                Else
                    AppendSB(Me.Name.ToString & ": Update")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    ProcessingPause = False
                End If
            End Try
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("You are about to permanently delete this record. Do you want to proceed?", MsgBoxStyle.YesNo, "Confirm Permanent Delete") = MsgBoxResult.Yes Then
            If Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").Count > 0 Then
                ' The row is removed from the dataset first. UpdateDataSet then sends the delete,
                ' and the form closes only if that succeeds.
                Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").RemoveAt(Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").Position)
                Try
                    UpdateDataSet()
                    Close()
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": Delete")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    ProcessingPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    ProcessingPause = False
                End Try
            End If
        End If
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' CancelCurrentEdit drops a pending or added row, and RejectChanges undoes any other
        ' changes, so closing writes nothing.
        Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").CancelCurrentEdit()
        DS_tbl_AGENCY1.RejectChanges()
        Close()
    End Sub

#Region "Database Routines"
    ''' <summary>
    ''' The check boxes are written into the current row, then the changes are saved.
    ''' </summary>
    Public Sub UpdateDataSet()
        ' Validating writes each box into its column (Mono's EndCurrentEdit does not read them).
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None)
        Dim bm As System.Windows.Forms.BindingManagerBase = Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY")
        ' This guards against an empty list or no current row, as in the disabled no-match case.
        If bm.Count > 0 AndAlso bm.Position >= 0 AndAlso TypeOf bm.Current Is System.Data.DataRowView Then
            CType(bm.Current, System.Data.DataRowView)("AGENCY_FLAT") = chkAgencyFlat.Checked
            CType(bm.Current, System.Data.DataRowView)("INACTIVE") = chkInactive.Checked
        End If
        ' EndCurrentEdit commits the bound row so GetChanges sees it. GetChanges returns Nothing
        ' when nothing changed, and the form then just closes.
        bm.EndCurrentEdit()
        Dim DatasetChanged As DS_tbl_AGENCY = CType(DS_tbl_AGENCY1.GetChanges, DS_tbl_AGENCY)
        If Not DatasetChanged Is Nothing Then
            Try
                ' AcceptChanges runs only after Update succeeds, so a failed save leaves the rows
                ' marked as changed. The rethrow lets btnUpdate_Click show the duplicate message.
                Me.OleDbConnection1.Open()
                Me.DA_tbl_AGENCY.Update(DatasetChanged)
                Me.DS_tbl_AGENCY1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                LogGSB()
                Throw ex
            Finally
                Me.OleDbConnection1.Close()
            End Try
        End If
    End Sub

    Public Sub LoadDataSet()
        Try
            ' Clearing before Fill keeps a reload from adding to old rows. The connection string
            ' must already be set, as Load does first.
            DS_tbl_AGENCY1.Clear()
            OleDbConnection1.Open()
            Me.DA_tbl_AGENCY.Fill(DS_tbl_AGENCY1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset")
            AppendSB("Message: " & ex.Message)
            LogGSB()
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub
#End Region

    Private Sub AgencyInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' SubFormLoading is False only from the end of Load until the form closes.
        SubFormLoading = True
    End Sub
End Class
