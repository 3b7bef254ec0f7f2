Partial Class DB_Parameters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both tables live in the workstation's local database, as MainWindow reads them. The check
    ''' boxes and radio buttons mirror the bound row; the hidden lbl*Data labels carry its flags
    ''' (a check box sets its label too, since the labels are written back on Apply).
    ''' </summary>
    Private Sub DB_Parameters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        ' NoEvents stays True until every control below has been set from the rows. While it is
        ' True, the CheckedChanged handlers skip their writes, so loading leaves the rows
        ' unchanged. SubFormLoading is held over the same span.
        SubFormLoading = True
        NoEvents = True
        OleDbConnection1.ConnectionString = SetConnectionString("MDE", "", "USELOCAL", False)
        Try
            ' The Finally block closes the connection whether Open fails, either Fill fails or
            ' nothing fails. After a failure the tables may be empty, and the Count checks below
            ' then leave the controls as the designer set them.
            OleDbConnection1.Open()
            DS_tbl_DB_PARAMETERS1.Clear()
            DA_tbl_DB_PARAMETERS.Fill(DS_tbl_DB_PARAMETERS1)
            DS_tbl_DEFAULT_SETTINGS1.Clear()
            DA_tbl_DEFAULT_SETTINGS.Fill(DS_tbl_DEFAULT_SETTINGS1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the message box is up, and they are lowered
            ' as soon as it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        ' CurDir gives the process's current directory, which need not be the folder the
        ' executable runs from.
        lblDBAppLocation.Text = CurDir().ToString
        If NotExpired Then
            lblExpiration.Text = "Expires: " & ExpirationDate.ToShortDateString
        Else
            lblExpiration.Text = "The database key is not valid or has expired."
        End If

        ' Every read and write on this form uses row 0 of each table only. Any further rows are
        ' ignored.
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then
            With DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0)
                chkUseNetwork.Checked = .USE_NETWORK
                chkUseSQL.Checked = .USE_SQL
                chkLinkedFiles.Checked = .USE_NETWORK_LF
                chkShowHelp.Checked = .SHOW_HELP
            End With
        End If
        If DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS.Count > 0 Then
            With DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0)
                ' Any value other than 1 or 2 selects All. For example, a stored 5 shows All but
                ' stays 5 in the row until a dispatch button is clicked, because NoEvents blocks
                ' the write here.
                Select Case .DEFAULT_DSP_VIEW
                    Case 1
                        DEFradDispatchActive.Checked = True
                    Case 2
                        DEFradDispatchComplete.Checked = True
                    Case Else
                        DEFradDispatchAll.Checked = True
                End Select
                If .DEFAULT_MAP_USE_LOCAL Then
                    DEFradMappingLocal.Checked = True
                Else
                    DEFradMappingInternet.Checked = True
                End If
                ' The local pair is set from the stored flag even when Internet is chosen;
                ' SetEnabled then greys it out.
                If .DEFAULT_MAP_USE_MAPPOINT Then
                    DEFradMappingLocalMP.Checked = True
                Else
                    DEFradMappingLocalST.Checked = True
                End If
            End With
        End If
        ' SetEnabled can run while NoEvents is still True because it changes only Enabled states
        ' and writes no data.
        SetEnabled()
        NoEvents = False
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' A location box and its Browse button are open only while their check box is set; the next
    ''' number and bypass of each invoice type only while its auto-numbering is on.
    ''' </summary>
    Private Sub SetEnabled()
        txtNetworkLocation.Enabled = chkUseNetwork.Checked
        btnBrowse1.Enabled = chkUseNetwork.Checked
        txtSQLServerName.Enabled = chkUseSQL.Checked
        txtSQLWorkstationName.Enabled = chkUseSQL.Checked
        txtLinkedFiles.Enabled = chkLinkedFiles.Checked
        btnBrowse2.Enabled = chkLinkedFiles.Checked
        DEFtxtNextAutoDSP.Enabled = DEFchkAutoDSP.Checked
        DEFchkBypassDSP.Enabled = DEFchkAutoDSP.Checked
        DEFtxtNextAutoIMP.Enabled = DEFchkAutoIMP.Checked
        DEFchkBypassIMP.Enabled = DEFchkAutoIMP.Checked
        DEFtxtNextAutoTRN.Enabled = DEFchkAutoTRN.Checked
        DEFchkBypassTRN.Enabled = DEFchkAutoTRN.Checked
        ' The two local buttons follow the DEFradMappingLocal button's current state, not the
        ' stored flag, so they open and close as soon as the user switches source.
        DEFradMappingLocalMP.Enabled = DEFradMappingLocal.Checked
        DEFradMappingLocalST.Enabled = DEFradMappingLocal.Checked
    End Sub

#Region "Key Code and Network Settings"
    Private Sub chkUseNetwork_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseNetwork.CheckedChanged
        ' The row write is guarded by Count, but the label and the enabled states still update
        ' when no row was loaded.
        If NoEvents Then Exit Sub
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).USE_NETWORK = chkUseNetwork.Checked
        lblUseNetworkData.Text = chkUseNetwork.Checked.ToString
        SetEnabled()
    End Sub

    Private Sub chkUseSQL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseSQL.CheckedChanged
        If NoEvents Then Exit Sub
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).USE_SQL = chkUseSQL.Checked
        lblDataUseSQL.Text = chkUseSQL.Checked.ToString
        SetEnabled()
    End Sub

    Private Sub chkLinkedFiles_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLinkedFiles.CheckedChanged
        If NoEvents Then Exit Sub
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).USE_NETWORK_LF = chkLinkedFiles.Checked
        lblDataUseNetworkLF.Text = chkLinkedFiles.Checked.ToString
        SetEnabled()
    End Sub

    Private Sub chkShowHelp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowHelp.CheckedChanged
        If NoEvents Then Exit Sub
        ' No control depends on this box, so SetEnabled is not called.
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = chkShowHelp.Checked
        lblShowHelp.Text = chkShowHelp.Checked.ToString
    End Sub

    Private Sub btnBrowse1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse1.Click
        BrowseFolder(txtNetworkLocation)
    End Sub

    Private Sub btnBrowse2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse2.Click
        BrowseFolder(txtLinkedFiles)
    End Sub

    Private Sub BrowseFolder(ByVal parBox As System.Windows.Forms.TextBox)
        Using fbd As New System.Windows.Forms.FolderBrowserDialog
            fbd.SelectedPath = parBox.Text
            If fbd.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                parBox.Text = fbd.SelectedPath
                ' Setting Text in code does not reach the bound column until validation.
                ' WriteValue pushes the chosen path now, so Apply's GetChanges sees it. The box
                ' must carry a Text binding.
                parBox.DataBindings("Text").WriteValue()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The program's own check decides; it shows its own message.
    ''' </summary>
    Private Sub btnValidateCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValidateCode.Click
        ' The result of CodeValidation is not used here, and nothing is written to the database by
        ' this button.
        CodeValidation(txtExpirationCode1.Text, txtExpirationCode2.Text, txtExpirationCode3.Text, txtExpirationCode4.Text, txtExpirationCode5.Text, PrimaryName, True)
    End Sub

    ''' <summary>
    ''' Asks the licence service for the current code (GetCurrentXCode writes the codes back only
    ''' when the service sends newer ones), then puts what it returns in the boxes for validation.
    ''' </summary>
    Private Sub btnGetNewCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetNewCode.Click
        ' The boxes are copied into locals first. GetCurrentXCode receives the locals, and the
        ' boxes keep the old codes for the comparison below.
        Dim x1 As String = txtExpirationCode1.Text
        Dim x2 As String = txtExpirationCode2.Text
        Dim x3 As String = txtExpirationCode3.Text
        Dim x4 As String = txtExpirationCode4.Text
        Dim x5 As String = txtExpirationCode5.Text
        Try
            Dim AzRequest As New TowAdminGlobal_NoObfuscate.AzureServices
            AzRequest.GetCurrentXCode(x1, x2, x3, x4, x5, PrimaryName, ExpirationDate)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Get New Code")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        ' Only codes 2, 3 and 5 are compared. If those three match the boxes, the user is told
        ' nothing is new, and codes 1 and 4 are not copied even if they differ. If the request
        ' failed before changing the locals, they still equal the boxes and this message appears.
        If x2 = txtExpirationCode2.Text And x3 = txtExpirationCode3.Text And x5 = txtExpirationCode5.Text Then
            MsgBox("No new code is available at this time.", MsgBoxStyle.OkOnly, "Tow Administrator Database Key")
        Else
            ' Filling the boxes only stages the codes. Apply runs CodeValidation on any changed
            ' code before anything is saved.
            txtExpirationCode1.Text = x1
            txtExpirationCode2.Text = x2
            txtExpirationCode3.Text = x3
            txtExpirationCode4.Text = x4
            txtExpirationCode5.Text = x5
        End If
    End Sub
#End Region

#Region "Default Settings"
    Private Sub DEFchkAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DEFchkAutoDSP.CheckedChanged, DEFchkAutoIMP.CheckedChanged, DEFchkAutoTRN.CheckedChanged
        If NoEvents Then Exit Sub
        ' This handler writes nothing to the row; it only updates which controls are enabled.
        SetEnabled()
    End Sub

    ''' <summary>
    ''' DEFAULT_DSP_VIEW: 0 all calls, 1 active, 2 completed (as MainWindow sets it).
    ''' </summary>
    Private Sub DEFradDispatch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DEFradDispatchAll.CheckedChanged, DEFradDispatchActive.CheckedChanged, DEFradDispatchComplete.CheckedChanged
        If NoEvents Then Exit Sub
        ' CheckedChanged fires for the button losing its check as well as the one gaining it, so
        ' each switch writes once. For example, going from Active to Complete fires Active
        ' (unchecked, skipped) and then Complete (checked, stores 2).
        If Not CType(sender, System.Windows.Forms.RadioButton).Checked Then Exit Sub
        If DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS.Count = 0 Then Exit Sub
        If DEFradDispatchActive.Checked Then
            DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW = 1
        ElseIf DEFradDispatchComplete.Checked Then
            DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW = 2
        Else
            DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_DSP_VIEW = 0
        End If
    End Sub

    Private Sub DEFradMapping_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DEFradMappingInternet.CheckedChanged, DEFradMappingLocal.CheckedChanged, DEFradMappingLocalMP.CheckedChanged, DEFradMappingLocalST.CheckedChanged
        If NoEvents Then Exit Sub
        If Not CType(sender, System.Windows.Forms.RadioButton).Checked Then Exit Sub
        ' Without a settings row the click changes neither data nor enabled states until another
        ' handler calls SetEnabled.
        If DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS.Count = 0 Then Exit Sub
        DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_MAP_USE_LOCAL = DEFradMappingLocal.Checked
        ' MapPoint is stored True only when Local and the MP button are both checked. Choosing
        ' Internet stores False for both flags, even though the MP button keeps its check on
        ' screen.
        DS_tbl_DEFAULT_SETTINGS1.tbl_DEFAULT_SETTINGS(0).DEFAULT_MAP_USE_MAPPOINT = DEFradMappingLocal.Checked And DEFradMappingLocalMP.Checked
        SetEnabled()
    End Sub
#End Region

#Region "Apply and Close"
    ''' <summary>
    ''' Saves both tables. Changed key codes are saved only when the program's CodeValidation
    ''' passes them for the primary company; otherwise nothing is saved.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            ' Validating writes each box into its column (Mono's EndCurrentEdit does not read them).
            Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None)
            Me.BindingContext(DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS").EndCurrentEdit()
            Me.BindingContext(DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS").EndCurrentEdit()

            ' Without a parameters row, the key check is skipped and Apply goes straight to
            ' saving.
            If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then
                Dim row As System.Data.DataRow = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0)
                Dim CodesChanged As Boolean = False
                ' Only a Modified row has an Original version to compare against. An Unchanged or
                ' Added row skips the loop, and its codes count as unchanged.
                If row.RowState = System.Data.DataRowState.Modified Then
                    For Each col As String In New String() {"EXPIRATION_CODE1", "EXPIRATION_CODE2", "EXPIRATION_CODE3", "EXPIRATION_CODE4", "EXPIRATION_CODE5"}
                        If row(col, System.Data.DataRowVersion.Original).ToString <> row(col).ToString Then CodesChanged = True
                    Next
                End If
                If CodesChanged Then
                    If CodeValidation(row("EXPIRATION_CODE1").ToString, row("EXPIRATION_CODE2").ToString, row("EXPIRATION_CODE3").ToString, row("EXPIRATION_CODE4").ToString, row("EXPIRATION_CODE5").ToString, PrimaryName, True) = False Then
                        ' Exit Sub still runs the Finally block; closing a connection that was
                        ' never opened does nothing. The form stays open, and every edit remains
                        ' in the datasets for another try.
                        Exit Sub
                    End If
                End If
            End If

            ' GetChanges returns Nothing when a dataset holds no edits, and the checks below then
            ' skip that table.
            Dim dsParams As DS_tbl_DB_PARAMETERS = DS_tbl_DB_PARAMETERS1.GetChanges()
            Dim dsDefaults As DS_tbl_DEFAULT_SETTINGS = DS_tbl_DEFAULT_SETTINGS1.GetChanges()
            OleDbConnection1.Open()
            If Not dsParams Is Nothing Then
                ' The adapter writes the changed copy. AcceptChanges on the form's own dataset
                ' then marks its rows Unchanged, so a second Apply would find nothing to save.
                DA_tbl_DB_PARAMETERS.Update(dsParams)
                DS_tbl_DB_PARAMETERS1.AcceptChanges()
            End If
            ' Parameters are saved before defaults. If the defaults update throws, the parameters
            ' are already written and accepted, the error is shown, and the form stays open.
            If Not dsDefaults Is Nothing Then
                DA_tbl_DEFAULT_SETTINGS.Update(dsDefaults)
                DS_tbl_DEFAULT_SETTINGS1.AcceptChanges()
            End If
            ' Close is reached only when validation passed and every Update call returned without
            ' an exception.
            Me.Close()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Update")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' Closes without writing anything; edits made on the form are not saved to the database.
        Me.Close()
    End Sub

    Private Sub DB_Parameters_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' SubFormLoading is left True after the form closes, the same state it held during load.
        SubFormLoading = True
    End Sub
#End Region

End Class
