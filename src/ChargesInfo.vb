''' <summary>
''' The miscellaneous charge list (tbl_CHARGES) that the invoice charge dialogs offer: add, change
''' and delete charges. Delete goes through ChargesDelete, which takes the charge code in RowID.
''' </summary>
Public Partial Class ChargesInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ChargesInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        ' SubFormLoading stays True for the whole load, including the data fill and the security
        ' checks, and is cleared only at the end.
        SubFormLoading = True
        ' The connection string must be set before LoadCharges opens the connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        LoadCharges()
        ' Buttons are disabled only when security is active; otherwise they keep their designer
        ' state.
        If Security_Activate Then
            If Not Security_Configuration_Add Then btnAdd.Enabled = False
            If Not Security_Configuration_Edit Then btnUpdate.Enabled = False
            If Not Security_Configuration_Delete Then btnDelete.Enabled = False
        End If
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Fills the dataset and the list; the list rows follow the dataset rows.
    ''' </summary>
    Private Sub LoadCharges()
        Try
            ' Clearing happens before Open, so if the connection fails the table stays empty, the
            ' list below is rebuilt empty and the edit group is disabled.
            DS_tbl_CHARGES1.Clear()
            OleDbConnection1.Open()
            DA_tbl_CHARGES.Fill(DS_tbl_CHARGES1)
        Catch ex As Exception
            ' The error is logged and shown but not rethrown, so the method still goes on to
            ' rebuild the list from whatever rows were filled.
            AppendSB(Me.Name.ToString & ": LoadCharges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
        lvwCharges.Items.Clear()
        ' List item i is built from table row i, and lvwCharges_SelectedIndexChanged uses that
        ' index as the binding position, so the two orders must stay the same.
        For Each row As DS_tbl_CHARGES.tbl_CHARGESRow In DS_tbl_CHARGES1.tbl_CHARGES.Rows
            Dim item As System.Windows.Forms.ListViewItem = lvwCharges.Items.Add(row("CHARGE_CODE").ToString)
            item.SubItems.Add(row("CHARGE_DESCRIPTION").ToString)
            ' Val reads the text up to the first non-numeric character, so "12.5" shows as
            ' "12.50", and a null (empty text) or non-numeric value shows as "0.00".
            item.SubItems.Add(Format(Val(row("CHARGE_BASE").ToString), "0.00"))
            ' A true Boolean converts to the text "True"; false and DBNull (empty text) both show
            ' "No".
            item.SubItems.Add(IIf(row("CHARGE_TAX").ToString = "True", "Yes", "No"))
        Next
        GroupBox1.Enabled = DS_tbl_CHARGES1.tbl_CHARGES.Count > 0
    End Sub

    Private Sub lvwCharges_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCharges.SelectedIndexChanged
        If lvwCharges.SelectedIndices.Count > 0 Then
            ' A selection change can also fire with nothing selected; in that case the position,
            ' and with it the bound edit boxes, stays where it was.
            Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Position = lvwCharges.SelectedIndices(0)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim bm As System.Windows.Forms.BindingManagerBase = Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES")
        ' Commits pending edits to the current row so they are not lost when the position moves to
        ' the new row.
        bm.EndCurrentEdit()
        ' Defaults are filled so that no column is null; the blank code and description are then
        ' caught by the checks in btnUpdate_Click.
        Dim row As DS_tbl_CHARGES.tbl_CHARGESRow = DS_tbl_CHARGES1.tbl_CHARGES.NewRow()
        row("CHARGE_CODE") = ""
        row("CHARGE_DESCRIPTION") = ""
        row("CHARGE_BASE") = 0
        row("CHARGE_TAX") = False
        DS_tbl_CHARGES1.tbl_CHARGES.Rows.Add(row)
        ' The new row is not added to lvwCharges until a successful save reloads it; moving to the
        ' last position puts the edit boxes on it.
        bm.Position = bm.Count - 1
        GroupBox1.Enabled = True
        txtCHARGE_CODE.Focus()
    End Sub

    ''' <summary>
    ''' Saves every added or changed charge; a charge needs a code and a description.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Validating writes each box into its column (Mono's EndCurrentEdit does not read them).
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None)
        Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").EndCurrentEdit()
        ' Every pending row is checked, not only the current one; the first blank code or
        ' description stops the save and moves the edit boxes to that row. Deleted rows are
        ' skipped because their fields cannot be read.
        For Each row As System.Data.DataRow In DS_tbl_CHARGES1.tbl_CHARGES.Rows
            If row.RowState <> System.Data.DataRowState.Deleted Then
                If row("CHARGE_CODE").ToString.Trim = "" Then
                    MsgBox("Charge Code cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Charge Code Required")
                    Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Position = DS_tbl_CHARGES1.tbl_CHARGES.Rows.IndexOf(row)
                    txtCHARGE_CODE.Focus()
                    Exit Sub
                ElseIf row("CHARGE_DESCRIPTION").ToString.Trim = "" Then
                    MsgBox("Charge Description cannot be blank, please enter a value.", MsgBoxStyle.OkOnly, "Charge Description Required")
                    Me.BindingContext(DS_tbl_CHARGES1, "tbl_CHARGES").Position = DS_tbl_CHARGES1.tbl_CHARGES.Rows.IndexOf(row)
                    txtCHARGE_DESCRIPTION.Focus()
                    Exit Sub
                End If
            End If
        Next
        ' GetChanges returns Nothing when no row was added, changed or deleted; the save is then
        ' skipped and the list is simply reloaded.
        Dim DatasetChanged As DS_tbl_CHARGES = CType(DS_tbl_CHARGES1.GetChanges, DS_tbl_CHARGES)
        If Not DatasetChanged Is Nothing Then
            Try
                OleDbConnection1.Open()
                DA_tbl_CHARGES.Update(DatasetChanged)
                ' Changes are accepted only after Update succeeds, so after a failure they stay
                ' pending and the next save sends them again.
                DS_tbl_CHARGES1.AcceptChanges()
            Catch ex As Exception
                ProcessingPause = True
                ' Any message containing one of these three words is shown as a duplicate code and
                ' is not logged; for example, a message about duplicate values in an index takes
                ' this branch.
                If ex.Message Like "*primary key*" Or ex.Message Like "*unique*" Or ex.Message Like "*duplicate*" Then
                    MsgBox("The Charge Code already exists in the Database", MsgBoxStyle.OkOnly, "Duplicate Charge Code")
                Else
                    AppendSB(Me.Name.ToString & ": Update")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                End If
                ProcessingPause = False
                ' Leaving here skips the reload, so the unsaved edits stay in the dataset for the
                ' user to correct. Finally still closes the connection.
                Exit Sub
            Finally
                OleDbConnection1.Close()
            End Try
        End If
        LoadCharges()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lvwCharges.SelectedItems.Count < 1 Then
            MsgBox("Please select a charge to delete.", MsgBoxStyle.OkOnly, "No Charge Selected")
        Else
            ' The charge code comes from the text of the list item, which is the CHARGE_CODE
            ' column.
            RowID = lvwCharges.SelectedItems(0).Text
            Using frmX As New ChargesDelete
                frmX.ShowDialog(Me)
            End Using
            ' The reload runs whatever the dialog result, and because LoadCharges clears the
            ' dataset, any unsaved edits on this form are discarded.
            SubFormLoading = True
            LoadCharges()
            SubFormLoading = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
