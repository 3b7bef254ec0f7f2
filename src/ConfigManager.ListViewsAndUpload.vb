' Fills the configuration form's data and lists, checks vehicle records before they go to the
' cloud service, and handles the company edit and version-date buttons. On load it fills the
' datasets for company, agency, court, employee, truck, web-service, parameter and version tables,
' then copies the rows into ListView grids and sets menu and picker state. The shared
' XProcessCount counter and WorkingBit bracket the load and the company-edit refresh, so only the
' outermost caller starts ClassXProcessing. The two upload functions write any failure text to a
' caller-supplied StreamWriter and return the raw service result, or "-5" when local checks fail.
Imports System.Text
Imports System.IO

Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs with NoEvents and SubFormLoading raised so control events fired while lists and pickers
    ''' are filled can tell they come from loading; both are cleared at the end, after the catch, so
    ''' they drop even when a table load throws.
    ''' </summary>
    Private Sub ConfigManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'SET GLOBAL NoEvents
        SubFormLoading = True
        NoEvents = True

        ' Entry half of the busy bracket: the counter is raised here and lowered before the method
        ' exits, so nested or overlapping work started elsewhere keeps WorkingBit set until the
        ' last one finishes.
        WorkingBit = True
        XProcessCount = XProcessCount + 1

        Dim ClassXProcessing_Instance As New TowAdmin.ClassXProcessing(10)

        ' Only the first holder of the counter starts the instance and resets the splash progress
        ' to 1 of 100; a count at or below zero is forced back to 1.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            ClassXProcessing_Instance.Start()
        End If

        ' The connection string must be set before any Load_tbl call, since every table load below
        ' goes through this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        Try
            ' The only difference between branches is the inactive filter: the "SQL" type compares
            ' INACTIVE with 0, while "MDE" and any other type compare it with False. Each filter
            ' string starts with a space because it is appended to a query.
            Select Case SQL_DatabaseType
                Case Is = "MDE"

                    Load_tbl_COMPANY_INFO("")
                    Load_tbl_AGENCY(" WHERE INACTIVE = False")
                    Load_tbl_COURT(" WHERE INACTIVE = False")
                    Load_tbl_EMPLOYEE(" WHERE INACTIVE = False")
                    Load_tbl_TRUCK(" WHERE INACTIVE = False")

                    Load_tbl_WS_TOWWEB("")

                    Load_tbl_DB_PARAMETERS("")


                ' Company info, web-service and parameter tables are loaded unfiltered here, as in
                ' the other branches.
                Case Is = "SQL"

                    Load_tbl_COMPANY_INFO("")
                    Load_tbl_AGENCY(" WHERE INACTIVE = 0")
                    Load_tbl_COURT(" WHERE INACTIVE = 0")
                    Load_tbl_EMPLOYEE(" WHERE INACTIVE = 0")
                    Load_tbl_TRUCK(" WHERE INACTIVE = 0")

                    Load_tbl_WS_TOWWEB("")

                    Load_tbl_DB_PARAMETERS("")


                ' Any database type other than "SQL" gets the same filters as "MDE".
                Case Else

                    Load_tbl_COMPANY_INFO("")
                    Load_tbl_AGENCY(" WHERE INACTIVE = False")
                    Load_tbl_COURT(" WHERE INACTIVE = False")
                    Load_tbl_EMPLOYEE(" WHERE INACTIVE = False")
                    Load_tbl_TRUCK(" WHERE INACTIVE = False")

                    Load_tbl_WS_TOWWEB("")

                    Load_tbl_DB_PARAMETERS("")

            End Select

            ' The list views read from the datasets just filled, so they must run after the
            ' Load_tbl calls; a throw in any load skips all of them.
            LoadCompanyListView()
            LoadAgencyListView()
            LoadCourtListView()
            LoadEmployeeListView()
            LoadTruckListView()

            LoadTowWebInfo()

            ' The versions table is filled here and read further down by the version-picker check,
            ' which tests its row count first.
            DA_tbl_VERSIONS.Fill(DS_tbl_VERSIONS1)


        Catch ex As Exception
            ' Details go to the shared log buffer first, and LogGSB writes them out before the
            ' user sees the box.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Processing and splash are paused while the modal box is open and resumed right after
            ' it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End Try

        '*********************************************************************
        'BEGIN SECURITY SETTINGS
        '********************************************************************************************************************
        If Security_Activate = True Then

            ' Add and Edit menus are changed only when Security_Activate is set; otherwise they
            ' keep their designer state.
            If Not Security_Configuration_Add = True Then
                mnuAdd.Enabled = False
            Else 'SECURITY ACCESS IS GRANTED
                mnuAdd.Enabled = True
            End If

            If Not Security_Configuration_Edit = True Then
                mnuEdit.Enabled = False
            Else 'SECURITY ACCESS IS GRANTED
                mnuEdit.Enabled = True
            End If


        End If
        '********************************************************************************************************************
        'END SECURITY SETTINGS
        '*******************************************************************************************************************

        'DO THIS FOR v4.16.2.35
        'Default Version
        If DS_tbl_VERSIONS1.tbl_VERSIONS.Count > 0 AndAlso Not DS_tbl_VERSIONS1.tbl_VERSIONS(0).IsNull("VERSION_4_162_35") AndAlso DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_4_162_35 > CDate("1/2/1901") Then
            ' Reached only when a versions row exists, its column is not null and its date is
            ' later than a fixed cutoff; in every other case the button and picker keep their
            ' designer state.
            COMbtn16235.Visible = True
            COMbtn16235.Enabled = True
            COMbtn16235.Text = "Edit"
            COMdtp16235.Visible = True
            ' The picker is set through Value, and then stays locked until Edit is pressed.
            COMdtp16235.Value = DS_tbl_VERSIONS1.tbl_VERSIONS(0).VERSION_4_162_35
            COMdtp16235.Enabled = False
        End If
        '-----------------

        'ALWAYS OPENS AT THIS SIZE
        Me.Size = New System.Drawing.Size(708, 510)

        ' Exit half of the bracket; when the count reaches zero, WorkingBit clears and this
        ' method's reference to the processing instance is dropped before a forced collection.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False

            ClassXProcessing_Instance = Nothing
            GC.Collect()
        End If

        'CLEAR GLOBAL NoEvents
        NoEvents = False
        ' Cleared last so events raised by the size change and the security settings above still
        ' see the form as loading.
        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Copies each company row into the list in dataset order, name first and then phone and
    ''' address columns as subitems.
    ''' </summary>
    Private Sub LoadCompanyListView()
        Dim ix As Integer = 0
        ' The row count comes from the binding context's currency manager for the table, and the
        ' loop indexes the typed table by position up to that count.
        Dim Limit As Integer = Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Count

        If Limit > 0 Then
            ' Clearing first keeps list indexes in step with row indexes, so Items(ix) below
            ' always refers to the item just added for row ix. With no rows the list is not
            ' touched.
            COMlvwCompanyInfo.Items.Clear()
            Do While ix < Limit
                ' ToString on each field assumes the typed row returns a value; a null column in a
                ' typed row throws, which in the load path is caught by the handler there.
                COMlvwCompanyInfo.Items.Add(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(ix).COMPANY_NAME.ToString)
                COMlvwCompanyInfo.Items(ix).SubItems.Add(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(ix).COMPANY_PHONE.ToString)
                COMlvwCompanyInfo.Items(ix).SubItems.Add(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(ix).STREET_ADDRESS.ToString)
                COMlvwCompanyInfo.Items(ix).SubItems.Add(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(ix).STREET_CITY.ToString)
                COMlvwCompanyInfo.Items(ix).SubItems.Add(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(ix).STREET_STATE.ToString)
                COMlvwCompanyInfo.Items(ix).SubItems.Add(DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO(ix).STREET_ZIP.ToString)
                ix = ix + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the company list, with agency rows and an extra active column.
    ''' </summary>
    Private Sub LoadAgencyListView()
        Dim ix As Integer = 0
        Dim Limit As Integer = Me.BindingContext(DS_tbl_AGENCY1, "tbl_AGENCY").Count
        Dim BuildInactive As String

        If Limit > 0 Then
            AGNlvwAgencyInfo.Items.Clear()
            Do While ix < Limit
                'Change Inactive Active Flags for Viewing
                If DS_tbl_AGENCY1.tbl_AGENCY(ix).INACTIVE = True Then
                    ' The displayed flag is the inverse of INACTIVE: a row with INACTIVE = True
                    ' shows "NO", and any other row shows "YES".
                    BuildInactive = "NO"
                Else
                    BuildInactive = "YES"
                End If

                AGNlvwAgencyInfo.Items.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_CODE.ToString)
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_NAME.ToString)
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_PHONE.ToString)
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_ADDRESS.ToString)
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_CITY.ToString)
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_STATE.ToString)
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_ZIP.ToString)
                ' Hourly and daily rates are shown through FormatCurrency using the current
                ' culture, so a stored 45 shows as $45.00 under a US culture.
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(FormatCurrency(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_HOURLY_RATE.ToString))
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(FormatCurrency(DS_tbl_AGENCY1.tbl_AGENCY(ix).AGENCY_DAILY_RATE.ToString))
                AGNlvwAgencyInfo.Items(ix).SubItems.Add(BuildInactive)
                ix = ix + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Court rows follow the agency pattern without rate columns; the last subitem is the inverted
    ''' INACTIVE flag.
    ''' </summary>
    Private Sub LoadCourtListView()
        Dim ix As Integer = 0
        Dim Limit As Integer = Me.BindingContext(DS_tbl_COURT1, "tbl_COURT").Count
        Dim BuildInactive As String

        If Limit > 0 Then
            CRTlvwCourtInfo.Items.Clear()
            Do While ix < Limit
                'Change Inactive Active Flags for Viewing
                If DS_tbl_COURT1.tbl_COURT(ix).INACTIVE = True Then
                    BuildInactive = "NO"
                Else
                    BuildInactive = "YES"
                End If

                CRTlvwCourtInfo.Items.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_CODE.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_NAME.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_PHONE.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_ADDRESS.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_CITY.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_STATE.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(DS_tbl_COURT1.tbl_COURT(ix).COURT_ZIP.ToString)
                CRTlvwCourtInfo.Items(ix).SubItems.Add(BuildInactive)
                ix = ix + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Employee rows carry two display flags: texting is shown directly (True gives "YES"), while
    ''' the last column inverts INACTIVE.
    ''' </summary>
    Private Sub LoadEmployeeListView()
        Dim ix As Integer = 0
        Dim Limit As Integer = Me.BindingContext(DS_tbl_EMPLOYEE1, "tbl_EMPLOYEE").Count
        Dim BuildInactive As String
        Dim BuildTextEnabled As String

        If Limit > 0 Then
            EMPlvwEmployeeInfo.Items.Clear()
            Do While ix < Limit
                'Change Inactive Active Flags for Viewing
                If DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).INACTIVE = True Then
                    BuildInactive = "NO"
                Else
                    BuildInactive = "YES"
                End If

                ' Unlike INACTIVE, this flag is not inverted, so the two YES/NO columns follow
                ' opposite rules.
                If DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_TEXT_ENABLED = True Then
                    BuildTextEnabled = "YES"
                Else
                    BuildTextEnabled = "NO"
                End If

                EMPlvwEmployeeInfo.Items.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_CODE.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_NAME.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(BuildTextEnabled)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_HOME_NUMBER.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_ADDRESS.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_CITY.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_STATE.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(DS_tbl_EMPLOYEE1.tbl_EMPLOYEE(ix).EMPLOYEE_ZIP.ToString)
                EMPlvwEmployeeInfo.Items(ix).SubItems.Add(BuildInactive)
                ix = ix + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Truck rows: number, body, license, VIN, comments, then the inverted INACTIVE flag.
    ''' </summary>
    Private Sub LoadTruckListView()
        Dim ix As Integer = 0
        Dim Limit As Integer = Me.BindingContext(DS_tbl_TRUCK1, "tbl_TRUCK").Count
        Dim BuildInactive As String

        If Limit > 0 Then
            VEHlvwVehicleInfo.Items.Clear()
            Do While ix < Limit
                'Change Inactive Active Flags for Viewing
                If DS_tbl_TRUCK1.tbl_TRUCK(ix).INACTIVE = True Then
                    BuildInactive = "NO"
                Else
                    BuildInactive = "YES"
                End If

                VEHlvwVehicleInfo.Items.Add(DS_tbl_TRUCK1.tbl_TRUCK(ix).TRUCK_NUMBER.ToString)
                VEHlvwVehicleInfo.Items(ix).SubItems.Add(DS_tbl_TRUCK1.tbl_TRUCK(ix).TRUCK_BODY.ToString)
                VEHlvwVehicleInfo.Items(ix).SubItems.Add(DS_tbl_TRUCK1.tbl_TRUCK(ix).TRUCK_LICENSE_NUMBER.ToString)
                VEHlvwVehicleInfo.Items(ix).SubItems.Add(DS_tbl_TRUCK1.tbl_TRUCK(ix).TRUCK_VIN.ToString)
                VEHlvwVehicleInfo.Items(ix).SubItems.Add(DS_tbl_TRUCK1.tbl_TRUCK(ix).TRUCK_COMMENTS.ToString)
                VEHlvwVehicleInfo.Items(ix).SubItems.Add(BuildInactive)
                ix = ix + 1
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Reads only the first web-service row; with no rows the checkbox keeps its current state.
    ''' </summary>
    Private Sub LoadTowWebInfo()

        If Me.BindingContext(DS_tbl_WS_TOWWEB1, "tbl_WS_TOWWEB").Count > 0 Then
            COMchkEnableTowWeb.Checked = DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE

        End If

    End Sub

    ''' <summary>
    ''' Checks the vehicle fields, then calls the legacy inventory-add service. A dot in a field
    ''' means no value was entered. Failures are written to parSW; the return value is the service
    ''' result as a string, or "-5" when local checks fail and no call is made.
    ''' </summary>
    Private Function UploadInventoryVehicle(ByRef parSW As StreamWriter,
                                            ByVal parInvoiceNumber As String,
                                            ByVal parBusinessName As String,
                                            ByVal parImpoundCharges As String,
                                            ByVal parImpoundDateTime As String,
                                            ByVal parImpoundLocationCity As String,
                                            ByVal parImpoundLocationLine1 As String,
                                            ByVal parImpoundLocationPostalCode As String,
                                            ByVal parImpoundLocationState As String,
                                            ByVal parImpoundStorageRate As String,
                                            ByVal parVehicleLicenseNumber As String,
                                            ByVal parVehicleLicenseState As String,
                                            ByVal parVehicleMake As String,
                                            ByVal parVehicleModel As String,
                                            ByVal parVehicleVin As String,
                                            ByVal parVehicleYear As String) As String

        Dim Ret As String = ""
        Dim appServices As New TowAdminGlobal_NoObfuscate.AzureServices
        Dim ValidationString As New StringBuilder
        ' The prefix is placed first and each failed check appends its own reason, so all problems
        ' are reported in one line, for example "Validation failed, reason(s): Vehicle Make is
        ' required; Year is invalid...".
        ValidationString.Insert(0, "Validation failed, reason(s):")
        Dim ServiceProceed As Boolean = True

        ' A missing VIN is allowed and sent as "UNKNOWN"; only a VIN longer than 17 characters
        ' stops the upload.
        If parVehicleVin = "." Then
            parVehicleVin = "UNKNOWN"
        Else
            If parVehicleVin.Length > 17 Then
                ServiceProceed = False
                ValidationString.Append(" VIN is too long;")
            End If
        End If

        If parVehicleMake = "." Then
            ServiceProceed = False
            ValidationString.Append(" Vehicle Make is required;")
        End If

        If parVehicleModel = "." Then
            ServiceProceed = False
            ValidationString.Append(" Vehicle Model is required;")
        End If

        ' Only length is checked: "2019" and "19" pass, "20190" fails, and a non-numeric "ABCD"
        ' also passes.
        If parVehicleYear.Length > 4 Then
            ServiceProceed = False
            ValidationString.Append(" Year is invalid (use four or two digit year);")
        End If

        ' A license plate must be present and at most 8 characters; a 9-character plate is
        ' rejected.
        If parVehicleLicenseNumber = "." Then
            ServiceProceed = False
            ValidationString.Append(" License Plate Number is required;")
        Else
            If parVehicleLicenseNumber.Length > 8 Then
                ServiceProceed = False
                ValidationString.Append(" License Plate Number is too long;")
            End If
        End If

        ' State is limited to 2 characters, so "TX" passes and "TEX" fails.
        If parVehicleLicenseState = "." Then
            ServiceProceed = False
            ValidationString.Append(" License Plate Registration State is required;")
        Else
            If parVehicleLicenseState.Length > 2 Then
                ServiceProceed = False
                ValidationString.Append(" License Plate Registration State is too long (use two character state abbreviation);")
            End If
        End If

        ' The service is called only when no check above cleared ServiceProceed.
        If ServiceProceed = True Then

            'LEGACY
            Ret = appServices.LegacyVehicleInventoryAdd(parBusinessName,
                                                        parImpoundCharges, parImpoundDateTime,
                                                        parImpoundLocationCity, parImpoundLocationLine1, parImpoundLocationPostalCode,
                                                        parImpoundLocationState, parImpoundStorageRate,
                                                        parVehicleLicenseNumber, parVehicleLicenseState,
                                                        parVehicleMake, parVehicleModel,
                                                        parVehicleVin, parVehicleYear).ToString

            ' Known failure codes are logged with the code in the log entry and turned into a
            ' readable line on parSW; the value is returned unchanged either way.
            Select Case Ret
                ' An empty result, "0" and the all-zero GUID, bare or in quotes, are all treated
                ' as the service not running.
                Case "0", 0, "", "00000000-0000-0000-0000-000000000000", """00000000-0000-0000-0000-000000000000"""
                    AppendSB(Me.Name.ToString & ": UploadInventoryVehicle (0)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to execute.")

                Case "-1", -1
                    AppendSB(Me.Name.ToString & ": UploadInventoryVehicle (-1)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to validate the information submitted.")

                Case "-2", -2
                    AppendSB(Me.Name.ToString & ": UploadInventoryVehicle (-2)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to validate your credentials.")

                Case "-3", -3
                    AppendSB(Me.Name.ToString & ": UploadInventoryVehicle (-3)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to update the database.")

                Case "-4", -4
                    AppendSB(Me.Name.ToString & ": UploadInventoryVehicle (-4)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service executed, but was unable to verify the update.")

                ' Any other result counts as success; nothing is written to parSW for it.
                Case Else
                    Try
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": UploadInventoryVehicle")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                    End Try
            End Select

        Else
            ' "-5" marks a local validation failure, kept apart from the service's own 0 to -4
            ' codes.
            Ret = "-5"
            parSW.WriteLine(ValidationString.ToString)
        End If

        Return Ret

    End Function

    ''' <summary>
    ''' Auction counterpart of the inventory upload. VIN, make, model and year are checked the same
    ''' way, but license number is not checked and no state is taken. The same result codes are
    ''' logged and written to parSW.
    ''' </summary>
    Private Function UploadAuctionVehicle(ByRef parSW As StreamWriter,
                                          ByVal parInvoiceNumber As String,
                                          ByVal parVehicleVIN As String,
                                          ByVal parVehicleMake As String,
                                          ByVal parVehicleModel As String,
                                          ByVal parVehicleYear As String,
                                          ByVal parVehicleLicenseNumber As String,
                                          ByVal parAuctionDateTime As DateTime,
                                          ByVal parAuctionId As String) As String

        Dim Ret As String = ""
        Dim appServices As New TowAdminGlobal_NoObfuscate.AzureServices
        Dim ValidationString As New StringBuilder
        ValidationString.Insert(0, "Validation failed, reason(s):")
        Dim ServiceProceed As Boolean = True

        ' A VIN given as "." is sent as "UNKNOWN"; a VIN longer than 17 characters fails.
        If parVehicleVIN = "." Then
            parVehicleVIN = "UNKNOWN"
        Else
            If parVehicleVIN.Length > 17 Then
                ServiceProceed = False
                ValidationString.Append(" VIN is too long;")
            End If
        End If

        If parVehicleMake = "." Then
            ServiceProceed = False
            ValidationString.Append(" Vehicle Make is required;")
        End If

        If parVehicleModel = "." Then
            ServiceProceed = False
            ValidationString.Append(" Vehicle Model is required;")
        End If

        ' Same length-only year check as the inventory upload.
        If parVehicleYear.Length > 4 Then
            ServiceProceed = False
            ValidationString.Append(" Year is invalid (use four or two digit year);")
        End If

        ' The auction date is split into separate strings with no zero padding, so 9:05 on 3 March
        ' gives month "3", hour "9" and minute "5". An empty string is passed between the license
        ' number and the VIN.
        If ServiceProceed = True Then

            'LEGACY
            Ret = appServices.Auction_AddVehicle_Legacy(parVehicleMake,
                                                        parVehicleModel,
                                                        parVehicleLicenseNumber,
                                                        "",
                                                        parVehicleVIN,
                                                        parVehicleYear,
                                                        parAuctionDateTime.Year.ToString,
                                                        parAuctionDateTime.Month.ToString,
                                                        parAuctionDateTime.Day.ToString,
                                                        parAuctionDateTime.Hour.ToString,
                                                        parAuctionDateTime.Minute.ToString,
                                                        parAuctionId)

            ' Result handling matches the inventory upload: 0-like values and -1 to -4 write a
            ' message, and anything else writes nothing.
            Select Case Ret
                Case "0", 0, "", "00000000-0000-0000-0000-000000000000", """00000000-0000-0000-0000-000000000000"""
                    AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (0)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to execute.")

                Case "-1", -1
                    AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-1)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to validate the information submitted.")

                Case "-2", -2
                    AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-2)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to validate your credentials.")

                Case "-3", -3
                    AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-3)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service was unable to update the database.")

                Case "-4", -4
                    AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-4)")
                    LogGSB()
                    parSW.WriteLine("The cloud integration web service executed, but was unable to verify the update.")

                Case Else
                    Try
                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": UploadAuctionVehicle")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()

                    End Try
            End Select

        Else
            ' Returned without calling the service, with the collected reasons written to parSW.
            Ret = "-5"
            parSW.WriteLine(ValidationString.ToString)
        End If

        Return Ret

    End Function

    ''' <summary>
    ''' Opens the company dialog for the selected row, then reloads the company table and rebuilds
    ''' its list so edits made in the dialog show up.
    ''' </summary>
    Private Sub COMbtnEditCompany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMbtnEditCompany.Click

        Dim CompanyInfo_Instance As CompanyInfo
        Dim ClassXProcessing_Instance As TowAdmin.ClassXProcessing

        If COMlvwCompanyInfo.SelectedItems.Count < 1 Then
            MsgBox("Please select a company to edit.", , "No Company Selected")
        Else
            ' ConfigSQL is a shared filter built from the selected company name and set before the
            ' dialog opens, so the dialog can use it when it loads; the name goes through
            ' SQLStringPrepSQL before it is quoted.
            ConfigSQL = " WHERE COMPANY_NAME = '" & SQLStringPrepSQL(COMlvwCompanyInfo.SelectedItems(0).Text) & "'"
            ' The dialog also gets the selected list index, which matches the dataset row index
            ' because the list is built in row order.
            CompanyInfo_Instance = New CompanyInfo(COMlvwCompanyInfo.SelectedIndices(0))
            CompanyInfo_Instance.ShowDialog(Me)
            ' ShowDialog blocks until the dialog closes, so the loading flag is cleared only after
            ' it is gone.
            SubFormLoading = False

            ' Same busy bracket as the form load, around the reload only.
            WorkingBit = True
            XProcessCount = XProcessCount + 1

            ClassXProcessing_Instance = New TowAdmin.ClassXProcessing(10)

            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                ClassXProcessing_Instance.Start()
            End If

            ' The company table is loaded unfiltered, matching the form load, before the list is
            ' rebuilt from it.
            Load_tbl_COMPANY_INFO("")

            LoadCompanyListView()

            ' The count is lowered again even when this call did not start the instance; the
            ' instance is released only when the count reaches zero.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False

                ClassXProcessing_Instance = Nothing
                GC.Collect()
            End If

        End If

    End Sub

#Region " ------------------------- MAINT TAB CONTROL STRIP ------------------------- "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

#End Region

    ''' <summary>
    ''' The button caption holds the state: "Edit" unlocks the picker and switches the caption to
    ''' "Save"; "Save" stores the versions table, then locks the picker and switches back. Any other
    ''' caption does nothing.
    ''' </summary>
    Private Sub COMbtn16235_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMbtn16235.Click

        If COMbtn16235.Text = "Edit" Then
            COMbtn16235.Text = "Save"
            COMdtp16235.Enabled = True
        ElseIf COMbtn16235.Text = "Save" Then
            ' The save happens before the picker is locked again, so the stored value is the one
            ' the user picked while it was unlocked.
            Save_tbl_VERSIONS()
            COMbtn16235.Text = "Edit"
            COMdtp16235.Enabled = False
        End If

    End Sub

End Class
