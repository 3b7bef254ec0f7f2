Partial Public Class Security
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' iCount is the number of activated ADMIN rows. When security is on in the database, this
    ''' session must have been opened through the logon screen (Security_Activate), else the
    ''' screen is refused.
    ''' </summary>
    Private Sub ConfirmSecurityActivate(ByVal parCount As Integer, ByRef boolVerify As Boolean)
        ' Because the test needs a positive count, a database with no activated ADMIN rows opens
        ' the screen whatever the logon flag is. For example, parCount 2 with Security_Activate
        ' False is refused. This routine only ever sets boolVerify to False, so the caller's
        ' starting value stands when the check passes.
        If parCount > 0 And TowAdminGlobal.Security_Activate = False Then
            TowAdminGlobal.AppendSecurity("SecurityView Refused (Not Logged On): " & TowAdminGlobal.Security_Alias)
            ' ProcessingPause is set to True just before each message or input box in this file
            ' and set back to False right after it.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Tow Administrator Security is active. Please restart Tow Administrator and log on before opening the Security screen.", MsgBoxStyle.OkOnly, "Tow Administrator Security")
            TowAdminGlobal.ProcessingPause = False
            boolVerify = False
        End If
    End Sub

    ''' <summary>
    ''' The signed-in user's row (dataset 2) must still hold the password of the logon.
    ''' </summary>
    Private Sub VerifyPassword(ByRef boolVerify As Boolean)
        ' OrElse stops the test once the table is empty, so row (0) is never read then. A missing
        ' row is treated the same as a changed password.
        If DS_tbl_SECURITY2.tbl_SECURITY.Count < 1 OrElse DS_tbl_SECURITY2.tbl_SECURITY(0).SECURITY_PASSWORD <> TowAdminGlobal.Security_Password Then
            TowAdminGlobal.AppendSecurity("SecurityView Refused (Password): " & TowAdminGlobal.Security_Alias)
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Your security credentials could not be verified. Please log on again.", MsgBoxStyle.OkOnly, "Tow Administrator Security")
            TowAdminGlobal.ProcessingPause = False
            boolVerify = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the signed-in user's security right again from dataset 2; without it the screen
    ''' opens read only (Security_Load disables the controls).
    ''' </summary>
    Private Sub VerifyPermissions(ByRef boolVerify As Boolean)
        ' An empty dataset 2 refuses the screen and leaves the earlier value of Security_Security
        ' untouched.
        If DS_tbl_SECURITY2.tbl_SECURITY.Count < 1 Then
            boolVerify = False
        Else
            ' The right is read through its string form, so it counts as granted only when that
            ' text is exactly "True".
            TowAdminGlobal.Security_Security = (DS_tbl_SECURITY2.tbl_SECURITY(0).SECURITY_SECURITY.ToString = "True")
        End If
    End Sub

    ''' <summary>
    ''' Creates the ADMIN account (all rights, level 6) with a password the user types, or with
    ''' parReset gives the existing ADMIN account a new password and all rights again.
    ''' boolAboard is False when the user gives no password.
    ''' </summary>
    Private Sub CreateAdmin(ByRef boolAboard As Boolean, ByVal parReset As Boolean)
        ' The flag is cleared first, so an empty password or any exception leaves it False. Only
        ' reaching the end of the Try sets it True.
        boolAboard = False
        Try
            TowAdminGlobal.ProcessingPause = True
            Dim strPassword As String = InputBox("Security needs an ADMIN account. Please enter the password for the user ADMIN:", "Create ADMIN Account", "")
            TowAdminGlobal.ProcessingPause = False
            ' InputBox also returns an empty string on Cancel, so a cancel and a blank entry both
            ' stop here before anything is loaded or saved.
            If strPassword = "" Then Exit Sub

            ' Each value is passed through SecurityEncryptText three times. The alias query on the
            ' next step only finds the ADMIN row when it uses the same triple-wrapped text as the
            ' stored alias.
            Dim strAdmin As String = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN")))
            Dim strPwd As String = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(strPassword)))
            Dim strLevel As String = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("6")))
            Dim strExpiration As String = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("1/1/2101")))

            Load_tbl_SECURITY(" WHERE SECURITY_ALIAS = '" & strAdmin & "'", 1)
            ' An existing ADMIN row is overwritten whether or not parReset is set. Its password,
            ' level, expiration and every right are all replaced.
            If DS_tbl_SECURITY1.tbl_SECURITY.Count > 0 Then
                With DS_tbl_SECURITY1.tbl_SECURITY(0)
                    .SECURITY_PASSWORD = strPwd
                    .SECURITY_LEVEL = strLevel
                    .SECURITY_EXPIRATION = strExpiration
                    .SECURITY_SECURITY = True
                    .SECURITY_PRINT = True
                    .SECURITY_FINANCIAL = True
                    .SECURITY_IMPOUND_ADD = True
                    .SECURITY_IMPOUND_EDIT = True
                    .SECURITY_IMPOUND_DELETE = True
                    .SECURITY_TRANSPORT_ADD = True
                    .SECURITY_TRANSPORT_EDIT = True
                    .SECURITY_TRANSPORT_DELETE = True
                    .SECURITY_DISPATCH_ADD = True
                    .SECURITY_DISPATCH_EDIT = True
                    .SECURITY_DISPATCH_DELETE = True
                    .SECURITY_CONFIGURATION_ADD = True
                    .SECURITY_CONFIGURATION_EDIT = True
                    .SECURITY_CONFIGURATION_DELETE = True
                End With
            Else
                ' The values are positional. The first takes chkEnableSecurity.Checked, the one
                ' just before the level takes radAdvanced.Checked, and strAdmin fills three
                ' positions.
                DS_tbl_SECURITY1.tbl_SECURITY.Addtbl_SECURITYRow(chkEnableSecurity.Checked, strAdmin, True, True, True, True, True, True, True, strAdmin, True, True, True, strAdmin, strPwd, True, True, True, True, True, radAdvanced.Checked, strLevel, strExpiration)
            End If
            ' The save runs after both branches, so an update and a new row are written the same
            ' way.
            Save_tbl_SECURITY()
            ' parReset changes only this log entry: its fifth argument is "ADMIN" on a reset and
            ' empty on a create.
            GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_ALIAS", "ADMIN", IIf(parReset, "ADMIN", ""), "tbl_SECURITY", "ADMIN")
            TowAdminGlobal.AppendSecurity("CreateAdmin: " & TowAdminGlobal.Security_Alias)
            boolAboard = True
        Catch ex As Exception
            ' On any failure the error is written to the log buffer and shown to the user, and
            ' boolAboard stays False.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": CreateAdmin")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Fills the audit list from tbl_SECLOG (the verified, readable rows), newest first.
    ''' parTop limits it to the last 500 entries.
    ''' </summary>
    Private Sub FillAuditListView(ByVal parWhereClause As String, ByVal parTop As Boolean)
        Try
            ' The ORDER BY is appended straight after parWhereClause, so that argument must be
            ' empty or a complete WHERE clause. Sorting on SECLOG_ID descending puts the newest
            ' entries first.
            Load_tbl_SECLOG(parWhereClause & " ORDER BY SECLOG_ID DESC", parTop)
            ' Setting the sorter to None before Sort keeps the database order. Without it, the
            ' last column click would re-sort the fresh rows.
            lvwColumnSorterAUD.Order = SortOrder.None
            AUDlvwAuditData.Sort()
            ' EndUpdate is also called in the Catch, so a failed fill does not leave the list
            ' stopped from redrawing.
            AUDlvwAuditData.BeginUpdate()
            AUDlvwAuditData.Items.Clear()
            For Each row As DS_tbl_SECLOG.tbl_SECLOGRow In DS_tbl_SECLOG1.tbl_SECLOG
                ' Each item holds SECLOG_ID followed by eight subitems in the array's order. The
                ' export writes subitems in this same order under the column header texts.
                Dim lvi As New ListViewItem(row("SECLOG_ID").ToString)
                For Each strColumn As String In New String() {"SECLOG_DATE", "SECLOG_ALIAS", "SECLOG_ROWID", "SECLOG_FIELD", "SECLOG_OLDVALUE", "SECLOG_NEWVALUE", "SECLOG_DID", "SECLOG_TID"}
                    lvi.SubItems.Add(row(strColumn).ToString)
                Next
                AUDlvwAuditData.Items.Add(lvi)
            Next
            AUDlvwAuditData.EndUpdate()
        Catch ex As Exception
            AUDlvwAuditData.EndUpdate()
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillAuditListView")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the audit list as shown to AUDIT.csv in the program folder and opens it.
    ''' </summary>
    Private Sub AUDbtnExport_Click(sender As Object, e As EventArgs) Handles AUDbtnExport.Click
        Try
            Dim sb As New System.Text.StringBuilder
            Dim strLine As New System.Collections.Generic.List(Of String)
            For Each col As ColumnHeader In AUDlvwAuditData.Columns
                strLine.Add(col.Text)
            Next
            ' Header texts are written unquoted, while each data cell is quoted with its inner
            ' quotes doubled. For example, ab"c becomes "ab""c".
            sb.Append(String.Join(",", strLine.ToArray)).Append(vbCrLf)
            For Each lvi As ListViewItem In AUDlvwAuditData.Items
                strLine.Clear()
                For Each lvs As ListViewItem.ListViewSubItem In lvi.SubItems
                    strLine.Add("""" & Replace(lvs.Text, """", """""") & """")
                Next
                sb.Append(String.Join(",", strLine.ToArray)).Append(vbCrLf)
            Next
            ' The path is built from the current directory, and each export overwrites the
            ' previous file.
            Dim strFile As String = CurDir().ToString & "\AUDIT.csv"
            System.IO.File.WriteAllText(strFile, sb.ToString)
            TowAdminGlobal.AppendSecurity("ExportAudit: " & TowAdminGlobal.Security_Alias)
            ' Process.Start on a file path opens it with the program associated with .csv.
            Process.Start(strFile)
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": AUDbtnExport")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.LogGSB()
        End Try
    End Sub

    Private Sub AUDchkSearchInvoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUDchkSearchInvoice.CheckedChanged
        ' Changes made while the form is loading or while events are suppressed do not touch the
        ' text box.
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        AUDtxtSearchInvoice.Enabled = AUDchkSearchInvoice.Checked
    End Sub

    Private Sub tpAuditing_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpAuditing.VisibleChanged
        If SubFormLoading = True Then Exit Sub
        ' The list is refreshed each time the tab becomes visible: the log is checked first and
        ' then reloaded with the top limit.
        If tpAuditing.Visible = False Then Exit Sub
        VerifySecLog()
        FillAuditListView("", True)
    End Sub

    Private Sub lvwViewUsers_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwViewUsers.ColumnClick
        SortColumn(lvwViewUsers, lvwColumnSorterUSER, e.Column)
    End Sub

    Private Sub AUDlvwAuditData_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles AUDlvwAuditData.ColumnClick
        SortColumn(AUDlvwAuditData, lvwColumnSorterAUD, e.Column)
    End Sub

    Private Sub SortColumn(ByVal parList As ListView, ByVal parSorter As ListViewColumnSorter, ByVal parColumn As Integer)
        ' A click on the current column flips between ascending and descending, and a new column
        ' always starts ascending. After FillAuditListView has set the order to None, a click on
        ' the same column falls to the Else and sorts ascending. A second click on it then sorts
        ' descending.
        If parColumn = parSorter.SortColumn Then
            If parSorter.Order = Windows.Forms.SortOrder.Ascending Then
                parSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                parSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            parSorter.SortColumn = parColumn
            parSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        parList.Sort()
    End Sub

End Class
