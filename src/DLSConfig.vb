' Edits a single configuration record held in a typed DataSet that is filled and saved through an
' OLE DB data adapter. On load the table is filled, and if it has no rows a default row is
' inserted, saved and the form closes with DLSConfigReload set. Otherwise the checkbox states come
' from hidden label text, and four credential fields are decrypted through three layers before "."
' placeholders are blanked. Apply runs the reverse, filling blanks with "." and encrypting the
' same four fields, then writes dataset changes back. SubFormLoading is True during load so the
' checkbox handlers ignore the changes load makes.
Public Partial Class DLSConfig

    Private Sub DLSConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        ' Only the default-record path sets this to True, after the new row has been saved.
        DLSConfigReload = False
        Dim sFilter As New Text.StringBuilder
        Dim AddDef As Boolean = False
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        sFilter.Remove(0, sFilter.Length)
        Try
            OleDbConnection1.Open()
            ' A failed Fill is only logged and reported, so an empty table here leads on to the
            ' default-record path below.
            DA_DLSConfig.Fill(DS_DLSConfig1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load (0)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay raised only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
        ' The binding manager's Count is the table's row count, so zero rows means there is no
        ' configuration yet.
        If BindingContext(DS_DLSConfig1, "tbl_DLSCONFIG").Count > 0 Then
        Else
            AddDef = True
        End If
        If AddDef Then
            Try
                AddDefault()
                MsgBox("The default configuration to connect the Tow Administrator to Alletix servers has been entered. Alletix will provide you with your User Name, Client Code and Password when your Alletix account is created.", MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1, "Default Configuration Created")
                DLSConfigReload = True
                ' Close does not end this method, and AddDef is still True, so the checkbox and
                ' decrypt block below also runs on this path.
                Me.Close()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Load (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' If AddDefault rethrows, the form stays open and the block below still runs
                ' because AddDef remains True.
                MsgBox("Unable to create default record:" & vbCrLf & vbCrLf & ex.Message)
            End Try
        Else
            ' With an existing record, AddDef is set here, so the display block below runs in
            ' every case.
            AddDef = True
        End If
        If AddDef Then
            ' Only the exact text "True" checks the box; any other text leaves the checkbox and
            ' password box as the designer set them.
            If DLSlblDataSavePassword.Text = "True" Then
                DLSchkSavePassword.Checked = True
                DLStxtDataPassword.Enabled = True
            End If
            If DLSlblDataUseSK.Text = "True" Then
                DLSchkUseSocks.Checked = True
                DLStxtDataSKPassword.Enabled = True
                DLStxtDataSKLevel.Enabled = True
                DLStxtDataSKServer.Enabled = True
                DLStxtDataSKUser.Enabled = True
            End If
            ' Decryption runs before NoPeriods because placeholders are stored encrypted. A stored
            ' triple-encrypted "." becomes "." here and is then blanked.
            DecryptText()
            NoPeriods()
        End If
        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' The credential-like columns get "." passed three times through SecurityEncryptText, the same
    ''' form NoNulls and EncryptText give an empty field. This lets DecryptText and NoPeriods show
    ''' them blank.
    ''' </summary>
    Private Sub AddDefault()
        AppendSB("Adding Default DLS Configuration Record. Please enter the correct data.")
        Dim DR_tbl_DLSCONFIG As DS_DLSConfig.tbl_DLSCONFIGRow
        Dim DRC_DLSConfig As BindingManagerBase
        'set record data
        DS_DLSConfig1.tbl_DLSCONFIG.Addtbl_DLSCONFIGRow(SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("."))), "www.ellatro.com", ".", _
                                                       False, SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("."))), 10098, _
                                                       False, ".", SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("."))), _
                                                       0, ".", ".", 90000, _
                                                       SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("."))), False)
        'turn changes into real data
        DRC_DLSConfig = BindingContext(DS_DLSConfig1, "tbl_DLSCONFIG")
        ' Pending binding edits are committed into the row so that GetChanges sees them.
        DRC_DLSConfig.EndCurrentEdit()
        Dim myChanges As New DS_DLSConfig
        ' GetChanges returns Nothing when no row changed, which replaces the New instance created
        ' above.
        myChanges = DS_DLSConfig1.GetChanges
        'post changes to database
        If myChanges IsNot Nothing Then
            Try
                OleDbConnection1.Open()
                DA_DLSConfig.Update(myChanges)
                ' Merging and accepting marks the rows unchanged, so a later Apply does not send
                ' the same insert again.
                DS_DLSConfig1.Merge(myChanges)
                DS_DLSConfig1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": AddDefault")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' The exception is rethrown to Load, which logs it again as "Load (2)" and shows a
                ' message.
                Throw (ex)
            Finally
                OleDbConnection1.Close()
                myChanges = Nothing
            End Try
        End If
        ' This line is reached only when the save did not throw.
        AppendSB("Default record created.")
    End Sub

    Private Sub NoNulls()
        Dim bTemp As Boolean = NoEvents
        ' NoEvents is saved here and restored at the end, so a caller's setting is kept.
        NoEvents = True
        If DLSlblDataSavePassword.Text = "" Then DLSlblDataSavePassword.Text = "False"
        If DLSlblDataUseSK.Text = "" Then DLSlblDataUseSK.Text = "False"
        If DLStxtDataUserName.Text = "" Then DLStxtDataUserName.Text = "."
        ' The four credential fields get "." before EncryptText, so an empty password is stored as
        ' "." encrypted three times rather than as an empty string.
        If DLStxtDataPassword.Text = "" Then DLStxtDataPassword.Text = "."
        If DLStxtDataClientCode.Text = "" Then DLStxtDataClientCode.Text = "."
        If DLStxtDataSKPassword.Text = "" Then DLStxtDataSKPassword.Text = "."
        EncryptText()
        ' These fields get their "." after encryption, so it is stored as plain text.
        If DLStxtDataHostName.Text = "" Then DLStxtDataHostName.Text = "."
        If DLStxtDataIPAddress.Text = "" Then DLStxtDataIPAddress.Text = "."
        If DLStxtDataPort.Text = "" Then DLStxtDataPort.Text = "."
        If DLStxtDataSKLevel.Text = "" Then DLStxtDataSKLevel.Text = "."
        If DLStxtDataSKServer.Text = "" Then DLStxtDataSKServer.Text = "."
        If DLStxtDataSKUser.Text = "" Then DLStxtDataSKUser.Text = "."
        If DLStxtDataTimeout.Text = "" Then DLStxtDataTimeout.Text = "."
        NoEvents = bTemp
    End Sub

    Private Sub NoPeriods()
        ' Reverses NoNulls for display: a field whose whole text is "." shows as empty.
        If DLStxtDataClientCode.Text = "." Then DLStxtDataClientCode.Text = ""
        If DLStxtDataHostName.Text = "." Then DLStxtDataHostName.Text = ""
        If DLStxtDataIPAddress.Text = "." Then DLStxtDataIPAddress.Text = ""
        If DLStxtDataPassword.Text = "." Then DLStxtDataPassword.Text = ""
        If DLStxtDataPort.Text = "." Then DLStxtDataPort.Text = ""
        If DLStxtDataSKLevel.Text = "." Then DLStxtDataSKLevel.Text = ""
        If DLStxtDataSKPassword.Text = "." Then DLStxtDataSKPassword.Text = ""
        If DLStxtDataSKServer.Text = "." Then DLStxtDataSKServer.Text = ""
        If DLStxtDataSKUser.Text = "." Then DLStxtDataSKUser.Text = ""
        If DLStxtDataTimeout.Text = "." Then DLStxtDataTimeout.Text = ""
        If DLStxtDataUserName.Text = "." Then DLStxtDataUserName.Text = ""
    End Sub

    Private Sub EncryptText()
        ' Each field goes through three encryption calls, matching the three decryption calls in
        ' DecryptText. A value encrypted twice before saving would not come back as plain text on
        ' the next load.
        DLStxtDataUserName.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(DLStxtDataUserName.Text)))
        DLStxtDataClientCode.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(DLStxtDataClientCode.Text)))
        DLStxtDataPassword.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(DLStxtDataPassword.Text)))
        DLStxtDataSKPassword.Text = SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(DLStxtDataSKPassword.Text)))
    End Sub

    Private Sub DecryptText()
        DLStxtDataUserName.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLStxtDataUserName.Text)))
        DLStxtDataClientCode.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLStxtDataClientCode.Text)))
        DLStxtDataPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLStxtDataPassword.Text)))
        DLStxtDataSKPassword.Text = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLStxtDataSKPassword.Text)))
    End Sub

    Private Sub DLSbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DLSbtnCancel.Click
        Dim DRC_DLSConfig As BindingManagerBase
        DRC_DLSConfig = BindingContext(DS_DLSConfig1, "tbl_DLSCONFIG")
        ' Only binding edits on the current row are discarded. Nothing is written to the database.
        DRC_DLSConfig.CancelCurrentEdit()
        Me.Close()
    End Sub

    Private Sub DLSbtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DLSbtnApply.Click
        ' NoNulls must run before EndCurrentEdit, so that the placeholder and encrypted text are
        ' what get pushed into the row.
        NoNulls()
        Dim DRC_DLSConfig As BindingManagerBase
        DRC_DLSConfig = BindingContext(DS_DLSConfig1, "tbl_DLSCONFIG")
        DRC_DLSConfig.EndCurrentEdit()
        Dim myChanges As New DS_DLSConfig
        myChanges = DS_DLSConfig1.GetChanges
        If myChanges IsNot Nothing Then
            Try
                OleDbConnection1.Open()
                DA_DLSConfig.Update(myChanges)
                DS_DLSConfig1.Merge(myChanges)
                DS_DLSConfig1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": DLS Apply")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ' A failed save rethrows out of the click handler, so the form does not reach
                ' Close.
                Throw (ex)
            Finally
                OleDbConnection1.Close()
                myChanges = Nothing
            End Try
        End If
        ' The form also closes here when nothing changed and no save was attempted.
        Me.Close()
    End Sub

    Private Sub DLSchkSavePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DLSchkSavePassword.CheckedChanged
        ' The guard keeps load from clearing the password while it sets the checkbox from the
        ' label.
        If SubFormLoading = True Then Exit Sub
        If DLSchkSavePassword.Checked = True Then
            DLStxtDataPassword.Enabled = True
            DLSlblDataSavePassword.Text = "True"
        Else
            DLStxtDataPassword.Enabled = False
            DLSlblDataSavePassword.Text = "False"
            ' The cleared password is saved as encrypted "." on the next Apply, because NoNulls
            ' fills the blank first.
            DLStxtDataPassword.Text = ""
        End If
    End Sub

    Private Sub DLSchkUseSocks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DLSchkUseSocks.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If DLSchkUseSocks.Checked = True Then
            DLStxtDataSKPassword.Enabled = True
            DLStxtDataSKLevel.Enabled = True
            DLStxtDataSKServer.Enabled = True
            DLStxtDataSKUser.Enabled = True
            DLSlblDataUseSK.Text = "True"
        Else
            DLStxtDataSKPassword.Enabled = False
            DLStxtDataSKLevel.Enabled = False
            DLStxtDataSKServer.Enabled = False
            DLStxtDataSKUser.Enabled = False
            DLSlblDataUseSK.Text = "False"
            ' Only the socks password is cleared. The level, server and user values are kept but
            ' disabled.
            DLStxtDataSKPassword.Text = ""
        End If
    End Sub
End Class
