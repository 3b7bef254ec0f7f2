Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer (InitializeComponent creates it; Dispose frees it).
    Private components As System.ComponentModel.IContainer

    ' Members that MainWindow.New and the other pieces use.
    Private lvwColumnSorterIMP As ListViewColumnSorter
    Private lvwColumnSorterTRN As ListViewColumnSorter
    Private XPM As PrintManager
    Private RMDR As Reminder
    ' True while Me.Load runs (LoadDSP sets the dispatch view only then).
    Private Loading As Boolean

#Region "Start"

    ''' <summary>
    ''' Sets the database globals from tbl_DB_PARAMETERS and LocParam.txt, lets the splash screen
    ''' upgrade the database, loads the defaults and company names, runs the licence checks, the
    ''' logon, the licence agreement and the configuration wizard, then clears MainWindowLoading:
    ''' the splash screen closes and the Main Menu tab fills itself (TPMainMenu_VisibleChanged) when it is shown.
    ''' </summary>
    Private Sub MainWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Loading = True
        AppendSB("Begin Loading Tow Administrator")

        '--- Database globals: this workstation's tbl_DB_PARAMETERS (CurDir\TowAdmin.mde)
        SQL_DatabaseType = "MDE"
        SQL_ServerName = ""
        SQL_ComputerName = ""
        DBLocation = CurDir()
        LinkedFileLoc = DBLocation
        oConnTowAdmin.ConnectionString = SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
        ' A new database (no file yet) is made from the core tables when first opened: nothing to read before its upgrade.
        Dim xNewDatabase As Boolean = Not System.IO.File.Exists(CurDir() & "\TowAdmin.mde")
        If xNewDatabase Then oConnTowAdmin.Open() : oConnTowAdmin.Close() Else Load_tbl_DB_PARAMETERS_tbl_VERSIONS()
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then
            Dim rowParam As DataRow = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0)
            If rowParam("USE_SQL").ToString = "True" Then SQL_DatabaseType = "SQL"
            SQL_ServerName = rowParam("SQL_SERVER_ID").ToString
            SQL_ComputerName = rowParam("SQL_WORKSTATION_ID").ToString
            If rowParam("USE_NETWORK").ToString = "True" Then DBLocation = rowParam("NETWORK_LOCATION").ToString
            If rowParam("USE_NETWORK_LF").ToString = "True" Then
                LinkedFileLoc = rowParam("LF_NETWORK_LOCATION").ToString
            Else
                LinkedFileLoc = DBLocation
            End If
        End If
        AppendSB("Database Type: " & SQL_DatabaseType & ", Location: " & DBLocation)

        '--- LocParam.txt: line 1 test mode, line 2 lock detection level (File > Test Mode writes it)
        Try
            If System.IO.File.Exists(CurDir() & "\LocParam.txt") Then
                Using srLocParamIn As New System.IO.StreamReader(CurDir() & "\LocParam.txt")
                    TestMode = srLocParamIn.ReadLine
                    DetectDBLockLevel = srLocParamIn.ReadLine
                End Using
            End If
        Catch ex As Exception
            TestMode = False
            AppendSB(Me.Name.ToString & ": Load LocParam")
            AppendSB("Message: " & ex.Message)
        End Try
        mnuTestMode.Checked = TestMode
        mnuStrictDBLocking.Checked = (DetectDBLockLevel > 0)

        '--- Database upgrade on the splash screen's thread (its timer runs ExecuteDBUpdate while
        '    UpdateInProgress is set and clears it when done)
        If DS_tbl_VERSIONS1.tbl_VERSIONS.Count > 0 Then
            V1 = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_MAJOR
            V2 = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_DB
            V3 = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_BUILD
        Else
            ' No version row: a new database, made from the core tables, is upgraded from the
            ' earliest known version (4.138.7) rather than reported as an unknown one.
            V1 = 4 : V2 = 138 : V3 = 7
        End If
        If System.IO.File.Exists(DBLocation & "\TowAdmin_Archive.mde") Then
            Dim dsArchiveVersions As New DS_tbl_VERSIONS
            oConnTowAdmin.ConnectionString = SetConnectionString("MDE", "USELOCAL", "USELOCAL", True)
            If StartFill("Load Archive Versions", Sub() DA_tbl_VERSIONS.Fill(dsArchiveVersions)) AndAlso dsArchiveVersions.tbl_VERSIONS.Count > 0 Then
                V1A = dsArchiveVersions.tbl_VERSIONS(0).VERSION_MAJOR
                V2A = dsArchiveVersions.tbl_VERSIONS(0).VERSION_DB
                V3A = dsArchiveVersions.tbl_VERSIONS(0).VERSION_BUILD
            End If
        End If
        oConnTowAdmin.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        If Not xNewDatabase Then Load_CompanyNames()
        TAClosing = False
        SplashProgressMax = 100
        SplashProgress = 1
        UpdateInProgress = True
        ' The splash screen runs on this thread: Mono's windows are not safe across threads.
        Dim Splash As New SplashScreen
        Splash.Show()
        While UpdateInProgress
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)
        End While
        SplashProgress = 40

        '--- Settings after the upgrade
        oConnTowAdmin.ConnectionString = SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
        DS_tbl_DB_PARAMETERS1.Clear()
        Load_tbl_DB_PARAMETERS_tbl_VERSIONS()
        If DS_tbl_VERSIONS1.tbl_VERSIONS.Count > 0 Then
            MajorVersion = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_MAJOR
            DBVersion = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_DB
            BuildVersion = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_BUILD
        End If
        oConnTowAdmin.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        GConnInit()
        GlobalInitialize_tbl_SECLOG()
        Try
            Load_tbl_DEFAULT_SETTINGS()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Default Settings")
            AppendSB("Message: " & ex.Message)
        End Try
        Load_CompanyNames()
        Load_tbl_WS_TOWWEB("")
        ' The hidden print manager reads its queue once the globals are set and the database upgraded.
        XPM.Show()
        XPM.Visible = False
        ShowPrintManager = False ' it stays hidden (its timer shows it) until the Print menu asks for it
        SplashProgress = 60

        '--- Licence: as the program calls it (no key is made; failures lock the client down)
        Dim xCode(4) As String
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then
            For xIndex As Integer = 0 To 4
                xCode(xIndex) = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0)("EXPIRATION_CODE" & (xIndex + 1)).ToString
            Next
        End If
        Dim xPrimaryID As Integer = 0
        Try
            SetPrimaryName(xCode(0), xCode(1), xCode(2), xCode(3), xCode(4), DS_Company_Info1.tbl_COMPANY_INFO.Count, xPrimaryID)
        Catch ex As Exception
            PrimaryName = TowAdminCo.CompanyName1
            AppendSB(Me.Name.ToString & ": Load Primary Name")
            AppendSB("Message: " & ex.Message)
        End Try
        If DS_Company_Info1.tbl_COMPANY_INFO.Count > xPrimaryID Then
            TowAdminWA.StateName = DS_Company_Info1.tbl_COMPANY_INFO(xPrimaryID)("COMPANY_STATE").ToString
            TowAdminWA.CountyName = DS_Company_Info1.tbl_COMPANY_INFO(xPrimaryID)("COMPANY_COUNTY").ToString
        End If
        Try
            DBExpiration()
            TowAdminCo.CompanyCount = CalculateCoCount(DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0)("EXPIRATION_CODE5").ToString, PrimaryName)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load Expiration")
            AppendSB("Message: " & ex.Message)
        End Try
        Try
            DBIntegrity()
        Catch ex As Exception
            DBIntegrityOK = False
            AppendSB(Me.Name.ToString & ": Load Integrity")
            AppendSB("Message: " & ex.Message)
        End Try
        SplashProgress = 80

        '--- Logon where security is active
        SetSecurity()
        If Security_Activate Then
            AppendSB("Security Activated")
            AppendSecurity("Security Activated")
            SecCredVerified = False
            SplashPause = True
            Using Logon As New SecurityLogonScreen
                Logon.ShowDialog()
            End Using
            SplashPause = False
            If Not SecCredVerified Then
                AppendSB("Logon Cancelled")
                LogGSB()
                Environment.Exit(0)
            End If
            MAINlblSecurityStatus.Text = "Security is Active - User: " & Security_Alias
            SecurityDisable()
            AdvSecurityDisable()
        Else
            AppendSB("Security NOT Activated")
            Security_Alias = "Alias_Not_Set"
            SecCredVerified = True
        End If
        If Not DBIntegrityOK Then KillAccess()

        '--- The licence agreement until it is accepted (SHOW_HELP), then the configuration wizard while
        '    SHOW_CONFIG_WIZ is on (its last page clears it); shown on this thread, as the splash screen
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS.Count > 0 Then
            SplashPause = True
            If Not DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP Then
                Dim xHelp As New ClassTalvetiaHelpSystem(13)
                xHelp.Start()
            End If
            If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_CONFIG_WIZ Then
                Dim xLaunch As New ClassLaunchScreen(14)
                xLaunch.Start()
            End If
            SplashPause = False
        End If

        '--- Main window: title, dispatch queue, the details tabs' first queries; the Main Menu tab fills itself when shown
        Text = TowAdminWA.DisplayTitleName()
        If TowAdminCo.CompanyName1 <> "" Then MAINlblCompanyName.Text = TowAdminWA.DisplayName()
        DSPFillQueueTreeView()
        DSPFillQueueListView()
        DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
        DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
        IMPFirstLoad = True
        TRNFirstLoad = True
        SplashProgress = 100
        Loading = False
        MainWindowLoading = False
        Timer1.Start()
        '--- Registration and the state form list (TAFiles), on a resource thread
        Dim xLoadThread As New ClassResourceThreads(17, "LOAD", #1/1/1901#)
        xLoadThread.Start()
        AppendSB("End Loading Tow Administrator")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Saves this workstation's default settings, closes the hidden sub forms and writes the log.
    ''' </summary>
    Private Sub MainWindow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        AppendSB("Closing Tow Administrator")
        TAClosing = True
        TimerBypass = True
        Timer1.Stop()
        Timer2.Stop()
        Save_tbl_DEFAULT_SETTINGS()
        CloseSubForms = True
        If XPM IsNot Nothing Then XPM.Close()
        If RMDR IsNot Nothing Then RMDR.Close()
        AppendSecurity("Logoff: " & Security_Alias)
        AppendSB("Tow Administrator Closed")
        LogGSB()
    End Sub

    ''' <summary>
    ''' Fills DS_Company_Info1 and sets CompanyName1 to CompanyName5 from its rows, in order.
    ''' </summary>
    Private Sub Load_CompanyNames()
        DS_Company_Info1.Clear()
        If StartFill("Load Company Names", Sub() DA_Company_Name.Fill(DS_Company_Info1)) Then
            Dim xNames() As String = {"", "", "", "", ""}
            Dim xIndex As Integer = 0
            While xIndex < 5 And xIndex < DS_Company_Info1.tbl_COMPANY_INFO.Count
                xNames(xIndex) = DS_Company_Info1.tbl_COMPANY_INFO(xIndex)("COMPANY_NAME").ToString
                xIndex += 1
            End While
            TowAdminCo.CompanyName1 = xNames(0)
            TowAdminCo.CompanyName2 = xNames(1)
            TowAdminCo.CompanyName3 = xNames(2)
            TowAdminCo.CompanyName4 = xNames(3)
            TowAdminCo.CompanyName5 = xNames(4)
        End If
    End Sub

    ''' <summary>
    ''' The program's lock-retry loop around one database step on oConnTowAdmin. Returns
    ''' DBLockedProceed: False when the user stopped waiting or another error was logged.
    ''' </summary>
    Private Function StartFill(ByVal parName As String, ByVal parStep As Action) As Boolean
        Try
            DBLockedRetry = 0
            DBLockedProceed = True
            DBLocked = True
            DBLockedFail = False
            While DBLocked
                Try
                    If oConnTowAdmin.State = ConnectionState.Closed Then oConnTowAdmin.Open()
                    parStep()
                    If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                    DBLocked = False
                Catch ex As Exception
                    If DBException(ex.Message.ToString) Then
                        If DBLockedRetry >= 5 Then
                            AppendSB("Continue to Wait?")
                            ProcessingPause = True
                            SplashPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                AppendSB("No")
                                DBLockedProceed = False
                                DBLocked = False
                                DBLockedFail = True
                            Else
                                AppendSB("Yes")
                            End If
                            DBLockedRetry = 0
                            SplashPause = False
                            ProcessingPause = False
                        End If
                        If DBLockedProceed Then
                            AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                            DBLockedRetry += 1
                            While DBLockedPause
                            End While
                            DBLockedPause = True
                        End If
                    Else
                        AppendSB(Me.Name.ToString & ": " & parName)
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        DBLockedProceed = False
                        DBLocked = False
                        DBLockedFail = True
                    End If
                Finally
                    If Not KeepDBConnectionOpen Then oConnTowAdmin.Close()
                End Try
            End While
            DBLocked = True
            DBLockedPause = True
            DBLockedRetry = 0
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": " & parName)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            DBLockedProceed = False
        End Try
        Return DBLockedProceed
    End Function

    ''' <summary>
    ''' Logs the code of a start that cannot go on (the caller then ends the process).
    ''' </summary>
    Private Sub SetLoadError(ByVal parErrorCode As Integer)
        AppendSB("Load Tow Administrator Failure, Code " & parErrorCode.ToString)
        LogGSB()
    End Sub

#End Region

#Region "Security"

    ''' <summary>
    ''' Reads tbl_SECURITY: security is active when the ADMIN account (aliases are stored
    ''' encrypted) is activated. When a user is logged on, that user's rights are read again.
    ''' </summary>
    Private Sub SetSecurity()
        Security_Activate = False
        DS_tbl_SECURITY1.Clear()
        DA_tbl_SECURITY.SelectCommand.CommandText = "SELECT " & FieldList_tbl_SECURITY() & " FROM tbl_SECURITY"
        DA_tbl_SECURITY.SelectCommand.Parameters.Clear()
        If StartFill("SetSecurity", Sub() DA_tbl_SECURITY.Fill(DS_tbl_SECURITY1)) Then
            Dim rowsAdmin() As DataRow = DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = '" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & "'")
            If rowsAdmin.Length > 0 Then
                Security_Activate = (rowsAdmin(0)("SECURITY_ACTIVATE").ToString = "True")
            End If
            If Security_Activate And Security_Alias <> "" And Security_Alias <> "Alias_Not_Set" Then
                Dim rowsUser() As DataRow = DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = '" & SQLStringPrepSQL(SecurityEncryptText(SecurityEncryptText(SecurityEncryptText(Security_Alias)))) & "'")
                If rowsUser.Length > 0 Then SetSecurityRights(rowsUser(0))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies one tbl_SECURITY row into the Security_ globals (the logon screen uses it too).
    ''' </summary>
    Friend Shared Sub SetSecurityRights(ByVal parRow As DataRow)
        Security_Alias = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(parRow("SECURITY_ALIAS").ToString)))
        Security_First = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(parRow("SECURITY_FIRST").ToString)))
        Security_Last = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(parRow("SECURITY_LAST").ToString)))
        Security_Password = parRow("SECURITY_PASSWORD").ToString
        Security_Print = (parRow("SECURITY_PRINT").ToString = "True")
        Security_Financial = (parRow("SECURITY_FINANCIAL").ToString = "True")
        Security_Security = (parRow("SECURITY_SECURITY").ToString = "True")
        Security_Impound_Add = (parRow("SECURITY_IMPOUND_ADD").ToString = "True")
        Security_Impound_Delete = (parRow("SECURITY_IMPOUND_DELETE").ToString = "True")
        Security_Impound_Edit = (parRow("SECURITY_IMPOUND_EDIT").ToString = "True")
        Security_Transport_Add = (parRow("SECURITY_TRANSPORT_ADD").ToString = "True")
        Security_Transport_Delete = (parRow("SECURITY_TRANSPORT_DELETE").ToString = "True")
        Security_Transport_Edit = (parRow("SECURITY_TRANSPORT_EDIT").ToString = "True")
        Security_Dispatch_Add = (parRow("SECURITY_DISPATCH_ADD").ToString = "True")
        Security_Dispatch_Delete = (parRow("SECURITY_DISPATCH_DELETE").ToString = "True")
        Security_Dispatch_Edit = (parRow("SECURITY_DISPATCH_EDIT").ToString = "True")
        Security_Configuration_Add = (parRow("SECURITY_CONFIGURATION_ADD").ToString = "True")
        Security_Configuration_Delete = (parRow("SECURITY_CONFIGURATION_DELETE").ToString = "True")
        Security_Configuration_Edit = (parRow("SECURITY_CONFIGURATION_EDIT").ToString = "True")
        Security_Advanced = (parRow("SECURITY_ADVANCED").ToString = "True")
        Dim xLevel As String = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(parRow("SECURITY_LEVEL").ToString)))
        If IsNumeric(xLevel) Then Security_Level = CInt(xLevel) Else Security_Level = 1
    End Sub

    ''' <summary>
    ''' Sets the menus and buttons from the basic rights of the logged-on user while security is
    ''' active (AdvSecurityDisable then applies the level).
    ''' </summary>
    Private Sub SecurityDisable()
        If Not Security_Activate Then Exit Sub
        mnuPrint.Enabled = Security_Print
        IMPbtnPrint.Enabled = Security_Print
        TRNbtnPrint.Enabled = Security_Print
        FNDIMPbtnPrintReport.Enabled = Security_Print
        FNDTRNbtnPrintReport.Enabled = Security_Print
        FNDDSPbtnPrintReport.Enabled = Security_Print
        mnuFinancial.Enabled = Security_Financial
        mnuBilling.Enabled = Security_Financial
        mnuDBSecurity.Enabled = Security_Security
        mnuNewImpound.Enabled = Security_Impound_Add
        MAINlblNewImpound.Enabled = Security_Impound_Add
        IMPbtnDelete.Enabled = Security_Impound_Delete
        mnuNewTransport.Enabled = Security_Transport_Add
        MAINlblNewTransport.Enabled = Security_Transport_Add
        TRNbtnDelete.Enabled = Security_Transport_Delete
        mnuNewDispatch.Enabled = Security_Dispatch_Add
        MAINlblNewDispatch.Enabled = Security_Dispatch_Add
        DSPbtnCreateNew.Enabled = Security_Dispatch_Add
        DSPbtnDelete.Enabled = Security_Dispatch_Delete
        DSPbtnTakeAction.Enabled = Security_Dispatch_Edit
        mnuConfiguration.Enabled = Security_Configuration_Add Or Security_Configuration_Edit Or Security_Configuration_Delete
    End Sub

