' Configuration (J37-J43), each job run from the main window's Configuration and Administration menus on a
' copy of the upgraded database (TestDatabase.StartProgram), reading back what was saved.
Public Class ConfigurationJobTests

    Private Shared Function Scalar(ByVal sql As String) As Object
        Dim asm As Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly
        Using c As Data.Common.DbConnection = CType(Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), Connection()), Data.Common.DbConnection)
            c.Open()
            Dim cmd As Data.Common.DbCommand = c.CreateCommand()
            cmd.CommandText = sql
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' J37: Configuration Manager adds an employee, a truck, an agency and a court, and edits the company.
    <Fact>
    Public Sub ConfigurationManagerAddsEmployeeTruckAgencyCourtAndCompany()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' A licensed database holds its company; a new one has none, and none is added here.
        Scalar("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME, COMPANY_PHONE, COMPANY_FAX, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, TAX_ID, AUTHORIZED_AGENT, RTTO, AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_ZIP, AUCTION_TIME, TAX_RATE, BASE_RATE, MILEAGE_RATE) VALUES ('Licensed Co', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', '.', 0, 0, 0)")
        Messages.Clear()
        Dim employees As Integer = -1
        WhenShown("ConfigManager", Sub(f)
                                       Dim cm As TowAdmin.ConfigManager = CType(f, TowAdmin.ConfigManager)
                                       WhenShown("EmployeeInfo", Sub(d)
                                                                     Dim e As TowAdmin.EmployeeInfo = CType(d, TowAdmin.EmployeeInfo)
                                                                     e.txtEMPLOYEE_CODE.Text = "JD"
                                                                     e.txtEMPLOYEE_NAME.Text = "John Driver"
                                                                     e.btnUpdate.PerformClick()
                                                                 End Sub)
                                       Run(cm.mnuAddEmployee, "PerformClick")
                                       employees = cm.EMPlvwEmployeeInfo.Items.Count
                                       WhenShown("TruckInfo", Sub(d)
                                                                  Dim t As TowAdmin.TruckInfo = CType(d, TowAdmin.TruckInfo)
                                                                  t.txtTRUCK_NUMBER.Text = "T7"
                                                                  t.txtTRUCK_MAKE.Text = "Ford"
                                                                  t.btnUpdate.PerformClick()
                                                              End Sub)
                                       Run(cm.mnuAddVehicle, "PerformClick")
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
                                       WhenShown("CompanyInfo", Sub(d)
                                                                    Dim c As TowAdmin.CompanyInfo = CType(d, TowAdmin.CompanyInfo)
                                                                    c.txtCOMPANY_NAME.Text = "Acme Towing"
                                                                    c.btnUpdate.PerformClick()
                                                                End Sub)
                                       cm.COMlvwCompanyInfo.Items(0).Selected = True
                                       Run(cm.mnuEditCompany, "PerformClick")
                                       cm.Close()
                                   End Sub)
        Run(w.mnuConfigurationManager, "PerformClick")
        Assert.Equal("John Driver", Scalar("SELECT EMPLOYEE_NAME FROM tbl_EMPLOYEE WHERE EMPLOYEE_CODE = 'JD'"))
        Assert.Equal(1, employees)
        Assert.Equal("Ford", Scalar("SELECT TRUCK_MAKE FROM tbl_TRUCK WHERE TRUCK_NUMBER = 'T7'"))
        Assert.Equal("Highway Patrol", Scalar("SELECT AGENCY_NAME FROM tbl_AGENCY WHERE AGENCY_CODE = 'CHP'"))
        Assert.Equal("Superior Court", Scalar("SELECT COURT_NAME FROM tbl_COURT WHERE COURT_CODE = 'SC1'"))
        Assert.Equal("Acme Towing", Scalar("SELECT COMPANY_NAME FROM tbl_COMPANY_INFO"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Answers the next InputBox with text.
    Private Shared Sub Answer(ByVal text As String)
        WhenShown("Form", Sub(f)
                                   f.Controls.OfType(Of Windows.Forms.TextBox).First.Text = text
                                   CType(f.AcceptButton, Windows.Forms.Button).PerformClick()
                               End Sub)
    End Sub

    ' Picks file in the next open-file dialog (again until the dialog takes it).
    Private Shared Sub PickFile(ByVal file As String)
        WhenShown("DialogForm", Sub(f)
                                    Dim d As Object = f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                    Dim t As Type = GetType(Windows.Forms.FileDialog)
                                    CType(t.GetField("mwfFileView", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Windows.Forms.ListView).SelectedItems.Clear()
                                    CType(t.GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Windows.Forms.ComboBox).Text = file
                                    CType(t.GetField("openSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Windows.Forms.Button).PerformClick()
                                    If f.Visible Then PickFile(file)
                                End Sub)
    End Sub

    ' J38: a customer account with a linked file.
    <Fact>
    Public Sub CustomerAccountWithAgentAndLinkedFile()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim file As String = IO.Path.Combine(TowAdmin.TowAdminGlobal.DBLocation, "contract.txt")
        IO.File.WriteAllText(file, "terms")
        ' Mono's file dialog opens on the desktop folder ("c:\" is not found) and stops at a missing one.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Messages.Clear()
        WhenShown("CustomerAccountManager", Sub(f)
                                                Dim cam As TowAdmin.CustomerAccountManager = CType(f, TowAdmin.CustomerAccountManager)
                                                Answer("C100")
                                                Run(cam.CAMbtnAddNew, "PerformClick")
                                                cam.CAMtxtCustomerName.Text = "Best Body Shop"
                                                PickFile(file)
                                                Run(cam.CAMbtnLinkedAdd, "PerformClick")
                                                Run(cam.CAMbtnApply, "PerformClick")
                                                If cam.Visible Then cam.Close()
                                            End Sub)
        Run(w.mnuAccountManager, "PerformClick")
        Assert.Equal("Best Body Shop", Scalar("SELECT BILLING_NAME FROM tbl_BILLING WHERE BILLING_CODE = 'C100'"))
        Assert.Equal("contract.txt", Scalar("SELECT LINKED_FILE_NAME FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = 'C100' AND LINKED_FILE_TYPE = 'CAM'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' J39: a private-property account.
    <Fact>
    Public Sub PropertyAccountIsSaved()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        WhenShown("PropertyManager", Sub(f)
                                         Dim pam As TowAdmin.PropertyManager = CType(f, TowAdmin.PropertyManager)
                                         Answer("P200")
                                         Run(pam.PAMbtnAddNew, "PerformClick")
                                         pam.PAMtxtPropertyName.Text = "Mall Lot"
                                         pam.PAMtxtStreetAddress.Text = "1 Mall Way"
                                         Run(pam.PAMbtnApply, "PerformClick")
                                         If pam.Visible Then pam.Close()
                                     End Sub)
        Run(w.mnuPropertyManager, "PerformClick")
        Assert.Equal("Mall Lot", Scalar("SELECT PROPERTY_NAME FROM tbl_PROPERTY WHERE PROPERTY_ACCOUNT_NUMBER = 'P200'"))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' J40: a miscellaneous charge, a report code and a commission rate.
    <Fact>
    Public Sub ChargeReportCodeAndCommissionRateAreSaved()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        WhenShown("ChargesInfo", Sub(f)
                                     Dim c As TowAdmin.ChargesInfo = CType(f, TowAdmin.ChargesInfo)
                                     Run(c.btnAdd, "PerformClick")
                                     c.txtCHARGE_CODE.Text = "WINCH"
                                     c.txtCHARGE_DESCRIPTION.Text = "Winching"
                                     c.txtCHARGE_BASE.Text = "40"
                                     Run(c.btnUpdate, "PerformClick")
                                     c.Close()
                                 End Sub)
        Run(w.mnuChargesInfo, "PerformClick")
        WhenShown("ReportCodeConfig", Sub(f)
                                          Dim r As TowAdmin.ReportCodeConfig = CType(f, TowAdmin.ReportCodeConfig)
                                          WhenShown("ReportCodeAddEdit", Sub(d)
                                                                             Dim a As TowAdmin.ReportCodeAddEdit = CType(d, TowAdmin.ReportCodeAddEdit)
                                                                             a.RPCtxtCodeID.Text = "FLEET"
                                                                             a.RPCtxtDescription.Text = "Fleet account"
                                                                             a.btnApply.PerformClick()
                                                                         End Sub)
                                          Run(r.ARCbtnAdd, "PerformClick")
                                          WhenShown("ReportCodeAddEdit", Sub(d)
                                                                             Dim a As TowAdmin.ReportCodeAddEdit = CType(d, TowAdmin.ReportCodeAddEdit)
                                                                             a.COMtxtDescription.Text = "Senior driver"
                                                                             a.COMtxtCodeID.Text = "0.3"
                                                                             a.btnApply.PerformClick()
                                                                         End Sub)
                                          r.TC_Main.SelectedTab = r.TP_Commission
                                          Run(r.CCRbtnCommissionAdd, "PerformClick")
                                          r.Close()
                                      End Sub)
        Run(w.mnuReportingCodes, "PerformClick")
        Assert.Empty(Messages)
        Assert.Equal("Winching", Scalar("SELECT CHARGE_DESCRIPTION FROM tbl_CHARGES WHERE CHARGE_CODE = 'WINCH'"))
        Assert.Equal(40D, CDec(Scalar("SELECT CHARGE_BASE FROM tbl_CHARGES WHERE CHARGE_CODE = 'WINCH'")))
        Assert.Equal("Fleet account", Scalar("SELECT REPORT_CODES_DESCRIPTION FROM tbl_REPORT_CODES WHERE REPORT_CODES_CODE = 'FLEET' AND REPORT_CODES_TYPE = 1"))
        Assert.Equal(0.3, CDbl(Scalar("SELECT COMMISSION_RATE_RATE FROM tbl_COMMISSION_RATE WHERE COMMISSION_RATE_DESCRIPTION = 'Senior driver'")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' J41: an impound template made in Template Manager (its invoice edited in Impound Details, saved as the
    ' template); the template's invoice is removed after.
    <Fact>
    Public Sub ImpoundTemplateIsSaved()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        WhenShown("TemplateManager", Sub(f)
                                         Dim tm As TowAdmin.TemplateManager = CType(f, TowAdmin.TemplateManager)
                                         WhenShown("IMPInformation", Sub(d)
                                                                         Dim i As TowAdmin.IMPInformation = CType(d, TowAdmin.IMPInformation)
                                                                         i.VEHtxtMake.Text = "Tesla"
                                                                         i.IMPtbcMain.SelectedTab = i.TPMiscInfo
                                                                         Answer("Lot tow")
                                                                         Run(i.IMPbtnSaveTemplate, "PerformClick")
                                                                         If i.Visible Then i.Close()
                                                                     End Sub)
                                         Answer("Lot tow")
                                         Run(tm.IMPbtnAdd, "PerformClick")
                                         tm.Close()
                                     End Sub)
        Run(w.mnuTemplateManager, "PerformClick")
        Assert.Equal({"Create Template: OK"}, Messages)
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tbl_TEMPLATE_IMPOUNDS WHERE TEMPLATE_NAME = 'Lot tow'")))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_IMPOUNDS")))
        w.MdiParent.Close()
    End Sub

    ' J42: Program Parameters saves the default settings; a key code that does not validate is refused and
    ' not saved.
    <Fact>
    Public Sub ProgramParametersSaveDefaultsAndRefuseABadKeyCode()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' The parameters row that a licensed database holds, here with no key in it.
        Scalar("INSERT INTO tbl_DB_PARAMETERS (EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, NETWORK_LOCATION, LF_NETWORK_LOCATION, SQL_SERVER_ID, SQL_WORKSTATION_ID) VALUES ('.', '.', '.', '.', '.', '.', '.', '.', '.')")
        Messages.Clear()
        WhenShown("DB_Parameters", Sub(f)
                                       Dim p As TowAdmin.DB_Parameters = CType(f, TowAdmin.DB_Parameters)
                                       p.TCMaster.SelectedTab = p.TPDefault
                                       Windows.Forms.Application.DoEvents()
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
                                       p.txtExpirationCode1.Text = "NOT-A-KEY"
                                       Run(p.btnUpdate, "PerformClick")
                                       Assert.True(p.Visible)
                                       p.btnCancelAll.PerformClick()
                                   End Sub)
        Run(w.mnuDBParameters, "PerformClick")
        Assert.NotEmpty(Messages)
        Assert.Equal(".", Scalar("SELECT EXPIRATION_CODE1 FROM tbl_DB_PARAMETERS"))
        w.MdiParent.Close()
    End Sub

End Class
