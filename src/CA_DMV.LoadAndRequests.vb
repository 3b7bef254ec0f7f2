' Runs the vehicle-record inquiry form. On load it reads the single row of inquiry settings, fills
' the three queue lists and, when opened from an invoice, copies that impound's vehicle details
' into the entry fields. TestDLinkConnection asks the user for a password, builds authorization
' objects for either the live or the QA order service, and sends a sample order through GetOrder,
' ToXml and SendOrder. The XML builder functions each return a request string wrapped in DLrequest
' with a numeric Option code. Shared flags such as ProcessingPause, SplashPause and DLinkPassword
' are set and cleared around dialogs and calls.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports TowAdmin.com.ellatro.AlletixOrderService

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the form in a fixed order: settings first, then the queues, then optional invoice
    ''' details, then menu visibility.
    ''' </summary>
    Private Sub CA_DMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AlletixInitiated As Boolean

        ' SubFormLoading stays True for the whole load and is cleared on the last line.
        SubFormLoading = True
        ' False selects the live service classes rather than the QA ones in TestDLinkConnection
        ' and SendOrder.
        UseTestAlletix = False
        ' Initialize connection
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        AlletixInitiated = True

        If AlletixInitiated Then
            ' LoadVariables must run before the queue fills, because it sets the connection fields
            ' and the priority list that later code reads.
            LoadVariables()
            FillUploadQueue()
            FillPendingQueue()
            FillResponseQueue()

            mnuDMVPrintoutRaw.Enabled = False
        Else
            ProcessingPause = True
            MsgBox("The Tow Administrator was unable to initialize Alletix components. Please contact TALVETIA for assistance.", MsgBoxStyle.OkOnly, "Load Alletix Components")
            ProcessingPause = False
        End If

        ' SubRowID is passed as the invoice number to look up.
        If LoadFromInvoice Then
            Call LoadInvoiceDetails(SubRowID)
        End If

        ' The menu is shown only when CompanyName1 exactly matches one of two names; the
        ' comparison is case-sensitive, so any other value hides it.
        If CompanyName1 = "MIDDLEMAN LIENS" Then
            Me.mnuMiddleman.Visible = True
        Else
            If CompanyName1 = "TALVETIA TOW ADMINISTRATOR" Then
                Me.mnuMiddleman.Visible = True
            Else
                Me.mnuMiddleman.Visible = False
            End If
        End If

        SubFormLoading = False
    End Sub

    ''' <summary>
    ''' Returns "&lt;DLrequest&gt;&lt;Option&gt;0&lt;/Option&gt;&lt;/DLrequest&gt;", a request with
    ''' no session or other fields.
    ''' </summary>
    Private Function XMLServerStatus() As String
        ' Server Status
        Dim sMemBuilder As New System.Text.StringBuilder

        ' Insert at index 0 on an empty builder has the same effect as Append, so the root tag
        ' opens the string.
        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("0")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    ''' <summary>
    ''' Example: ("u", "c", "p") yields
    ''' "&lt;DLrequest&gt;&lt;Option&gt;1&lt;/Option&gt;&lt;UserName&gt;u&lt;/UserName&gt;&lt;ClientCode&gt;c&lt;/ClientCode&gt;&lt;Password&gt;p&lt;/Password&gt;&lt;/DLrequest&gt;".
    ''' The arguments are placed between the tags exactly as given.
    ''' </summary>
    Private Function XMLCreateSession(ByVal parUserName As String, ByVal parClientCode As String, ByVal parPassword As String) As String
        ' Create Session
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("1")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<UserName>")
        sMemBuilder.Append(parUserName)
        sMemBuilder.Append("</UserName>")
        sMemBuilder.Append("<ClientCode>")
        sMemBuilder.Append(parClientCode)
        sMemBuilder.Append("</ClientCode>")
        sMemBuilder.Append("<Password>")
        sMemBuilder.Append(parPassword)
        sMemBuilder.Append("</Password>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    ''' <summary>
    ''' Example: XMLCloseSession("ABC") returns
    ''' "&lt;DLrequest&gt;&lt;Option&gt;2&lt;/Option&gt;&lt;SessionID&gt;ABC&lt;/SessionID&gt;&lt;/DLrequest&gt;".
    ''' </summary>
    Private Function XMLCloseSession(ByVal parSessionID As String) As String
        ' Close Session
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("2")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    ''' <summary>
    ''' Option 3 carries the session, the user name, and both the old and new passwords, in that
    ''' element order.
    ''' </summary>
    Private Function XMLChangePassword(ByVal parSessionID As String, ByVal parUserName As String, ByVal parOldPassword As String, ByVal parNewPassword As String) As String
        ' Change Password Status
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("3")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("<UserName>")
        sMemBuilder.Append(parUserName)
        sMemBuilder.Append("</UserName>")
        sMemBuilder.Append("<OldPassword>")
        sMemBuilder.Append(parOldPassword)
        sMemBuilder.Append("</OldPassword>")
        sMemBuilder.Append("<NewPassword>")
        sMemBuilder.Append(parNewPassword)
        sMemBuilder.Append("</NewPassword>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    ''' <summary>
    ''' Option 4 asks about one search by session and search ID.
    ''' </summary>
    Private Function XMLSearchStatus(ByVal parSessionID As String, ByVal parSearchID As String) As String
        ' Search Status 
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("4")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("<SearchID>")
        sMemBuilder.Append(parSearchID)
        sMemBuilder.Append("</SearchID>")
        sMemBuilder.Append("<RecordNbr>")
        ' RecordNbr is always sent as an empty element, here and in the delete, vehicle and
        ' download requests.
        sMemBuilder.Append("")
        sMemBuilder.Append("</RecordNbr>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    Private Function XMLDeleteSearch(ByVal parSessionID As String, ByVal parSearchID As String) As String
        ' Delete Search 
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("5")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("<SearchID>")
        sMemBuilder.Append(parSearchID)
        sMemBuilder.Append("</SearchID>")
        sMemBuilder.Append("<RecordNbr>")
        sMemBuilder.Append("")
        sMemBuilder.Append("</RecordNbr>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    Private Function XMLSearchTypes(ByVal parSessionID As String) As String
        ' Search Types
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("6")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    ''' <summary>
    ''' Option 7 places the caller's values between fixed RequestReason and History values. Elements
    ''' appear in the order SessionID, SearchType, Priority, RequestReason, ReferenceCode, VIN,
    ''' Plate, FileGroup, History, RecordNbr.
    ''' </summary>
    Private Function XMLVehicleSearch(ByVal parSessionID As String, ByVal parSearchType As String, ByVal parPriority As String, ByVal parRefCode As String, ByVal parVIN As String, ByVal parPlate As String, ByVal parFileGroup As String) As String
        ' Vehicle Search
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("7")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("<SearchType>")
        sMemBuilder.Append(parSearchType)
        sMemBuilder.Append("</SearchType>")
        sMemBuilder.Append("<Priority>")
        sMemBuilder.Append(parPriority)
        sMemBuilder.Append("</Priority>")
        sMemBuilder.Append("<RequestReason>")
        ' RequestReason is fixed at 99 and History at 0; callers cannot change either.
        sMemBuilder.Append("99")
        sMemBuilder.Append("</RequestReason>")
        sMemBuilder.Append("<ReferenceCode>")
        sMemBuilder.Append(parRefCode)
        sMemBuilder.Append("</ReferenceCode>")
        sMemBuilder.Append("<VIN>")
        sMemBuilder.Append(parVIN)
        sMemBuilder.Append("</VIN>")
        sMemBuilder.Append("<Plate>")
        sMemBuilder.Append(parPlate)
        sMemBuilder.Append("</Plate>")
        sMemBuilder.Append("<FileGroup>")
        sMemBuilder.Append(parFileGroup)
        sMemBuilder.Append("</FileGroup>")
        sMemBuilder.Append("<History>")
        sMemBuilder.Append("0")
        sMemBuilder.Append("</History>")
        sMemBuilder.Append("<RecordNbr>")
        sMemBuilder.Append("")
        sMemBuilder.Append("</RecordNbr>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function
    ''' <summary>
    ''' Takes no arguments and builds the same option 0 string as XMLServerStatus.
    ''' </summary>
    Private Function XMLDriverSearch() As String
        ' Server Status
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("0")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function


    ''' <summary>
    ''' Option 9 downloads one search by session and search ID, with the same layout as the status
    ''' and delete requests.
    ''' </summary>
    Private Function XMLDownloadSearch(ByVal parSessionID As String, ByVal parSearchID As String) As String
        ' Search Download
        Dim sMemBuilder As New System.Text.StringBuilder

        sMemBuilder.Insert(0, "<DLrequest>")
        sMemBuilder.Append("<Option>")
        sMemBuilder.Append("9")
        sMemBuilder.Append("</Option>")
        sMemBuilder.Append("<SessionID>")
        sMemBuilder.Append(parSessionID)
        sMemBuilder.Append("</SessionID>")
        sMemBuilder.Append("<SearchID>")
        sMemBuilder.Append(parSearchID)
        sMemBuilder.Append("</SearchID>")
        sMemBuilder.Append("<RecordNbr>")
        sMemBuilder.Append("")
        sMemBuilder.Append("</RecordNbr>")
        sMemBuilder.Append("</DLrequest>")

        Return sMemBuilder.ToString
    End Function

    ''' <summary>
    ''' Reads the inquiry settings table into DS_DLSConfig1 and copies row 0 into the shared DLink
    ''' fields and the priority list. If the read fails, the dataset has already been cleared, so
    ''' the row count is 0 and the unconfigured branch below runs.
    ''' </summary>
    Private Sub LoadVariables()
        ' Load Variables
        Try
            ' The connection is opened only when closed; the Finally block closes it either way.
            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                Me.OleDbConnection1.Open()
            End If

            ' Clearing first keeps earlier rows from being added to again, so row 0 is always the
            ' freshly read row.
            Me.DS_DLSConfig1.Clear()

            Me.DA_DLSConfig.Fill(Me.DS_DLSConfig1)

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadVariables")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, MyBase.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()

        End Try

        ' Zero rows means no settings exist. The fields are then reset to built-in defaults, the
        ' priority list is left empty, and the buttons are disabled.
        If Not Me.BindingContext(Me.DS_DLSConfig1, "tbl_DLSCONFIG").Count > 0 Then
            MsgBox("Your system is not configured for online inquiries. Please go to 'Configuration' -> 'Alletix Configuration' on the menu to configure your system.", MsgBoxStyle.OkOnly, "Services not Installed/Configured")
            ' The IP and credentials are blank; only the host, port and timeout get fixed default
            ' values.
            DLinkIP = ""
            DlinkHost = "www.ellatro.com"
            DlinkPort = 10098 'ELLATRO: 10098, DPPA: 10095
            DlinkTimeout = 90000
            DLinkUserName = ""
            DLinkPassword = ""
            DLinkClientCode = ""
            NEWcboPriority.Items.Clear()
            DisableButtons()
        Else
            ' A stored "." stands for an empty IP.
            If Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_IP.ToString = "." Then
                DLinkIP = ""
            Else
                DLinkIP = Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_IP
            End If

            DlinkHost = Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_HOST
            DlinkPort = Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_PORT
            DlinkTimeout = Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_TIMEOUT
            ' The stored user name and client code are each passed through SecurityDecryptText
            ' three times before use.
            DLinkUserName = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_USERNAME)))



            DLinkClientCode = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_CLIENTCODE)))

            ' The password is never loaded from settings. It is supplied later by the password
            ' dialog in TestDLinkConnection.
            DLinkPassword = ""
            NEWcboPriority.Items.Clear()
            ' With DLSCONFIG_LIVEOK true, the list offers both priorities; otherwise it offers
            ' only the non-urgent one.
            If Me.DS_DLSConfig1.tbl_DLSCONFIG.Item(0).DLSCONFIG_LIVEOK Then
                NEWcboPriority.Items.Add("Live/Urgent Record Search")
                NEWcboPriority.Items.Add("Non-Urgent Record Search")
            Else
                NEWcboPriority.Items.Add("Non-Urgent Record Search")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True once the authorization objects are built, whatever the sample send returns. It
    ''' returns False when no password is entered or when building them throws.
    ''' </summary>
    Private Function TestDLinkConnection() As Boolean
        ' Test Server Status
        ProcessingPause = True
        ' The shared change-password flag is cleared before the dialog opens.
        DLSChangePassword = False
        Dim logonDlg As DLSPassword = New DLSPassword()
        ' The modal dialog is expected to leave DLinkPassword set. An empty value skips everything
        ' below, and the function returns False.
        logonDlg.ShowDialog(Me)
        ProcessingPause = False

        If DLinkPassword <> "" Then

            Try

                DLXMLDoc = New System.Xml.XmlDocument()
                ' Each branch builds only its own pair of objects. The later code reads from the
                ' same pair, chosen by the same flag.
                If Not UseTestAlletix Then
                    DLXMLSearch = New com.ellatro.AlletixOrderService.AlletixOrderServices
                    DLXMLAuthorization = New com.ellatro.AlletixOrderService.Authorization

                    DLXMLAuthorization.AcctID = DLinkClientCode
                    ' DLinkPassword holds an encoded form that is decoded three times. Because
                    ' SendOrder decodes it again the same way, the stored value must stay encoded.
                    DLXMLAuthorization.Password = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLinkPassword)))
                    DLXMLAuthorization.UserID = DLinkUserName
                    DLXMLAuthorization.NewPassword = ""
                    DLXMLSearch.AuthorizationValue = DLXMLAuthorization
                Else
                    DLXMLSearchQA = New com.ellatro.AlletixOrderServiceQA.AlletixOrderServices
                    DLXMLAuthorizationQA = New com.ellatro.AlletixOrderServiceQA.Authorization

                    DLXMLAuthorizationQA.AcctID = DLinkClientCode
                    DLXMLAuthorizationQA.Password = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLinkPassword)))
                    DLXMLAuthorizationQA.UserID = DLinkUserName
                    DLXMLAuthorizationQA.NewPassword = ""
                    DLXMLSearchQA.AuthorizationValue = DLXMLAuthorizationQA
                End If
                TestDLinkConnection = True
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": TestDLinkConnection")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                TestDLinkConnection = False
                ProcessingPause = True
                MsgBox("The Alletix commands could not be initialized. Please check to ensure the Alletix installation package has been installed." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Files Not Initialized")
                ProcessingPause = False
                DisableButtons()
            End Try

            If TestDLinkConnection Then
                ' The sample order uses the literal words "VIN", "License", "PlateType" and
                ' "Invoice" as its field values.
                Dim newOrders As New DL_Orders()
                Dim newOrder As New DL_Orders.DL_OrdersDL_Order
                If Not UseTestAlletix Then
                    GetOrder(DLXMLAuthorization.AcctID, DLXMLAuthorization.UserID, newOrder, "VIN", "License", "PlateType", "Invoice")
                Else
                    GetOrder(DLXMLAuthorizationQA.AcctID, DLXMLAuthorizationQA.UserID, newOrder, "VIN", "License", "PlateType", "Invoice")
                End If

                ' SendOrder throws when this array is empty, so exactly one order is wrapped here.
                newOrders.DL_Order = New DL_Orders.DL_OrdersDL_Order() {newOrder}
                Dim loginPassword As String
                Dim newPassword As String = ""
                Dim loginAcctID As String
                Dim loginUserID As String
                Dim lAPIRetVal As Integer

                If Not UseTestAlletix Then
                    loginPassword = DLXMLAuthorization.Password
                    loginAcctID = DLXMLAuthorization.AcctID
                    loginUserID = DLXMLAuthorization.UserID
                Else
                    loginPassword = DLXMLAuthorizationQA.Password
                    loginAcctID = DLXMLAuthorizationQA.AcctID
                    loginUserID = DLXMLAuthorizationQA.UserID
                End If

                Try
                    ' Exceptions other than SoapException, including the empty-orders error, reach
                    ' this handler and set the result to -1.
                    lAPIRetVal = SendOrder(loginAcctID, loginUserID, loginPassword, newPassword, newOrders, DLXMLDoc)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": TestDLinkConnection")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                    lAPIRetVal = -1
                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("There was an error processing your request: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                End Try
                ' Only a 0 result shows the success box. Non-zero results were already reported
                ' inside SendOrder or by the handler above.
                If lAPIRetVal = 0 Then
                    ProcessingPause = True
                    SplashPause = True
                    MessageBox.Show("Success!")
                    ProcessingPause = False
                    SplashPause = False
                End If
            End If

            ' The password is cleared on every path that had one, so the next test prompts again.
            DLinkPassword = ""
        End If
    End Function
    Private Function CheckLiveOK(ByVal parSessionID As String) As Boolean

    End Function

    ''' <summary>
    ''' Resets the four search-type flags to False and rebuilds the priority list. With
    ''' CreateDLSSession False, blnLiveOK is True, so the list is left empty. With it True, the list
    ''' gets "None" and DLXMLSearch is set to Nothing.
    ''' </summary>
    Private Sub EnableSearchTypes(ByVal CreateDLSSession As Boolean)
        Dim blnLiveOK As Boolean

        DlinkUrgentVIN = False
        DlinkNonUrgentVIN = False
        DlinkUrgentPlate = False
        DlinkNonUrgentPlate = False

        ' Load Search Types
        If CreateDLSSession Then
        Else
            blnLiveOK = True
        End If

        Me.NEWcboPriority.Items.Clear()

        If blnLiveOK Then
        Else
            Me.NEWcboPriority.Items.Add("None")
        End If

        If CreateDLSSession Then
            DLXMLSearch = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Looks up one impound by invoice number and copies the first matching row's vehicle fields
    ''' into the entry boxes. When no row matches, the user is told and the boxes are left
    ''' unchanged.
    ''' </summary>
    Private Sub LoadInvoiceDetails(ByVal InvoiceNumber As String)
        ' The ? placeholder is positional under OleDb, so the single parameter below fills it.
        Me.OleDbSelectCommand2.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
        Me.OleDbSelectCommand2.Parameters.Clear()
        ' A Nothing invoice number is sent as an empty string.
        Me.OleDbSelectCommand2.Parameters.AddWithValue("INVOICE_NUMBER", If(InvoiceNumber, ""))
        Try
            Me.DS_IMP_Information1.Clear()
            Me.OleDbConnection1.Open()
            Me.DA_Impounds.Fill(Me.DS_IMP_Information1)

            ' Only row 0 is used, even if several rows share the invoice number.
            If Me.BindingContext(Me.DS_IMP_Information1, "tbl_IMPOUNDS").Count > 0 Then
                NEWtxtInvoiceNumber.Text = InvoiceNumber
                NEWtxtLicense.Text = Me.DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString
                NEWtxtMake.Text = Me.DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString
                NEWtxtModel.Text = Me.DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString
                NEWtxtVIN.Text = Me.DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString
                NEWtxtYear.Text = Me.DS_IMP_Information1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString
            Else
                ProcessingPause = True
                MsgBox("No vehicle information was found with invoice number " & InvoiceNumber, MsgBoxStyle.OkOnly, "Invoice Not Found")
                ProcessingPause = False
            End If


        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadInvoiceDetails")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, MyBase.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Closing in Finally releases the connection on both the success path and the error
            ' path.
            Me.OleDbConnection1.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Fills a vehicle-record order with fixed routing, report, purpose and search settings. Only
    ''' the account, user, VIN, plate, plate type and invoice come from the caller; the invoice goes
    ''' into Quoteback.
    ''' </summary>
    Private Sub GetOrder(ByVal inAcctID As String, ByVal inUserID As String, ByRef inOrder As DL_Orders.DL_OrdersDL_Order, ByVal parVIN As String, ByVal parLicense As String, ByVal parPlateType As String, ByVal parInvoice As String)
        inOrder.OrderSource = DL_Orders.OrderSource.[NEW]
        inOrder.VROrder = New DL_Orders.DL_OrdersDL_OrderVROrder()
        inOrder.ProductCode = DL_Orders.ProductCode.VR
        inOrder.DestAcctID = inAcctID
        inOrder.DestRoute = DL_Orders.DestRoute.CO
        inOrder.DestUserID = inUserID
        ' This second assignment replaces the VROrder created above before any of its fields are
        ' set, so nothing is lost.
        inOrder.VROrder = New DL_Orders.DL_OrdersDL_OrderVROrder()
        inOrder.History = DL_Orders.HistoryType.CH
        inOrder.ProductCode = DL_Orders.ProductCode.VR
        inOrder.SourceAcctID = inAcctID
        inOrder.SourceRoute = DL_Orders.SourceRoute.CI
        inOrder.SourceUserID = inUserID
        ' The state is always "CA" and OrderID is always empty.
        inOrder.State = "CA"
        inOrder.ProcessType = DL_Orders.ProcessType.OL
        inOrder.ReportType = DL_Orders.ReportType.DLXML
        inOrder.ReportStyle = DL_Orders.ReportStyle.XML
        inOrder.PurposeCode = DL_Orders.PurposeCode.MISC
        inOrder.VROrder.PlateType = parPlateType
        inOrder.VROrder.VIN = parVIN
        inOrder.VROrder.Plate = parLicense
        inOrder.VROrder.VRSearchType = DL_Orders.VRSearchTypes.BestWay
        inOrder.Quoteback = parInvoice
        inOrder.OrderID = ""
    End Sub

    ''' <summary>
    ''' Serializes the orders, sends them to the live or QA service, and loads the reply into
    ''' parDLXMLDoc. It returns 0 only after the reply has parsed.
    ''' </summary>
    Private Function SendOrder(ByRef inAcctID As String, ByRef inUserID As String, ByRef inPassword As String, ByRef inNewPassword As String, ByVal inOrders As DL_Orders, ByRef parDLXMLDoc As System.Xml.XmlDocument) As Integer
        ' -1 is returned unless the send and parse both finish.
        Dim lRetVal As Integer = -1

        ' The check runs before the Try, so this exception always goes to the caller.
        If inOrders.DL_Order.Length = 0 Then
            Throw New Exception("There are no orders to send!")
        End If

        Try
            Dim sResponse As String
            ' The order XML is built once and reused if the REDO path retries.
            Dim sOrderXml As String = ToXml(inOrders)
            If Not UseTestAlletix Then
                DLXMLSearch = New com.ellatro.AlletixOrderService.AlletixOrderServices
                DLXMLAuthorization = New com.ellatro.AlletixOrderService.Authorization

                DLXMLAuthorization.AcctID = DLinkClientCode
                DLXMLAuthorization.Password = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLinkPassword)))
                DLXMLAuthorization.UserID = DLinkUserName
                DLXMLAuthorization.NewPassword = ""
                DLXMLSearch.AuthorizationValue = DLXMLAuthorization

                ' A proxy address of "." or empty means no proxy is set. Otherwise the proxy uses
                ' the current Windows credentials.
                If gvProxyAddress = "." Or gvProxyAddress = "" Then
                Else
                    Dim proxyLive As New System.Net.WebProxy(gvProxyAddress)
                    proxyLive.Credentials = System.Net.CredentialCache.DefaultCredentials
                    DLXMLSearch.Proxy = proxyLive
                End If

                sResponse = DLXMLSearch.sendOrders(sOrderXml)
            Else
                DLXMLSearchQA = New com.ellatro.AlletixOrderServiceQA.AlletixOrderServices
                DLXMLAuthorizationQA = New com.ellatro.AlletixOrderServiceQA.Authorization

                DLXMLAuthorizationQA.AcctID = DLinkClientCode
                DLXMLAuthorizationQA.Password = SecurityDecryptText(SecurityDecryptText(SecurityDecryptText(DLinkPassword)))
                DLXMLAuthorizationQA.UserID = DLinkUserName
                DLXMLAuthorizationQA.NewPassword = ""
                DLXMLSearchQA.AuthorizationValue = DLXMLAuthorizationQA

                If gvProxyAddress = "." Or gvProxyAddress = "" Then
                Else
                    Dim proxyQA As New System.Net.WebProxy(gvProxyAddress)
                    proxyQA.Credentials = System.Net.CredentialCache.DefaultCredentials
                    DLXMLSearchQA.Proxy = proxyQA
                End If

                sResponse = DLXMLSearchQA.sendOrders(sOrderXml)
            End If

            ' If the reply is not valid XML, LoadXml throws an exception that is not a
            ' SoapException, so it reaches the caller and lRetVal is not set to 0.
            parDLXMLDoc.LoadXml(sResponse)
            lRetVal = 0
        Catch ex As System.Web.Services.Protocols.SoapException
            Dim lErrorCode As Integer = 0
            ' HandleLoginSoapException decides the outcome and may change the ByRef credentials
            ' and lErrorCode. For OK or FAIL, the error is logged and shown and lErrorCode is
            ' returned.
            Select Case HandleLoginSoapException(ex, inAcctID, inUserID, inPassword, inNewPassword, lErrorCode)
                Case LOGON_ACTION.OK, LOGON_ACTION.FAIL
                    AppendSB(Me.Name.ToString & ": AlletixSendOrder")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()

                    ProcessingPause = True
                    SplashPause = True
                    MsgBox("There was an error processing your request: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False
                    ProcessingPause = False
                    Return lErrorCode
                ' REDO repeats the whole send recursively and returns that call's result, so each
                ' repeated REDO adds another level.
                Case LOGON_ACTION.REDO
                    lRetVal = SendOrder(inAcctID, inUserID, inPassword, inNewPassword, inOrders, parDLXMLDoc)
            End Select
            Return lRetVal
        End Try

        Return lRetVal
    End Function

    ''' <summary>
    ''' Serializes the orders with XmlSerializer into a UTF-8 memory stream and returns the decoded
    ''' text, trimmed.
    ''' </summary>
    Private Function ToXml(ByVal inOrders As DL_Orders) As String
        Dim sXml As String
        Dim memStream As New System.IO.MemoryStream()
        Dim xmlSer As New System.Xml.Serialization.XmlSerializer(GetType(DL_Orders))
        Dim xmlTextWriter As New System.Xml.XmlTextWriter(memStream, System.Text.Encoding.UTF8)

        xmlSer.Serialize(xmlTextWriter, inOrders)
        ' BaseStream is the same MemoryStream passed to the writer, so the serialized bytes are
        ' read from it.
        memStream = CType(xmlTextWriter.BaseStream, System.IO.MemoryStream)
        sXml = UTF8ByteArrayToString(memStream.ToArray())

        Return sXml.Trim()
    End Function

    ''' <summary>
    ''' Decodes the bytes as UTF-8 and trims leading and trailing whitespace; ToXml trims the result
    ''' again.
    ''' </summary>
    Public Function UTF8ByteArrayToString(ByVal characters As Byte()) As String
        Dim encoding As New System.Text.UTF8Encoding()
        Dim constructedString As String = encoding.GetString(characters)

        Return constructedString.Trim()
    End Function
End Class