#End Region

#Region "Main Menu Counters"

    ''' <summary>
    ''' MAINlblInventoryCount: vehicles not removed from the inventory ("X" when the count failed).
    ''' </summary>
    Private Sub InventoryCount()
        AppendSB("Begin Inventory Count")
        MAINlblInventoryCount.Text = StartCount("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = " & SQLFalse() & ")", Nothing)
        AppendSB("End Inventory Count")
    End Sub

    ''' <summary>
    ''' MAINlblSTDActive: standard tows not paid (the list the Active Standard Tow link opens).
    ''' </summary>
    Private Sub UpdateSTDActive()
        AppendSB("Begin Active Std Tows")
        MAINlblSTDActive.Text = StartCount("SELECT COUNT(*) FROM qry_TRANSPORT_INFO WHERE (IS_PAID = " & SQLFalse() & ")", Nothing)
        AppendSB("End Active Std Tows")
    End Sub

    ''' <summary>
    ''' MAINlblNOIDue: vehicles in inventory whose notice of impound is not printed (WA).
    ''' </summary>
    Private Sub UpdatePrintNOI()
        AppendSB("Begin NOI")
        OleDbSelectCommand6.CommandText = "SELECT INVOICE_NUMBER, PRINT_NOI FROM tbl_IMPOUNDS WHERE (PRINT_NOI = " & SQLFalse() & ") AND (REMOVE_INVENTORY = " & SQLFalse() & ") AND (HOLD_TIME >= 0)"
        DS_MAIN_Print_NOI1.Clear()
        If StartFill("UpdatePrintNOI", Sub() DA_Print_NOI.Fill(DS_MAIN_Print_NOI1)) Then
            MAINlblNOIDue.Text = Me.BindingContext(DS_MAIN_Print_NOI1, "tbl_IMPOUNDS").Count
        Else
            MAINlblNOIDue.Text = "X"
            AppendSB("Load Dataset Failed")
        End If
        AppendSB("End NOI")
    End Sub

    ''' <summary>
    ''' MAINlblNOCASDue: vehicles in inventory with a returned AVR whose notice of custody and sale
    ''' is not printed (WA; the same rows the NOCAS print queue takes).
    ''' </summary>
    Private Sub UpdatePrintNOCAS()
        AppendSB("Begin NOCAS")
        OleDbSelectCommand7.CommandText = "SELECT INVOICE_NUMBER, PRINT_NOCAS, AVR_RETURNED FROM tbl_IMPOUNDS WHERE (REMOVE_INVENTORY = " & SQLFalse() & ") AND (PRINT_NOCAS = " & SQLFalse() & ") AND (HOLD_TIME >= 0) AND (AVR_RETURNED BETWEEN ? AND ?)"
        OleDbSelectCommand7.Parameters.Clear()
        OleDbSelectCommand7.Parameters.Add("AVR_RETURNED_FROM", System.Data.OleDb.OleDbType.Date).Value = #1/2/1901#
        OleDbSelectCommand7.Parameters.Add("AVR_RETURNED_TO", System.Data.OleDb.OleDbType.Date).Value = Now
        DS_MAIN_Print_NOCAS1.Clear()
        If StartFill("UpdatePrintNOCAS", Sub() DA_Print_NOCAS.Fill(DS_MAIN_Print_NOCAS1)) Then
            MAINlblNOCASDue.Text = Me.BindingContext(DS_MAIN_Print_NOCAS1, "tbl_IMPOUNDS").Count
        Else
            MAINlblNOCASDue.Text = "X"
            AppendSB("Load Dataset Failed")
        End If
        AppendSB("End NOCAS")
    End Sub

    ''' <summary>
    ''' IN: counts the inventory by lien step (IN_LienStatus) into the three notice labels:
    ''' owner look-up and notice due, auction steps due, ready for auction or disposal.
    ''' </summary>
    Private Sub UpdateMainMenu_IN()
        AppendSB("Begin IN Main Menu")
        Dim xNotice As Integer = 0
        Dim xAuction As Integer = 0
        Dim xReady As Integer = 0
        DA_Impound_Info.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = " & SQLFalse() & ") ORDER BY INVOICE_NUMBER ASC"
        DS_Inventory1.Clear()
        If StartFill("UpdateMainMenu_IN", Sub()
                                                 DA_Impound_Info.Fill(DS_Inventory1)
                                                 DS_tbl_LIEN_IN1.Clear()
                                                 DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
                                             End Sub) Then
            For Each rowImpound As DataRow In DS_Inventory1.Tables("qry_IMPOUND_INFO").Rows
                Dim rowsLien() As DataRow = DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & SQLStringPrepSQL(rowImpound("INVOICE_NUMBER").ToString) & "'")
                If rowsLien.Length > 0 Then
                    Try
                        Select Case TowAdminWA.IN_LienStatus(CDate(rowImpound("IMPOUND_END")), CDate(rowImpound("AUCTION_DATE")), CDate(rowImpound("AUCTION_ADVERTISED")), CBool(rowImpound("JUNK")), CDate(rowsLien(0)("IN_BMV_OWNER_INFO_DATE")), CDate(rowsLien(0)("IN_BMV_RESPONSE_DATE")), CDate(rowsLien(0)("IN_OWNER_NOTIFY_DATE")), CDate(rowsLien(0)("IN_AUCTION_NOTIFY_DATE")), CBool(rowsLien(0)("IN_NO_IN_RECORD")), CDate(rowsLien(0)("IN_SEARCH_OTHER_DATE")), CBool(rowsLien(0)("IN_NO_OTHER_RECORD")))
                            Case 101, 201, 202, 203, 210, 211
                                xNotice += 1
                            Case 205, 206, 207, 212, 213
                                xAuction += 1
                            Case 103, 209, 215
                                xReady += 1
                        End Select
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": UpdateMainMenu_IN " & rowImpound("INVOICE_NUMBER").ToString)
                        AppendSB("Message: " & ex.Message)
                    End Try
                End If
            Next
            MAINlblNOIDue.Text = CStr(xNotice)
            MAINlblAVRDue.Text = CStr(xAuction)
            MAINlblNOCASDue.Text = CStr(xReady)
        Else
            MAINlblNOIDue.Text = "X"
            MAINlblAVRDue.Text = "X"
            MAINlblNOCASDue.Text = "X"
        End If
        DA_Impound_Info.SelectCommand.CommandText = DA_Impound_Info_CommandText
        AppendSB("End IN Main Menu")
    End Sub

    ''' <summary>
    ''' Runs a COUNT query (values as ? parameters) and returns the count as text, "X" on failure.
    ''' </summary>
    Private Function StartCount(ByVal parSQL As String, ByVal parValues() As Object) As String
        Dim xCount As Object = Nothing
        Using cmdCount As New System.Data.OleDb.OleDbCommand(parSQL, oConnTowAdmin)
            If parValues IsNot Nothing Then
                For Each xValue As Object In parValues
                    cmdCount.Parameters.AddWithValue("?", xValue)
                Next
            End If
            If StartFill("Count", Sub() xCount = cmdCount.ExecuteScalar()) Then Return CStr(xCount)
        End Using
        AppendSB("Load Dataset Failed")
        Return "X"
    End Function

