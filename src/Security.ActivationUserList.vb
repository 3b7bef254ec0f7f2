' Runs the security screen's load checks, turns security on or off for the ADMIN row, and fills
' the user list with an optional CSV export. On load, the form logs the visit and starts a notice
' worker. It then loads the active ADMIN row with selector 1 and the signed-in alias with selector
' 2, and runs three checks in order: ConfirmSecurityActivate, VerifyPassword and
' VerifyPermissions. The checks share boolVerify, and if any check clears it the form closes.
' ActivationChange reloads every row, calls CreateAdmin when no admin alias is found, then flips
' the admin row's activation, saves it and refreshes the list. FillListView moves the binding
' position row by row and reads the lblSEC labels after each move, so it relies on those labels
' tracking the current row of DS_tbl_SECURITY1.
Imports System.Data.OleDb

Partial Public Class Security
    Inherits System.Windows.Forms.Form

    Private Sub Security_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Stays False unless the active-security branch below reads an advanced admin row. It
        ' alone decides whether SetAdvanced(True) runs later.
        Dim boolAdvanced As Boolean

        ' Held True for the whole load and cleared at the end. Me.Close does not return, so even a
        ' failed check still reaches the company-info check and the reset.
        TowAdminGlobal.SubFormLoading = True

        TowAdminGlobal.AppendSB("SecurityView: " & TowAdminGlobal.Security_Alias)
        TowAdminGlobal.AppendSecurity("SecurityView: " & TowAdminGlobal.Security_Alias)
        TowAdminGlobal.LogGSB()

        ' The notice text and subject are filled before the ClassResourceThreads worker is started
        ' below.
        TowAdminGlobal.GlobalSecSB.Append(TowAdminGlobal.Security_Alias & " has accessed the Tow Administrator Security screen. Their current Administrative access level is: " & TowAdminGlobal.Security_Security.ToString)
        TowAdminGlobal.GlobalSecSubject = "TA Security Log - Access Tow Administrator Security Screen"

        ' The worker is constructed and started in one statement, and no reference to it is kept.
        Call New ClassResourceThreads(19, "SECURITY", #1/1/1901#).Start()

        ' Starts True. Every later step tests it, so once a check clears it the remaining checks,
        ' the control setup and the employee load are all skipped.
        Dim boolVerify As System.Boolean = True

        ' For one specific company name, advanced security is forced on and the three controls are
        ' locked. Later branches can still change the Checked values, for example when no rows are
        ' found.
        If TowAdminCo.CompanyName1 = "CITY OF ALRODEX, TOWING OPERATIONS" Then
            radAdvanced.Checked = True
            chkEnableSecurity.Checked = True

            chkEnableSecurity.Enabled = False
            radBasic.Enabled = False
            radAdvanced.Enabled = False
        End If

        ' The connection string must be set before any Load_ call, because every query below uses
        ' OleDbConnection1.
        OleDbConnection1.ConnectionString = SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, False)

        ' Aliases are stored encrypted, so the filter compares against "ADMIN" passed three times
        ' through SecurityEncryptText. MDE and Access builds use the TRUE literal for the active
        ' flag, while SQL uses 1.
        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                Load_tbl_SECURITY(" WHERE (SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "') AND (SECURITY_ACTIVATE = TRUE)", 1)
            Case "SQL"
                Load_tbl_SECURITY(" WHERE (SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "') AND (SECURITY_ACTIVATE = 1)", 1)
            Case Else
                'MS Access - Should default here for other options
                Load_tbl_SECURITY(" WHERE (SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "') AND (SECURITY_ACTIVATE = TRUE)", 1)
        End Select
        ' Selector 2 loads the signed-in user's row by encrypted alias, without an activation
        ' filter.
        Load_tbl_SECURITY(" WHERE (SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(TowAdminGlobal.Security_Alias))) & "')", 2)

        Dim iCount As Integer = 0
        Dim iCurrent As Integer = 0

        ' With a count of zero, the password and permission checks are skipped, and the form falls
        ' to the branch that unchecks security and disables editing.
        iCount = Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count

        If iCount > 0 Then
            ' Position 0 makes the bound labels read the first row before the checks inspect them.
            Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position = iCurrent
        End If

        ' boolVerify is always True at this point, so ConfirmSecurityActivate runs every time,
        ' even when iCount is 0.
        If boolVerify = True Then
            ConfirmSecurityActivate(iCount, boolVerify)
        End If

        If iCount > 0 And boolVerify = True Then
            VerifyPassword(boolVerify)
        End If

        If iCount > 0 And boolVerify = True Then
            VerifyPermissions(boolVerify)
        End If

        ' Three outcomes are possible. With no rows, or a row whose activation label reads
        ' "False", security is shown off and editing is disabled. Otherwise security is shown on,
        ' the mode radio follows lblSECAdvanced, and the list is filled.
        If boolVerify = True Then
            If iCount < 1 Then
                chkEnableSecurity.Checked = False
                radAdvanced.Enabled = False
                radBasic.Enabled = False
                btnAdd.Enabled = False
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            ElseIf lblSECActivate.Text = "False" Then
                chkEnableSecurity.Checked = False
                radAdvanced.Enabled = False
                radBasic.Enabled = False
                btnAdd.Enabled = False
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            Else
                chkEnableSecurity.Checked = True

                ' Only the exact text "True" selects advanced mode. An empty label or any other
                ' text selects basic mode.
                If lblSECAdvanced.Text = "True" Then
                    boolAdvanced = True
                    radAdvanced.Checked = True
                Else
                    boolAdvanced = False
                    radBasic.Checked = True
                End If

                FillListView()
            End If

            ' Employees load whenever verification passed, whichever of the three branches ran.
            Load_tbl_EMPLOYEE()
        End If

        If boolVerify = True Then
            ' When security is active but the signed-in user lacks security access, every editing
            ' control is locked, regardless of what the branch above enabled.
            If TowAdminGlobal.Security_Activate = True Then
                If TowAdminGlobal.Security_Security = False Then
                    chkEnableSecurity.Enabled = False
                    btnAdd.Enabled = False
                    btnDelete.Enabled = False
                    btnEdit.Enabled = False
                    radAdvanced.Enabled = False
                    radBasic.Enabled = False
                End If
                ' The reset button appears only for one specific alias.
                If TowAdminGlobal.Security_Alias = "TALVETIA" Then btnResetAdmin.Visible = True

                If boolAdvanced = True Then
                    SetAdvanced(True)
                End If
            End If
        Else
            Me.Close()
        End If

        ' The company row is looked up by name, passed through SQLStringPrepSQL before quoting.
        ' Any return value other than 1 is treated as a failure and closes the form.
        If Load_tbl_COMPANY_INFO(" WHERE COMPANY_NAME = '" & TowAdminGlobal.SQLStringPrepSQL(TowAdminCo.CompanyName1) & "'") <> 1 Then
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load")
            TowAdminGlobal.AppendSB("Failed to Load Company Information")
            TowAdminGlobal.LogGSB()
            ' Both pause flags are raised around the message box and lowered after it. Every error
            ' path in this class uses the same pattern.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("There was an error loading your Company Information, please try again or contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Load Company Info Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
            Me.Close()
        End If

        TowAdminGlobal.SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Applies the current chkEnableSecurity state to the ADMIN row. It first makes sure an admin
    ''' exists, then saves the new activation value, logs it, and rebuilds or clears the user list
    ''' to match.
    ''' </summary>
    Private Sub ActivationChange()
        Dim iCount As Integer = 0
        Dim iCurrent As Integer = 0
        Dim boolNewAdmin As Boolean
        Dim boolAboard As Boolean

        ' The dataset is cleared so that the unfiltered load holds only fresh rows. All three
        ' database types pass the same empty filter.
        DS_tbl_SECURITY1.Clear()

        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                Load_tbl_SECURITY("", 1)
            Case "SQL"
                Load_tbl_SECURITY("", 1)
            Case Else
                'MS Access - Should default here for other options
                Load_tbl_SECURITY("", 1)
        End Select

        ' Setting the position before reading the count is harmless on an empty table; the count
        ' decides the branch below.
        Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position = iCurrent
        iCount = Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count

        Try

            ' An admin counts as present under three stored forms: plain "ADMIN", encrypted
            ' "ADMIN" and encrypted "Admin". A match on any of them means no admin is created.
            If iCount > 0 Then
                If DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = 'ADMIN'").Length > 0 Then
                    boolNewAdmin = False
                ElseIf DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "'").Length > 0 Then
                    boolNewAdmin = False
                ElseIf DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("Admin"))) & "'").Length > 0 Then
                    boolNewAdmin = False
                Else
                    boolNewAdmin = True
                End If
            Else
                boolNewAdmin = True
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": ActivationChange (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        If boolNewAdmin = True Then
            ' boolAboard starts False. If it is still False after CreateAdmin, the checkbox is
            ' unchecked and nothing is saved.
            CreateAdmin(boolAboard, False)
        Else
            boolAboard = True
        End If

        If boolAboard = True Then
            Try

                ' Reloads only the ADMIN row. The code below reads tbl_SECURITY(0) and the lblSEC
                ' labels as that admin row.
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        Load_tbl_SECURITY(" WHERE SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "'", 1)
                    Case "SQL"
                        Load_tbl_SECURITY(" WHERE SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "'", 1)
                    Case Else
                        'MS Access - Should default here for other options
                        Load_tbl_SECURITY(" WHERE SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "'", 1)
                End Select

                ' Enable path: marks the row active, sends the notice, records the old and new
                ' values, saves, then rebuilds the list and unlocks editing.
                If chkEnableSecurity.Checked = True Then
                    TowAdminGlobal.AppendSB("EnableSecurity: " & TowAdminGlobal.Security_Alias)
                    TowAdminGlobal.AppendSecurity("EnableSecurity: " & TowAdminGlobal.Security_Alias)
                    lblSECActivate.Text = "True"

                    TowAdminGlobal.GlobalSecSB.Append(TowAdminGlobal.Security_Alias & " has ACTIVATED Tow Administrator Security. Their current Administrative access level is: " & TowAdminGlobal.Security_Security.ToString)
                    TowAdminGlobal.GlobalSecSubject = "TA Security Log - Tow Administrator Security Activation Change"

                    Call New ClassResourceThreads(19, "SECURITY", #1/1/1901#).Start()

                    ' The log entry records the new value "TRUE" and the old value "FALSE" for
                    ' SECURITY_ACTIVATE.
                    GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_ACTIVATE", "TRUE", "FALSE", "tbl_SECURITY", TowAdminGlobal.Security_Alias)

                    ' The save must come before FillListView, because FillListView clears and
                    ' reloads the dataset and would discard an unsaved label change.
                    Save_tbl_SECURITY()

                    ' Captured now because FillListView moves the binding position, after which
                    ' lblSECAdvanced no longer shows the admin row.
                    Dim strAdminAdvanced As String = lblSECAdvanced.Text
                    ' These values are taken from the admin row by decrypting each label three
                    ' times. The password is kept in its stored form.
                    Security_Alias = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECAlias.Text)))
                    Security_First = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECFirst.Text)))
                    Security_Last = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLast.Text)))
                    Security_Password = DS_tbl_SECURITY1.tbl_SECURITY(0).SECURITY_PASSWORD

                    FillListView()

                    btnAdd.Enabled = True
                    btnEdit.Enabled = True
                    btnDelete.Enabled = True
                    radAdvanced.Enabled = True
                    radBasic.Enabled = True
                    ' NoEvents is raised only while the radios are set from code, and lowered
                    ' right after SetAdvanced runs.
                    NoEvents = True
                    If strAdminAdvanced = "True" Then
                        radAdvanced.Checked = True
                        SetAdvanced(True)
                    Else
                        radBasic.Checked = True
                        SetAdvanced(False)
                    End If
                    NoEvents = False

                    Security_Activate = True

                Else
                    ' Disable path: mirrors the enable path, but clears the list instead of
                    ' refilling it and unchecks both radios.
                    TowAdminGlobal.AppendSB("DisableSecurity: " & TowAdminGlobal.Security_Alias)
                    TowAdminGlobal.AppendSecurity("DisableSecurity: " & TowAdminGlobal.Security_Alias)
                    lblSECActivate.Text = "False"

                    TowAdminGlobal.GlobalSecSB.Append(TowAdminGlobal.Security_Alias & " has DEACTIVATED Tow Administrator Security. Their current Administrative access level is: " & TowAdminGlobal.Security_Security.ToString)
                    TowAdminGlobal.GlobalSecSubject = "TA Security Log - Tow Administrator Security Activation Change"

                    Call New ClassResourceThreads(19, "SECURITY", #1/1/1901#).Start()

                    ' Records the reverse change, with new value "FALSE" and old value "TRUE".
                    GlobalAdd_tbl_SECLOG(TowAdminGlobal.Security_Alias, Now.ToString, "SECURITY_ACTIVATE", "FALSE", "TRUE", "tbl_SECURITY", TowAdminGlobal.Security_Alias)

                    Save_tbl_SECURITY()
                    lvwViewUsers.Items.Clear()

                    btnAdd.Enabled = False
                    btnEdit.Enabled = False
                    btnDelete.Enabled = False
                    radAdvanced.Enabled = False
                    radBasic.Enabled = False
                    NoEvents = True
                    radAdvanced.Checked = False
                    radBasic.Checked = False
                    NoEvents = False

                    Security_Activate = False

                End If
                ' One LogGSB call writes out the entries appended by whichever branch ran.
                TowAdminGlobal.LogGSB()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": ActivationChange (2)")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        Else
            ' Reached only when no admin was found and none was created, so security cannot stay
            ' checked.
            chkEnableSecurity.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds lvwViewUsers and AUDcboSearchUser from every security row. When SecExportList is
    ''' set, it also writes the same rows to SEC.csv, and the flag is reset whether or not the fill
    ''' succeeds.
    ''' </summary>
    Private Sub FillListView()
        WorkingBit = True
        ' A nesting counter. Only the outermost call, when TowAdminGlobal.XProcessCount is at most
        ' 1, starts the progress display. The end of the method decrements the counter and clears
        ' WorkingBit only when it reaches zero.
        XProcessCount += 1

        Dim ProgressLV As New ClassXProcessing(10)
        If Not TowAdminGlobal.XProcessCount > 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            ProgressLV.Start()
        End If

        Dim sb As New System.Text.StringBuilder

        ' Clears the dataset before the ordered reload. The sort is on the stored encrypted alias,
        ' so the displayed order need not be alphabetical by plain alias.
        DS_tbl_SECURITY1.Clear()

        AppendSB("Executing query, one moment please...")

        Select Case TowAdminGlobal.SQL_DatabaseType
            Case "MDE"
                Load_tbl_SECURITY(" ORDER BY SECURITY_ALIAS", 1)
            Case "SQL"
                Load_tbl_SECURITY(" ORDER BY SECURITY_ALIAS", 1)
            Case Else
                'MS Access - Should default here for other options
                Load_tbl_SECURITY(" ORDER BY SECURITY_ALIAS", 1)
        End Select
        Try

            ' The header has 19 columns, in the same order as the per-row appends below. The list
            ' has one more column, the expiration date, which the CSV leaves out.
            If SecExportList = True Then

                sb.Insert(0, "UserAlias")
                sb.Append(",")
                sb.Append("First")
                sb.Append(",")
                sb.Append("Last")
                sb.Append(",")
                sb.Append("AdvEditLevel")
                sb.Append(",")
                sb.Append("SecurityAccess")
                sb.Append(",")
                sb.Append("PrintAccess")
                sb.Append(",")
                sb.Append("ImpoundAdd")
                sb.Append(",")
                sb.Append("ImpoundEdit")
                sb.Append(",")
                sb.Append("ImpoundDelete")
                sb.Append(",")
                sb.Append("TransportAdd")
                sb.Append(",")
                sb.Append("TransportEdit")
                sb.Append(",")
                sb.Append("TransportDelete")
                sb.Append(",")
                sb.Append("DispatchAdd")
                sb.Append(",")
                sb.Append("DispatchEdit")
                sb.Append(",")
                sb.Append("DispatchDelete")
                sb.Append(",")
                sb.Append("ConfigAdd")
                sb.Append(",")
                sb.Append("ConfigEdit")
                sb.Append(",")
                sb.Append("ConfigDelete")
                sb.Append(",")
                sb.Append("FinancialAccess")
                sb.Append(vbCrLf)
            End If

            Dim iTotalCount As Integer = 0
            Dim iCurrentRecord As Integer = 0

            ' Position 0 makes the labels read the first row. The progress maximum is the count
            ' plus one; for example, 5 rows give a maximum of 6, and progress ends at 5.
            Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position = iCurrentRecord
            iTotalCount = Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Count

            TowAdminGlobal.SplashProgress = 1
            TowAdminGlobal.SplashProgressMax = iTotalCount + 1

            Dim strAlias As String = Nothing
            Dim strAccessConfigAdd As String = Nothing
            Dim strAccessConfigDelete As String = Nothing
            Dim strAccessConfigEdit As String = Nothing
            Dim strAccessDispatchAdd As String = Nothing
            Dim strAccessDispatchDelete As String = Nothing
            Dim strAccessDispatchEdit As String = Nothing
            Dim strAccessFinancial As String = Nothing
            Dim strAccessFirst As String = Nothing
            Dim strAccessImpoundAdd As String = Nothing
            Dim strAccessImpoundDelete As String = Nothing
            Dim strAccessImpoundEdit As String = Nothing
            Dim strAccessLast As String = Nothing
            Dim strAccessPassword As String = Nothing
            Dim strAccessPrint As String = Nothing
            Dim strAccessSecurity As String = Nothing
            Dim strAccessTransportAdd As String = Nothing
            Dim strAccessTransportDelete As String = Nothing
            Dim strAccessTransportEdit As String = Nothing
            Dim strAccessAdvanced As String = Nothing

            AUDcboSearchUser.Items.Clear()

            ' The sorter is turned off before the list is cleared, so new items stay in query
            ' order, and each item's index matches iCurrentRecord.
            lvwColumnSorterUSER.Order = SortOrder.None
            lvwViewUsers.Sort()
            lvwViewUsers.Items.Clear()

            AppendSB("Loading records...")
            While iCurrentRecord < iTotalCount
                ' Each empty label gets a placeholder: "Unknown" for the alias and "False" for
                ' every other field, including the first and last names. Non-empty names, alias
                ' and password are decrypted three times; permission flags are used as stored.
                If lblSECAlias.Text = "" Then
                    strAlias = "Unknown"
                Else
                    strAlias = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECAlias.Text)))
                End If
                If lblSECConfigAdd.Text = "" Then
                    strAccessConfigAdd = "False"
                Else
                    strAccessConfigAdd = lblSECConfigAdd.Text
                End If
                If lblSECConfigDelete.Text = "" Then
                    strAccessConfigDelete = "False"
                Else
                    strAccessConfigDelete = lblSECConfigDelete.Text
                End If
                If lblSECConfigEdit.Text = "" Then
                    strAccessConfigEdit = "False"
                Else
                    strAccessConfigEdit = lblSECConfigEdit.Text
                End If
                If lblSECDispatchAdd.Text = "" Then
                    strAccessDispatchAdd = "False"
                Else
                    strAccessDispatchAdd = lblSECDispatchAdd.Text
                End If
                If lblSECDispatchDelete.Text = "" Then
                    strAccessDispatchDelete = "False"
                Else
                    strAccessDispatchDelete = lblSECDispatchDelete.Text
                End If
                If lblSECDispatchEdit.Text = "" Then
                    strAccessDispatchEdit = "False"
                Else
                    strAccessDispatchEdit = lblSECDispatchEdit.Text
                End If
                If lblSECFinancial.Text = "" Then
                    strAccessFinancial = "False"
                Else
                    strAccessFinancial = lblSECFinancial.Text
                End If
                If lblSECFirst.Text = "" Then
                    strAccessFirst = "False"
                Else
                    strAccessFirst = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECFirst.Text)))
                End If
                If lblSECImpoundAdd.Text = "" Then
                    strAccessImpoundAdd = "False"
                Else
                    strAccessImpoundAdd = lblSECImpoundAdd.Text
                End If
                If lblSECImpoundDelete.Text = "" Then
                    strAccessImpoundDelete = "False"
                Else
                    strAccessImpoundDelete = lblSECImpoundDelete.Text
                End If
                If lblSECImpoundEdit.Text = "" Then
                    strAccessImpoundEdit = "False"
                Else
                    strAccessImpoundEdit = lblSECImpoundEdit.Text
                End If
                If lblSECLast.Text = "" Then
                    strAccessLast = "False"
                Else
                    strAccessLast = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLast.Text)))
                End If
                If lblSECPassword.Text = "" Then
                    strAccessPassword = "False"
                Else
                    strAccessPassword = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECPassword.Text)))
                End If
                If lblSECPrint.Text = "" Then
                    strAccessPrint = "False"
                Else
                    strAccessPrint = lblSECPrint.Text
                End If
                If lblSECSecurity.Text = "" Then
                    strAccessSecurity = "False"
                Else
                    strAccessSecurity = lblSECSecurity.Text
                End If
                If lblSECTransportAdd.Text = "" Then
                    strAccessTransportAdd = "False"
                Else
                    strAccessTransportAdd = lblSECTransportAdd.Text
                End If
                If lblSECTransportDelete.Text = "" Then
                    strAccessTransportDelete = "False"
                Else
                    strAccessTransportDelete = lblSECTransportDelete.Text
                End If
                If lblSECTransportEdit.Text = "" Then
                    strAccessTransportEdit = "False"
                Else
                    strAccessTransportEdit = lblSECTransportEdit.Text
                End If

                ' Emptiness is tested on lblSECAdvanced, but the value shown is lblSECLevel
                ' decrypted three times.
                If lblSECAdvanced.Text = "" Then
                    strAccessAdvanced = "Unknown"
                Else
                    strAccessAdvanced = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(lblSECLevel.Text)))
                End If

                ' Sub-items are added by index, which works only because the list was cleared
                ' above, so item N is record N.
                lvwViewUsers.Items.Add(strAlias)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessFirst)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessLast)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessAdvanced)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessSecurity)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessPrint)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessImpoundAdd)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessImpoundEdit)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessImpoundDelete)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessTransportAdd)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessTransportEdit)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessTransportDelete)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessDispatchAdd)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessDispatchEdit)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessDispatchDelete)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessConfigAdd)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessConfigEdit)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessConfigDelete)
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(strAccessFinancial)
                ' The expiration date is read from the typed row by index rather than from a
                ' label. It is decrypted three times, parsed with CDate and shown as a short date;
                ' a value that does not parse throws, and the fill stops with the rows added so
                ' far.
                lvwViewUsers.Items(iCurrentRecord).SubItems.Add(FormatDateTime(CDate(SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DS_tbl_SECURITY1.tbl_SECURITY(iCurrentRecord).SECURITY_EXPIRATION.ToString)))), DateFormat.ShortDate))

                ' The search combo gets the same decrypted aliases, in the same order as the list.
                AUDcboSearchUser.Items.Add(strAlias.ToString)

                If SecExportList = True Then

                    sb.Append(strAlias)
                    sb.Append(",")
                    sb.Append(strAccessFirst)
                    sb.Append(",")
                    sb.Append(strAccessLast)
                    sb.Append(",")
                    sb.Append(strAccessAdvanced)
                    sb.Append(",")
                    sb.Append(strAccessSecurity)
                    sb.Append(",")
                    sb.Append(strAccessPrint)
                    sb.Append(",")
                    sb.Append(strAccessImpoundAdd)
                    sb.Append(",")
                    sb.Append(strAccessImpoundEdit)
                    sb.Append(",")
                    sb.Append(strAccessImpoundDelete)
                    sb.Append(",")
                    sb.Append(strAccessTransportAdd)
                    sb.Append(",")
                    sb.Append(strAccessTransportEdit)
                    sb.Append(",")
                    sb.Append(strAccessTransportDelete)
                    sb.Append(",")
                    sb.Append(strAccessDispatchAdd)
                    sb.Append(",")
                    sb.Append(strAccessDispatchEdit)
                    sb.Append(",")
                    sb.Append(strAccessDispatchDelete)
                    sb.Append(",")
                    sb.Append(strAccessConfigAdd)
                    sb.Append(",")
                    sb.Append(strAccessConfigEdit)
                    sb.Append(",")
                    sb.Append(strAccessConfigDelete)
                    sb.Append(",")
                    sb.Append(strAccessFinancial)
                    sb.Append(vbCrLf)
                End If
                ' Moving the position makes the labels show the next row on the next pass, and
                ' progress follows the record count.
                iCurrentRecord += 1
                Me.BindingContext(DS_tbl_SECURITY1, "tbl_SECURITY").Position = iCurrentRecord
                TowAdminGlobal.SplashProgress = iCurrentRecord
            End While
            If SecExportList = True Then
                ' Written to the current working directory, replacing any existing SEC.csv. It is
                ' written only after every row has been processed without an exception.
                Dim SecList As New System.IO.StreamWriter(CurDir().ToString & "\SEC.csv")
                SecList.Write(sb.ToString)
                SecList.Close()
            End If
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": FillListView")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            ' In Finally, so an export request applies to one fill only, even when that fill
            ' fails.
            SecExportList = False
        End Try
        TowAdminGlobal.XProcessCount -= 1
        ' Only when no other processing remains is WorkingBit cleared, the progress object
        ' released and a collection forced.
        If Not TowAdminGlobal.XProcessCount > 0 Then
            TowAdminGlobal.XProcessCount = 0
            WorkingBit = False
            ProgressLV = Nothing
            GC.Collect()
        End If
    End Sub

End Class
