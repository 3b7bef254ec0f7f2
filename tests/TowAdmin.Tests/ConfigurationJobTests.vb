' Configuration, each job run from the main window's Configuration and Administration menus on a
' copy of the upgraded database (TestDatabase.StartProgram), reading back what was saved.
Public Class ConfigurationJobTests

    ''' <summary>
    ''' Runs one SQL statement on its own connection and returns the first column of the first row,
    ''' or Nothing when there is no row; INSERT calls ignore the result. The connection is opened
    ''' and disposed on each call, so no connection of the check code stays open across the
    ''' program's own actions.
    ''' </summary>
    Private Shared Function Scalar(ByVal sql As String) As Object
        ' Assembly.GetType searches only the given assembly, so the connection class is the one
        ' reachable through the program's own assembly, and checks read the database through the
        ' same class the program writes with.
        Dim asm As Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly
        ' Connection() supplies the connection string as the constructor argument; the instance is
        ' created late-bound and used only through the DbConnection base type.
        Using c As Data.Common.DbConnection = CType(Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), Connection()), Data.Common.DbConnection)
            c.Open()
            Dim cmd As Data.Common.DbCommand = c.CreateCommand()
            cmd.CommandText = sql
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A licensed database holds its company; a new one has none, and none is added by the program.
    Private Shared Sub AddCompany()
        ' Fills every listed column, text with '.' and the three rates with 0, so the row is
        ' complete. Later checks rely on its name, 'Licensed Co', being the first company offered
        ' and the default company of a new account.
        Scalar("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME, COMPANY_PHONE, COMPANY_FAX, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, TAX_ID, AUTHORIZED_AGENT, RTTO, AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_ZIP, AUCTION_TIME, TAX_RATE, BASE_RATE, MILEAGE_RATE) VALUES ('Licensed Co', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', 0, 0, 0)")
    End Sub

    ' Configuration Manager adds an employee, a truck, an agency and a court, and edits the truck and the
    ' company; an inactive employee is listed only with Show Inactive; a column click sorts the list; a new
    ' impound offers the new truck and driver.
    <Fact>
    Public Sub ConfigurationManagerAddsEmployeeTruckAgencyCourtAndCompany()
        ' Starts the program first, so the company row below goes into the database copy this run
        ' uses.
        Dim w As TowAdmin.MainWindow = StartProgram()
        AddCompany()
        ' Cleared after setup, so the closing Assert.Empty covers only what the configuration
        ' steps produced.
        Messages.Clear()
        ' Counts and texts are captured inside the form handlers and asserted only after the menu
        ' click that opened the manager has returned.
        Dim employees, withInactive, busy As Integer
        Dim firstByName As String = ""
        ' The handler is registered before the click that opens the form. Each nested WhenShown
        ' below is likewise registered before the click that opens its dialog, since that click
        ' can open the dialog modally and not return until it closes.
        WhenShown("ConfigManager", Sub(f)
                                       Dim cm As TowAdmin.ConfigManager = CType(f, TowAdmin.ConfigManager)
                                       ' Load has ended: its busy count is back to 0 (the busy box closes).
                                       busy = TowAdmin.TowAdminGlobal.XProcessCount
                                       ' First employee: active by default, so it is expected in
                                       ' the list before Show Inactive is checked.
                                       WhenShown("EmployeeInfo", Sub(d)
                                                                     Dim e As TowAdmin.EmployeeInfo = CType(d, TowAdmin.EmployeeInfo)
                                                                     e.txtEMPLOYEE_CODE.Text = "JD"
                                                                     e.txtEMPLOYEE_NAME.Text = "John Driver"
                                                                     e.btnUpdate.PerformClick()
                                                                 End Sub)
                                       ' Run invokes the named member, here PerformClick on the
                                       ' menu item, which opens the EmployeeInfo dialog handled
                                       ' just above.
                                       Run(cm.mnuAddEmployee, "PerformClick")
                                       ' Second employee, saved as inactive. With it, the list
                                       ' holds 1 row without Show Inactive and 2 rows with it,
                                       ' which gives the expected values of employees and
                                       ' withInactive.
                                       WhenShown("EmployeeInfo", Sub(d)
                                                                     Dim e As TowAdmin.EmployeeInfo = CType(d, TowAdmin.EmployeeInfo)
                                                                     e.txtEMPLOYEE_CODE.Text = "AB"
                                                                     e.txtEMPLOYEE_NAME.Text = "Ann Idle"
                                                                     e.chkInactive.Checked = True
                                                                     e.btnUpdate.PerformClick()
                                                                 End Sub)
                                       Run(cm.mnuAddEmployee, "PerformClick")
                                       ' Read before Show Inactive is checked, so only the active
                                       ' employee is counted.
                                       employees = cm.EMPlvwEmployeeInfo.Items.Count
                                       ' Setting Checked raises CheckedChanged; the count read on
                                       ' the next line is 2 only if the list refills during that
                                       ' event.
                                       cm.chkShowInactive.Checked = True
                                       withInactive = cm.EMPlvwEmployeeInfo.Items.Count
                                       ' Calls the column-click handler directly for column 1.
                                       ' Sorting on it puts 'Ann Idle' before 'John Driver', so
                                       ' row 0's first-column text, the code, becomes "AB".
                                       Run(cm, "EMPlvwEmployeeInfo_ColumnClick", cm.EMPlvwEmployeeInfo, New Windows.Forms.ColumnClickEventArgs(1))
                                       firstByName = cm.EMPlvwEmployeeInfo.Items(0).Text
                                       ' A new truck with number and make; the edit below must
                                       ' keep the make while it changes the model.
                                       WhenShown("TruckInfo", Sub(d)
                                                                  Dim t As TowAdmin.TruckInfo = CType(d, TowAdmin.TruckInfo)
                                                                  t.txtTRUCK_NUMBER.Text = "T7"
                                                                  t.txtTRUCK_MAKE.Text = "Ford"
                                                                  t.btnUpdate.PerformClick()
                                                              End Sub)
                                       Run(cm.mnuAddVehicle, "PerformClick")
                                       ' The vehicle list sits on a tab. That tab is opened as a
                                       ' user would before a row of the list is selected.
                                       Shown(cm.VEHlvwVehicleInfo)
                                       ' The edit checked below lands on T7 only if the new truck
                                       ' is row 0 of the vehicle list.
                                       cm.VEHlvwVehicleInfo.Items(0).Selected = True
                                       ' Only the model is changed here; the asserts expect the
                                       ' make "Ford" to survive the edit.
                                       WhenShown("TruckInfo", Sub(d)
                                                                  Dim t As TowAdmin.TruckInfo = CType(d, TowAdmin.TruckInfo)
                                                                  t.txtTRUCK_MODEL.Text = "F-450"
                                                                  t.btnUpdate.PerformClick()
                                                              End Sub)
                                       Run(cm.mnuEditVehicle, "PerformClick")
                                       ' The agency and court dialogs follow the same
                                       ' fill-then-update pattern as the employee dialog.
                                       WhenShown("AgencyInfo", Sub(d)
                                                                   Dim a As TowAdmin.AgencyInfo = CType(d, TowAdmin.AgencyInfo)
                                                                   a.txtAGENCY_CODE.Text = "CHP"
                                                                   a.txtAGENCY_NAME.Text = "Highway Patrol"
                                                                   a.btnUpdate.PerformClick()
                                                               End Sub)
                                       Run(cm.mnuAddAgency, "PerformClick")
                                       WhenShown("CourtInfo", Sub(d)
                                                                  Dim c As TowAdmin.CourtInfo = CType(d, TowAdmin.CourtInfo)
                                                                  c.txtCOURT_CODE.Text = "SC1"
                                                                  c.txtCOURT_NAME.Text = "Superior Court"
                                                                  c.btnUpdate.PerformClick()
                                                              End Sub)
                                       Run(cm.mnuAddCourt, "PerformClick")
                                       ' Company edit: the single company row from AddCompany is
                                       ' row 0. The unfiltered COMPANY_NAME query below returns
                                       ' its new name only because it is the only company.
                                       WhenShown("CompanyInfo", Sub(d)
                                                                    Dim c As TowAdmin.CompanyInfo = CType(d, TowAdmin.CompanyInfo)
                                                                    c.txtCOMPANY_NAME.Text = "Acme Towing"
                                                                    c.btnUpdate.PerformClick()
                                                                End Sub)
                                       cm.COMlvwCompanyInfo.Items(0).Selected = True
                                       Run(cm.mnuEditCompany, "PerformClick")
                                       ' Closing the manager ends this handler, which lets the
                                       ' menu click below return.
                                       cm.Close()
                                   End Sub)
        ' Every step above runs inside this click; the asserts that follow see only what was
        ' saved.
        Run(w.mnuConfigurationManager, "PerformClick")
        ' Zero means every busy increment made during Load was matched by a decrement.
        Assert.Equal(0, busy)
        Assert.Equal("John Driver", Scalar("SELECT EMPLOYEE_NAME FROM tbl_EMPLOYEE WHERE EMPLOYEE_CODE = 'JD'"))
        Assert.Equal(1, employees)
        Assert.Equal(2, withInactive)
        Assert.Equal("AB", firstByName)
        Assert.Equal("Ford", Scalar("SELECT TRUCK_MAKE FROM tbl_TRUCK WHERE TRUCK_NUMBER = 'T7'"))
        Assert.Equal("F-450", Scalar("SELECT TRUCK_MODEL FROM tbl_TRUCK WHERE TRUCK_NUMBER = 'T7'"))
        Assert.Equal("Highway Patrol", Scalar("SELECT AGENCY_NAME FROM tbl_AGENCY WHERE AGENCY_CODE = 'CHP'"))
        Assert.Equal("Superior Court", Scalar("SELECT COURT_NAME FROM tbl_COURT WHERE COURT_CODE = 'SC1'"))
        Assert.Equal("Acme Towing", Scalar("SELECT COMPANY_NAME FROM tbl_COMPANY_INFO"))
        ' Asserts that no message box was recorded during any of the configuration steps.
        Assert.Empty(Messages)
        ' A new impound offers the new truck and the active driver (the lists of its truck and driver boxes).
        Dim trucks, drivers As New List(Of String)
        ' The details form opens from the new-impound form's Add New. Its handler is therefore
        ' registered inside the outer handler, before that click.
        WhenShown("IMPNewImpound1", Sub(f)
                                        WhenShown("IMPInformation", Sub(d)
                                                                        Dim i As TowAdmin.IMPInformation = CType(d, TowAdmin.IMPInformation)
                                                                        ' The typed DataSets behind the truck and driver
                                                                        ' boxes are read directly; their rows are the
                                                                        ' choices the form offers.
                                                                        For Each r As Data.DataRow In i.DS_IMP_Truck_Info1.Tables("tbl_TRUCK").Rows
                                                                            trucks.Add(r("TRUCK_NUMBER"))
                                                                        Next
                                                                        For Each r As Data.DataRow In i.DS_IMP_Employee_Info1.Tables("tbl_EMPLOYEE").Rows
                                                                            drivers.Add(r("EMPLOYEE_CODE"))
                                                                        Next
                                                                        ' Applying ends the details form, so the Add New
                                                                        ' click can return.
                                                                        Run(i.IMPbtnApply, "PerformClick")
                                                                    End Sub)
                                        ' The invoice number is entered before Add New, which
                                        ' opens the details form.
                                        CType(f, TowAdmin.IMPNewImpound1).txtInvoiceNumber.Text = "N1"
                                        Run(CType(f, TowAdmin.IMPNewImpound1).btnAddNew, "PerformClick")
                                    End Sub)
        Run(w, "MAINlblNewImpound_Click")
        Assert.Contains("T7", trucks)
        Assert.Contains("JD", drivers)
        ' The inactive employee "AB" must not be offered as a driver, even though it is in
        ' tbl_EMPLOYEE.
        Assert.DoesNotContain("AB", drivers)
        ' Closing the MDI parent ends the program started by StartProgram, so the next run starts
        ' fresh.
        w.MdiParent.Close()
    End Sub

    ' Picks file in the next open-file dialog (again until the dialog takes it).
    Private Shared Sub PickFile(ByVal file As String)
        ' The shown form is the dialog's window. Its private "owner" field holds the FileDialog,
        ' whose private controls are then driven directly: the file view, the file name box and
        ' the open button.
        WhenShown("DialogForm", Sub(f)
                                    Dim d As Object = f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                    ' The fields are looked up on FileDialog itself, because
                                    ' Type.GetField does not return private fields declared on a
                                    ' base class when it is asked through a derived type such as
                                    ' OpenFileDialog.
                                    Dim t As Type = GetType(Windows.Forms.FileDialog)
                                    ' Clears any selected entry so the typed name, not a
                                    ' highlighted file, is what the open button acts on.
                                    CType(t.GetField("mwfFileView", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Windows.Forms.ListView).SelectedItems.Clear()
                                    ' The full path is typed into the file name box, so the
                                    ' dialog's current folder does not matter.
                                    CType(t.GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Windows.Forms.ComboBox).Text = file
                                    CType(t.GetField("openSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Windows.Forms.Button).PerformClick()
                                    ' If the dialog is still visible after the click, the same
                                    ' steps are registered again for its next showing, repeating
                                    ' until the name is accepted.
                                    If f.Visible Then PickFile(file)
                                End Sub)
    End Sub

    ' A customer account with an authorized agent, a linked file and the company chosen last; the companies
    ' are offered.
    <Fact>
    Public Sub CustomerAccountWithAgentAndLinkedFile()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' The file is written inside the database folder, so it exists before the dialog is asked
        ' to pick it.
        Dim file As String = IO.Path.Combine(TowAdmin.TowAdminGlobal.DBLocation, "contract.txt")
        IO.File.WriteAllText(file, "terms")
        AddCompany()
        ' A second company, so the company box offers two entries in insertion order, as asserted
        ' below.
        AddRow("tbl_COMPANY_INFO", "COMPANY_NAME", "Second Co")
        Dim companies As New List(Of String)
        ' Mono's file dialog opens on the desktop folder ("c:\" is not found) and stops at a missing one.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Messages.Clear()
        WhenShown("CustomerAccountManager", Sub(f)
                                                Dim cam As TowAdmin.CustomerAccountManager = CType(f, TowAdmin.CustomerAccountManager)
                                                For Each o As Object In cam.CAMcboAssignCompany.Items
                                                    companies.Add(cam.CAMcboAssignCompany.GetItemText(o))
                                                Next
                                                ' Queues the answer to the account-code prompt that
                                                ' Add New raises. With an empty answer the same
                                                ' prompt yields "Missing Account Code".
                                                Answer("C100")
                                                Run(cam.CAMbtnAddNew, "PerformClick")
                                                cam.CAMtxtCustomerName.Text = "Best Body Shop"
                                                ' Index 0 and then index 1 are selected. The saved
                                                ' BILLING_COMPANY of "Second Co" shows that the last
                                                ' choice, not the first, is stored.
                                                cam.CAMcboAssignCompany.SelectedIndex = 0
                                                cam.CAMcboAssignCompany.SelectedIndex = 1
                                                ' The agent dialog is handled before the click that
                                                ' opens it; its name and type 'CAM' are checked in
                                                ' tbl_INTERESTED_PARTIES.
                                                WhenShown("IPAdd", Sub(d)
                                                                       CType(d, TowAdmin.IPAdd).IPtxtName.Text = "Ann Agent"
                                                                       CType(d, TowAdmin.IPAdd).IPbtnApply.PerformClick()
                                                                   End Sub)
                                                Run(cam.CAMbtnAgentAdd, "PerformClick")
                                                ' Registers the file-dialog steps before the Linked
                                                ' Add click that opens the dialog.
                                                PickFile(file)
                                                Run(cam.CAMbtnLinkedAdd, "PerformClick")
                                                Run(cam.CAMbtnApply, "PerformClick")
                                                ' Apply may already have closed the form, so it is
                                                ' closed here only if it is still visible.
                                                If cam.Visible Then cam.Close()
                                            End Sub)
        Run(w.mnuAccountManager, "PerformClick")
        Assert.Equal("Best Body Shop", Scalar("SELECT BILLING_NAME FROM tbl_BILLING WHERE BILLING_CODE = 'C100'"))
        Assert.Equal("Second Co", Scalar("SELECT BILLING_COMPANY FROM tbl_BILLING WHERE BILLING_CODE = 'C100'"))
        Assert.Equal({"Licensed Co", "Second Co"}, companies)
        Assert.Equal("Ann Agent", Scalar("SELECT IP_NAME FROM tbl_INTERESTED_PARTIES WHERE IP_INVOICE_NUMBER = 'C100' AND IP_TYPE = 'CAM'"))
        ' Only the file name is stored, not the full path written above, and the row is keyed by
        ' the account code and type 'CAM'.
        Assert.Equal("contract.txt", Scalar("SELECT LINKED_FILE_NAME FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = 'C100' AND LINKED_FILE_TYPE = 'CAM'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' A private-property account, of the company.
    <Fact>
    Public Sub PropertyAccountIsSaved()
        Dim w As TowAdmin.MainWindow = StartProgram()
        AddCompany()
        Messages.Clear()
        WhenShown("PropertyManager", Sub(f)
                                         Dim pam As TowAdmin.PropertyManager = CType(f, TowAdmin.PropertyManager)
                                         ' Queues the account number for the prompt that Add New
                                         ' raises.
                                         Answer("P200")
                                         Run(pam.PAMbtnAddNew, "PerformClick")
                                         pam.PAMtxtPropertyName.Text = "Mall Lot"
                                         pam.PAMtxtStreetAddress.Text = "1 Mall Way"
                                         Run(pam.PAMbtnApply, "PerformClick")
                                         If pam.Visible Then pam.Close()
                                     End Sub)
        Run(w.mnuPropertyManager, "PerformClick")
        Assert.Equal("Mall Lot", Scalar("SELECT PROPERTY_NAME FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = 'P200'"))
        ' No company is chosen on the form, so 'Licensed Co', the only company, is what the
        ' account receives.
        Assert.Equal("Licensed Co", Scalar("SELECT PROPERTY_COMPANY FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = 'P200'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' A miscellaneous charge (another one added and deleted), a report code and a commission rate.
    <Fact>
    Public Sub ChargeReportCodeAndCommissionRateAreSaved()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim charges As Integer
        Dim typed As String = ""
        Messages.Clear()
        WhenShown("ChargesInfo", Sub(f)
                                     Dim c As TowAdmin.ChargesInfo = CType(f, TowAdmin.ChargesInfo)
                                     ' Add clears the form for a new charge before the fields are
                                     ' typed, and Update saves it.
                                     Run(c.btnAdd, "PerformClick")
                                     c.txtCHARGE_CODE.Text = "WINCH"
                                     c.txtCHARGE_DESCRIPTION.Text = "Winching"
                                     c.txtCHARGE_BASE.Text = "40"
                                     Run(c.btnUpdate, "PerformClick")
                                     ' A second charge, FUEL, is added only to be deleted, which
                                     ' exercises the delete path.
                                     Run(c.btnAdd, "PerformClick")
                                     c.txtCHARGE_CODE.Text = "FUEL"
                                     c.txtCHARGE_DESCRIPTION.Text = "Fuel"
                                     Run(c.btnUpdate, "PerformClick")
                                     ' Selects the FUEL row by its first-column text, since the
                                     ' row order is not relied on.
                                     c.lvwCharges.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(x) x.Text = "FUEL").Selected = True
                                     ' The confirmation dialog is answered Yes before the delete
                                     ' click that opens it.
                                     WhenShown("ChargesDelete", Sub(d) CType(d, TowAdmin.ChargesDelete).btnYes.PerformClick())
                                     Run(c.btnDelete, "PerformClick")
                                     ' One row left means the delete removed FUEL from the list.
                                     ' The COUNT(*) of 1 below holds only if the database copy
                                     ' started with no charges.
                                     charges = c.lvwCharges.Items.Count
                                     c.Close()
                                 End Sub)
        Run(w.mnuChargesInfo, "PerformClick")
        WhenShown("ReportCodeConfig", Sub(f)
                                          Dim r As TowAdmin.ReportCodeConfig = CType(f, TowAdmin.ReportCodeConfig)
                                          WhenShown("ReportCodeAddEdit", Sub(d)
                                                                             Dim a As TowAdmin.ReportCodeAddEdit = CType(d, TowAdmin.ReportCodeAddEdit)
                                                                             ' Report code added from the first tab; its row is
                                                                             ' checked with REPORT_CODES_TYPE = 1.
                                                                             a.RPCtxtCodeID.Text = "FLEET"
                                                                             a.RPCtxtDescription.Text = "Fleet account"
                                                                             a.btnApply.PerformClick()
                                                                         End Sub)
                                          Run(r.ARCbtnAdd, "PerformClick")
                                          WhenShown("ReportCodeAddEdit", Sub(d)
                                                                             Dim a As TowAdmin.ReportCodeAddEdit = CType(d, TowAdmin.ReportCodeAddEdit)
                                                                             ' The same add/edit dialog serves commission rates
                                                                             ' through its COM fields. The rate "0.3" goes into
                                                                             ' the code field, and the description identifies the
                                                                             ' row.
                                                                             a.COMtxtDescription.Text = "Senior driver"
                                                                             a.COMtxtCodeID.Text = "0.3"
                                                                             a.btnApply.PerformClick()
                                                                         End Sub)
                                          ' The commission tab is made current, as a user would,
                                          ' before its add button is clicked.
                                          r.TC_Main.SelectedTab = r.TP_Commission
                                          Run(r.CCRbtnCommissionAdd, "PerformClick")
                                          ' The form's own adapters refill its typed DataSets after each add.
                                          typed = r.DS_tbl_REPORT_CODES1.tbl_REPORT_CODES(0).REPORT_CODES_CODE & " " & r.DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE(0).COMMISSION_RATE_RATE
                                          r.Close()
                                      End Sub)
        Run(w.mnuReportingCodes, "PerformClick")
        Assert.Empty(Messages)
        Assert.Equal("Winching", Scalar("SELECT CHARGE_DESCRIPTION FROM tbl_CHARGES WHERE CHARGE_CODE = 'WINCH'"))
        ' CHARGE_BASE comes back as a numeric type, so it is converted to Decimal before the
        ' compare with 40.
        Assert.Equal(40D, CDec(Scalar("SELECT CHARGE_BASE FROM tbl_CHARGES WHERE CHARGE_CODE = 'WINCH'")))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tbl_CHARGES")))
        Assert.Equal(1, charges)
        Assert.Equal("Fleet account", Scalar("SELECT REPORT_CODES_DESCRIPTION FROM tbl_REPORT_CODES WHERE REPORT_CODES_CODE = 'FLEET' AND REPORT_CODES_TYPE = 1"))
        ' The rate is compared as a Double, matching the 0.3 typed into the dialog.
        Assert.Equal(0.3, CDbl(Scalar("SELECT COMMISSION_RATE_RATE FROM tbl_COMMISSION_RATE WHERE COMMISSION_RATE_DESCRIPTION = 'Senior driver'")))
        Assert.Equal("FLEET 0.3", typed)
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Opens the tabs that show a control, as its user does before typing in it.
    Private Shared Sub Shown(ByVal c As Windows.Forms.Control)
        ' Walks from the control up through its parents. Each TabPage on the way is selected in
        ' its parent TabControl, so nested tabs all open; the walk ends when Parent is Nothing
        ' above the form.
        While c IsNot Nothing
            If TypeOf c Is Windows.Forms.TabPage Then CType(c.Parent, Windows.Forms.TabControl).SelectedTab = CType(c, Windows.Forms.TabPage)
            c = c.Parent
        End While
        ' Lets pending messages run, so controls on the newly selected tabs are created and laid
        ' out before they are used.
        Windows.Forms.Application.DoEvents()
    End Sub

    ' Types text into a control as its user does: opens its tab, enters it, types, and leaves it.
    Private Shared Sub Type(ByVal c As Windows.Forms.Control, ByVal text As String)
        ' The tab is opened first, so the control can take focus.
        Shown(c)
        c.Focus()
        c.Text = text
        ' Moves focus on: forward, tab stops only, nested, wrapping. The control's Leave and
        ' Validating handlers then run as they would after real typing.
        c.FindForm().SelectNextControl(c, True, True, True, True)
    End Sub

    ' An impound and a tow template made in Template Manager (each invoice edited in its details form, saved as the
    ' template) keep their values; the templates' invoices are removed after; a new impound takes its values.
    <Fact>
    Public Sub ImpoundAndTowTemplatesAreSaved()
        ' Messages is cleared after start-up, so the exact two confirmations asserted below are
        ' all that the template steps produced.
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        WhenShown("TemplateManager", Sub(f)
                                         Dim tm As TowAdmin.TemplateManager = CType(f, TowAdmin.TemplateManager)
                                         ' The impound details form opens from Template Manager's
                                         ' impound Add. Its handler types the make, then saves the
                                         ' record as a template.
                                         WhenShown("IMPInformation", Sub(d)
                                                                         Dim i As TowAdmin.IMPInformation = CType(d, TowAdmin.IMPInformation)
                                                                         ' The make is typed through Type, so the control's
                                                                         ' leave handling runs before the template is saved.
                                                                         Type(i.VEHtxtMake, "Tesla")
                                                                         Shown(i.IMPbtnSaveTemplate)
                                                                         ' Queues the template name for the prompt raised by
                                                                         ' Save Template.
                                                                         Answer("Lot tow")
                                                                         Run(i.IMPbtnSaveTemplate, "PerformClick")
                                                                         If i.Visible Then i.Close()
                                                                     End Sub)
                                         ' The same name is queued for the prompt raised by the
                                         ' manager's Add, which comes before the details form
                                         ' opens.
                                         Answer("Lot tow")
                                         Run(tm.IMPbtnAdd, "PerformClick")
                                         WhenShown("TRNInformation", Sub(d)
                                                                         Dim i As TowAdmin.TRNInformation = CType(d, TowAdmin.TRNInformation)
                                                                         Type(i.VEHtxtMake, "Volvo")
                                                                         Shown(i.TRNbtnSaveTemplate)
                                                                         Answer("Yard tow")
                                                                         Run(i.TRNbtnSaveTemplate, "PerformClick")
                                                                         If i.Visible Then i.Close()
                                                                     End Sub)
                                         ' The transport Add button lies on another tab of the
                                         ' manager, which is opened first.
                                         Shown(tm.TRNbtnAdd)
                                         Answer("Yard tow")
                                         Run(tm.TRNbtnAdd, "PerformClick")
                                         tm.Close()
                                     End Sub)
        Run(w.mnuTemplateManager, "PerformClick")
        ' Two "Create Template: OK" messages, one per template save.
        Assert.Equal({"Create Template: OK", "Create Template: OK"}, Messages)
        Assert.Equal("Volvo", Scalar("SELECT VEHICLE_MAKE FROM tbl_TEMPLATE_TRANSPORTS WHERE TEMPLATE_NAME = 'Yard tow'"))
        ' Zero transports and zero impounds show that the invoices used while editing the
        ' templates were removed after saving.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_TRANSPORTS")))
        Assert.Equal("Tesla", Scalar("SELECT VEHICLE_MAKE FROM tbl_TEMPLATE_IMPOUNDS WHERE TEMPLATE_NAME = 'Lot tow'"))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_IMPOUNDS")))
        ' A new impound from the template takes its values.
        WhenShown("IMPNewImpound1", Sub(f)
                                        Dim n As TowAdmin.IMPNewImpound1 = CType(f, TowAdmin.IMPNewImpound1)
                                        WhenShown("IMPInformation", Sub(d) Run(CType(d, TowAdmin.IMPInformation).IMPbtnApply, "PerformClick"))
                                        n.txtInvoiceNumber.Text = "N2"
                                        ' Choosing the template by name makes the new impound N2
                                        ' start from its values, checked by its make below.
                                        n.radUseTemplate.Checked = True
                                        n.cboTemplates.Text = "Lot tow"
                                        Run(n.btnAddNew, "PerformClick")
                                    End Sub)
        Run(w, "MAINlblNewImpound_Click")
        Assert.Equal("Tesla", Scalar("SELECT VEHICLE_MAKE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'N2'"))
        w.MdiParent.Close()
    End Sub

    ' Program Parameters saves the default settings; the licence service gives no new code, and a key
    ' code that does not validate is refused and not saved.
    <Fact>
    Public Sub ProgramParametersSaveDefaultsAndRefuseABadKeyCode()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' The parameters row that a licensed database holds, here with no key in it.
        Scalar("INSERT INTO tbl_DB_PARAMETERS (EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, NETWORK_LOCATION, LF_NETWORK_LOCATION, SQL_SERVER_ID, SQL_WORKSTATION_ID) VALUES ('.', '.', '.', '.', '.', '.', '.', '.', '.')")
        Dim code2 As String = ""
        Dim refused As Boolean
        Messages.Clear()
        WhenShown("DB_Parameters", Sub(f)
                                       Dim p As TowAdmin.DB_Parameters = CType(f, TowAdmin.DB_Parameters)
                                       ' The default-settings tab is selected and messages are
                                       ' pumped, so its controls exist before they are set.
                                       p.TCMaster.SelectedTab = p.TPDefault
                                       Windows.Forms.Application.DoEvents()
                                       ' Dispatch Active, Auto IMP and the seed 5000 are read back
                                       ' as DEFAULT_DSP_VIEW 1, DEFAULT_AUTOGEN_SEQ_IMP true and
                                       ' DEFAULT_AUTOGEN_SEED_IMP 5000.
                                       p.DEFradDispatchActive.Checked = True
                                       p.DEFchkAutoIMP.Checked = True
                                       p.DEFtxtNextAutoIMP.Text = "5000"
                                       p.btnUpdate.PerformClick()
                                   End Sub)
        Run(w.mnuDBParameters, "PerformClick")
        Assert.Empty(Messages)
        Assert.Equal(1, CInt(Scalar("SELECT DEFAULT_DSP_VIEW FROM tbl_DEFAULT_SETTINGS")))
        Assert.Equal(5000, CInt(Scalar("SELECT DEFAULT_AUTOGEN_SEED_IMP FROM tbl_DEFAULT_SETTINGS")))
        Assert.True(CBool(Scalar("SELECT DEFAULT_AUTOGEN_SEQ_IMP FROM tbl_DEFAULT_SETTINGS")))
        WhenShown("DB_Parameters", Sub(f)
                                       Dim p As TowAdmin.DB_Parameters = CType(f, TowAdmin.DB_Parameters)
                                       ' Afterwards the second code still reads "." (asserted
                                       ' below): Get New Code put no new value in it.
                                       Run(p.btnGetNewCode, "PerformClick")
                                       code2 = p.txtExpirationCode2.Text
                                       p.txtExpirationCode1.Text = "NOT-A-KEY"
                                       ' The message count is taken before Update, so only
                                       ' messages from this click mark it refused.
                                       Dim n As Integer = Messages.Count
                                       Run(p.btnUpdate, "PerformClick")
                                       ' Refused means the form stayed open and at least one
                                       ' message was shown; And evaluates both sides.
                                       refused = p.Visible And Messages.Count > n
                                       ' Cancel All closes the form without saving, leaving '.' in
                                       ' EXPIRATION_CODE1.
                                       p.btnCancelAll.PerformClick()
                                   End Sub)
        Run(w.mnuDBParameters, "PerformClick")
        Assert.Equal(".", code2)
        Assert.True(refused)
        Assert.Equal(".", Scalar("SELECT EXPIRATION_CODE1 FROM tbl_DB_PARAMETERS"))
        w.MdiParent.Close()
    End Sub

    ' Acts on each form of names in turn as it shows (the next one is awaited before acting, since an act can
    ' open the next form modally).
    Private Shared Sub Chain(ByVal names() As String, ByVal acts() As Action(Of Windows.Forms.Form), Optional ByVal i As Integer = 0)
        ' Registers the handler for names(i). When that form shows, the handler for names(i + 1)
        ' is registered before acts(i) runs, because the act may open the next form modally and
        ' not return until it closes. Recursion stops once i reaches names.Length.
        If i < names.Length Then WhenShown(names(i), Sub(f)
                                                         Chain(names, acts, i + 1)
                                                         acts(i)(f)
                                                     End Sub)
    End Sub

    ' The configuration wizard from its first page to the last adds an employee, a truck, a property
    ' account, a billing account and a court, and is not shown again at start-up.
    <Fact>
    Public Sub ConfigurationWizardRunsToTheEnd()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' SHOW_CONFIG_WIZ starts at 1. The final assert expects 0, so running the wizard to its
        ' end clears the flag.
        Scalar("INSERT INTO tbl_DB_PARAMETERS (EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, NETWORK_LOCATION, LF_NETWORK_LOCATION, SQL_SERVER_ID, SQL_WORKSTATION_ID, SHOW_CONFIG_WIZ) VALUES ('.', '.', '.', '.', '.', '.', '.', '.', '.', 1)")
        Messages.Clear()
        ' Names and acts are paired by index; the two arrays must keep the same length and order,
        ' eight entries here.
        Chain({"LaunchWindow", "ConfigWizIntro", "ConfigWiz3", "ConfigWiz4", "ConfigWiz6", "ConfigWiz8", "ConfigWiz9", "ConfigWizFinal"}, {
              Sub(f) CType(f, TowAdmin.LaunchWindow).btnLaunchWizard.PerformClick(),
              Sub(f) CType(f, TowAdmin.ConfigWizIntro).btnNext.PerformClick(),
              Sub(f)
                  Dim s As TowAdmin.ConfigWiz3 = CType(f, TowAdmin.ConfigWiz3)
                  ' Each wizard page is used as its own editor: Add clears it, the fields are
                  ' typed, and Update saves the row.
                  s.btnAdd.PerformClick()
                  s.txtEMPLOYEE_CODE.Text = "WZ"
                  s.txtEMPLOYEE_NAME.Text = "Wiz Driver"
                  s.btnUpdate.PerformClick()
              End Sub,
              Sub(f)
                  Dim s As TowAdmin.ConfigWiz4 = CType(f, TowAdmin.ConfigWiz4)
                  s.btnAdd.PerformClick()
                  s.txtTRUCK_NUMBER.Text = "W1"
                  s.btnUpdate.PerformClick()
              End Sub,
              Sub(f)
                  ' The agent fields on this page end up in tbl_PROPERTY, keyed by
                  ' PROPERTY_ACCOUNT_NUMBER 'WP1', as the asserts check.
                  Dim s As TowAdmin.ConfigWiz6 = CType(f, TowAdmin.ConfigWiz6)
                  s.btnAdd.PerformClick()
                  s.txtAGENT_CODE.Text = "WP1"
                  s.txtAGENT_NAME.Text = "Wiz Lot"
                  s.btnUpdate.PerformClick()
              End Sub,
              Sub(f)
                  Dim s As TowAdmin.ConfigWiz8 = CType(f, TowAdmin.ConfigWiz8)
                  s.btnAdd.PerformClick()
                  s.txtBILLING_CODE.Text = "WB1"
                  s.txtBILLING_NAME.Text = "Wiz Billing"
                  s.btnUpdate.PerformClick()
              End Sub,
              Sub(f)
                  Dim s As TowAdmin.ConfigWiz9 = CType(f, TowAdmin.ConfigWiz9)
                  s.btnAdd.PerformClick()
                  s.txtCOURT_CODE.Text = "WC1"
                  s.txtCOURT_NAME.Text = "Wiz Court"
                  s.btnUpdate.PerformClick()
              End Sub,
              Sub(f) CType(f, TowAdmin.ConfigWizFinal).btnClose.PerformClick()})
        ' The whole chain runs inside this click, from the launch window to the final page's
        ' Close.
        Run(w.mnuConfigurationWizard, "PerformClick")
        Assert.Empty(Messages)
        Assert.Equal("Wiz Driver", Scalar("SELECT EMPLOYEE_NAME FROM tbl_EMPLOYEE WHERE EMPLOYEE_CODE = 'WZ'"))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tbl_TRUCK WHERE TRUCK_NUMBER = 'W1'")))
        Assert.Equal("Wiz Lot", Scalar("SELECT PROPERTY_NAME FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = 'WP1'"))
        Assert.Equal("Wiz Billing", Scalar("SELECT BILLING_NAME FROM tbl_BILLING WHERE BILLING_CODE = 'WB1'"))
        Assert.Equal("Wiz Court", Scalar("SELECT COURT_NAME FROM tbl_COURT WHERE COURT_CODE = 'WC1'"))
        Assert.False(CBool(Scalar("SELECT SHOW_CONFIG_WIZ FROM tbl_DB_PARAMETERS")))
        w.MdiParent.Close()
    End Sub

    ' Rule: an employee without a name and a customer account without a code are refused with the
    ' program's message, and nothing of them is saved.
    <Fact>
    Public Sub EmptyRequiredFieldsAreRefused()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        Dim open As Boolean
        WhenShown("ConfigManager", Sub(f)
                                       Dim cm As TowAdmin.ConfigManager = CType(f, TowAdmin.ConfigManager)
                                       WhenShown("EmployeeInfo", Sub(d)
                                                                     Dim e As TowAdmin.EmployeeInfo = CType(d, TowAdmin.EmployeeInfo)
                                                                     e.txtEMPLOYEE_CODE.Text = "X1"
                                                                     ' The name is left empty with a code set, so the
                                                                     ' only missing field is the name.
                                                                     e.txtEMPLOYEE_NAME.Text = ""
                                                                     Run(e.btnUpdate, "PerformClick")
                                                                     ' Captured before Close: the dialog still being
                                                                     ' visible after Update shows that the save was
                                                                     ' refused.
                                                                     open = e.Visible
                                                                     ' Closed here, since the refused Update left the
                                                                     ' dialog open.
                                                                     e.Close()
                                                                 End Sub)
                                       Run(cm.mnuAddEmployee, "PerformClick")
                                       cm.Close()
                                   End Sub)
        Run(w.mnuConfigurationManager, "PerformClick")
        Assert.True(open)
        ' Exactly one message: the name rule's message, answered OK.
        Assert.Equal({"Employee Name Required: OK"}, Messages)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_EMPLOYEE WHERE EMPLOYEE_CODE = 'X1'")))
        Messages.Clear()
        WhenShown("CustomerAccountManager", Sub(f)
                                                ' An empty answer to the account-code prompt makes
                                                ' Add New refuse the account.
                                                Answer("")
                                                Run(CType(f, TowAdmin.CustomerAccountManager).CAMbtnAddNew, "PerformClick")
                                                f.Close()
                                            End Sub)
        Run(w.mnuAccountManager, "PerformClick")
        Assert.Equal({"Missing Account Code: OK"}, Messages)
        ' No billing row at all: the refused account left nothing behind, given that the database
        ' copy starts with none.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_BILLING")))
        w.MdiParent.Close()
    End Sub

End Class