#End Region

#Region "Inventory"

    ''' <summary>
    ''' Fills INVlvwInventory with the vehicles still in inventory (of the impound lot or company
    ''' that the filter names), each row through the search list's own GetIMPFindData (which reads
    ''' DS_IMP_Find_Results1: the search results are kept aside and put back).
    ''' </summary>
    Private Sub FillInventoryView()
        AppendSB("Begin FillInventoryView")
        Dim xHoldSQL As String = DA_Impound_Info.SelectCommand.CommandText
        Dim xHoldResults As DataSet = DS_IMP_Find_Results1.Copy()
        Dim xFilter As String = ""
        If INVcboFilterType.Text = "Impound Lot" Then xFilter = " AND (STORAGE_LOT = ?)"
        If INVcboFilterType.Text = "Company" Then xFilter = " AND (COMPANY_NAME = ?)"
        If xFilter <> "" Then DA_Impound_Info.SelectCommand.Parameters.AddWithValue("FILTER", If(INVcboFilterType.Text = "Company", INVcboFilterListCo.Text, INVcboFilterListLot.Text))
        DA_Impound_Info.SelectCommand.CommandText = "SELECT " & FieldList_qry_IMPOUND_INFO() & " FROM qry_IMPOUND_INFO WHERE (REMOVE_INVENTORY = " & SQLFalse() & ")" & xFilter & " ORDER BY INVOICE_NUMBER ASC"
        DS_IMP_Find_Results1.Clear()
        If StartFill("FillInventoryView", Sub()
                                                  DA_Impound_Info.Fill(DS_IMP_Find_Results1)
                                                  KeepDBConnectionOpen = True
                                                  StateFillDataSet()
                                                  KeepDBConnectionOpen = False
                                              End Sub) Then
            Dim xInvoice, xLicense, xVIN, xMake, xModel, xColor, xRO, xLienStatus, xStorage, xLot, xHold, xYear, xLicYear, xInvStatus, xLicState As String
            Dim xImpoundEnd, xReleaseDate As Date
            Dim xMoney, xCollections, xPayment As Double
            Dim xAmountDue, xStorageDays As Single
            Dim xIndex As Integer = 0
            INVlvwInventory.BeginUpdate()
            INVlvwInventory.Items.Clear()
            KeepDBConnectionOpen = True
            Try
                While xIndex < DS_IMP_Find_Results1.qry_IMPOUND_INFO.Count
                    GetIMPFindData(xIndex, xInvoice, xImpoundEnd, xLicense, xVIN, xMake, xModel, xColor, xRO, xMoney, xLienStatus, xStorage, xLot, xHold, xReleaseDate, xYear, xLicYear, xInvStatus, xCollections, xPayment, xLicState, xAmountDue, xStorageDays)
                    Dim xItem As New ListViewItem(xInvoice)
                    xItem.SubItems.Add(Format(xImpoundEnd, "MM/dd/yyyy HH:mm"))
                    xItem.SubItems.Add(xLienStatus)
                    xItem.SubItems.Add(xVIN)
                    xItem.SubItems.Add(xLicense)
                    xItem.SubItems.Add(xMake)
                    xItem.SubItems.Add(xModel)
                    xItem.SubItems.Add(xYear)
                    xItem.SubItems.Add(xColor)
                    xItem.SubItems.Add(xRO)
                    xItem.SubItems.Add(Format(xMoney, "C"))
                    xItem.SubItems.Add(xStorage)
                    xItem.SubItems.Add(xLot)
                    xItem.SubItems.Add(xHold)
                    INVlvwInventory.Items.Add(xItem)
                    xIndex += 1
                End While
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": FillInventoryView (List)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            Finally
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
            End Try
            INVlvwInventory.EndUpdate()
        End If
        DS_IMP_Find_Results1.Clear()
        DS_IMP_Find_Results1.Merge(xHoldResults)
        DA_Impound_Info.SelectCommand.CommandText = xHoldSQL
        DA_Impound_Info.SelectCommand.Parameters.Clear()
        AppendSB("End FillInventoryView")
    End Sub

#End Region

#Region "Dispatch Queue"

    ''' <summary>
    ''' Sets the Dispatch menu's check marks from DSPViewState (0 all, 1 active, 2 completed),
    ''' DSPShowTruckQ and DEFDisableAlerts.
    ''' </summary>
    Private Sub UpdateDSPView()
        mnuDSPViewAll.Checked = (DSPViewState = 0)
        mnuDSPViewActive.Checked = (DSPViewState = 1)
        mnuDSPViewComplete.Checked = (DSPViewState = 2)
        mnuDSPTruckQ.Checked = DSPShowTruckQ
        mnuDSPSound.Checked = Not DEFDisableAlerts
        mnuDSPRefresh.Checked = DispatchQueueRefresh
    End Sub

    ''' <summary>
    ''' Fills DS_DSP_Queue_All1 with the dispatch calls of the chosen view.
    ''' </summary>
    Private Function Load_DSP_Queue() As Boolean
        Dim xWhere As String = ""
        Select Case DSPViewState
            Case 1
                xWhere = " WHERE (DISPATCH_COMPLETE = " & SQLFalse() & ")"
            Case 2
                xWhere = " WHERE (DISPATCH_COMPLETE = " & SQLTrue() & ")"
        End Select
        DA_DSP_Queue_All.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH" & xWhere & " ORDER BY CALL_NUMBER ASC"
        DS_DSP_Queue_All1.Clear()
        Return StartFill("DSPFillQueue", Sub() DA_DSP_Queue_All.Fill(DS_DSP_Queue_All1))
    End Function

    ''' <summary>
    ''' DSPtvwCallQueue: one node per truck (DSPShowTruckQ) or per status, with the calls under it.
    ''' </summary>
    Private Sub DSPFillQueueTreeView()
        If Not Load_DSP_Queue() Then Exit Sub
        DSPtvwCallQueue.BeginUpdate()
        DSPtvwCallQueue.Nodes.Clear()
        For Each rowCall As DataRow In DS_DSP_Queue_All1.Tables("tbl_DISPATCH").Rows
            Dim xGroup As String
            If DSPShowTruckQ Then xGroup = rowCall("TRUCK_NUMBER").ToString Else xGroup = rowCall("CURRENT_STATUS").ToString
            If xGroup = "" Or xGroup = "." Then xGroup = "Unassigned"
            Dim xNodes() As TreeNode = DSPtvwCallQueue.Nodes.Find(xGroup, False)
            Dim xNode As TreeNode
            If xNodes.Length > 0 Then xNode = xNodes(0) Else xNode = DSPtvwCallQueue.Nodes.Add(xGroup, xGroup)
            xNode.Nodes.Add(rowCall("CALL_NUMBER").ToString, rowCall("CALL_NUMBER").ToString & " - " & rowCall("CURRENT_STATUS").ToString)
        Next
        DSPtvwCallQueue.ExpandAll()
        DSPtvwCallQueue.EndUpdate()
    End Sub

    ''' <summary>
    ''' DSPlvwQueueSum: one row per call in the column order of the list (SubItems 13-15 pick-up
    ''' and 16-18 drop address, as the map uses them); the call in DSPlvwSelectedInvoice stays
    ''' selected.
    ''' </summary>
    Private Sub DSPFillQueueListView()
        If Not Load_DSP_Queue() Then Exit Sub
        Dim xColumns() As String = {"CURRENT_STATUS", "TRUCK_NUMBER", "EMPLOYEE_CODE", "BILLING_NAME", "PICKUP_TIME_REQUESTED", "ACCT_REFERENCE", "ZONE_NUMBER", "PD_CODE", "DEPT_RECORD", "REASON_CODE", "PICKUP_TIME_ESTIMATED", "PICKUP_LOCATION", "PICKUP_ADDRESS", "PICKUP_CITY", "PICKUP_STATE", "DROP_ADDRESS", "DROP_CITY", "DROP_STATE"}
        DSPlvwQueueSum.BeginUpdate()
        DSPlvwQueueSum.Items.Clear()
        For Each rowCall As DataRow In DS_DSP_Queue_All1.Tables("tbl_DISPATCH").Rows
            Dim xItem As New ListViewItem(rowCall("CALL_NUMBER").ToString)
            For Each xColumn As String In xColumns
                xItem.SubItems.Add(rowCall(xColumn).ToString)
            Next
            ' The status colours of the legend (DSPLegend).
            Select Case rowCall("CURRENT_STATUS").ToString
                Case "UNASSIGNED" : xItem.BackColor = Color.OrangeRed
                Case "NOT DISPATCHED" : xItem.BackColor = Color.Violet
                Case "DISPATCHED", "RESPONDING" : xItem.BackColor = Color.Goldenrod
                Case "LOADING", "LOADED", "OFFLOADING" : xItem.BackColor = Color.LimeGreen
                Case "COMPLETE" : xItem.BackColor = Color.CornflowerBlue
            End Select
            DSPlvwQueueSum.Items.Add(xItem)
            If xItem.Text = DSPlvwSelectedInvoice Then xItem.Selected = True
        Next
        DSPlvwQueueSum.EndUpdate()
    End Sub

#End Region

End Class
