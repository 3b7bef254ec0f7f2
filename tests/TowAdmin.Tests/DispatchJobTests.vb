' Dispatch and messaging jobs, each run from the main window as its user does it.
Public Class DispatchJobTests

    ' The first value of a SELECT on the test's database (Query runs any SQL).
    Private Shared Function Sql(ByVal text As String) As Object
        Return Query(text).Rows(0)(0)
    End Function

    ' Main Menu > New Dispatch Call (or click): the call number on page 1, the details (make) on page 2, Apply.
    Private Shared Sub NewCall(ByVal w As TowAdmin.MainWindow, ByVal callNumber As String, Optional ByVal make As String = "FORD", Optional ByVal fill As Action(Of TowAdmin.DSPInformation) = Nothing, Optional ByVal click As Object = Nothing)
        WhenShown("DSPNewDispatch1", Sub(f)
                                         WhenShown("DSPInformation", Sub(g)
                                                                         Dim d As TowAdmin.DSPInformation = g
                                                                         d.TOWtxtMake.Text = make
                                                                         If fill IsNot Nothing Then fill(d)
                                                                         Run(d.btnApply, "PerformClick")
                                                                     End Sub)
                                         Dim n As TowAdmin.DSPNewDispatch1 = f
                                         n.txtInvoiceNumber.Text = callNumber
                                         Run(n.btnAddNew, "PerformClick")
                                     End Sub)
        If click Is Nothing Then
            w.MasterTab.SelectedIndex = w.TPMainMenu.TabIndex
            click = w.MAINlblNewDispatch
        End If
        Run(click, "PerformClick")
    End Sub

    ' Selects the call in the Dispatch Summary list, as a click on its row does.
    Private Shared Sub SelectCall(ByVal w As TowAdmin.MainWindow, ByVal callNumber As String)
        w.DSPlvwQueueSum.SelectedItems.Clear()
        w.DSPlvwQueueSum.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = callNumber).Selected = True
    End Sub

    ' The calls the Dispatch Summary list shows.
    Private Shared Function Listed(ByVal w As TowAdmin.MainWindow) As String
        Return String.Join(",", w.DSPlvwQueueSum.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(i) i.Text))
    End Function

    ' A choice in a list of the call's form, as the user makes it.
    Private Shared Sub Choose(ByVal c As Windows.Forms.ComboBox, ByVal item As String)
        c.SelectedIndex = c.Items.IndexOf(item)
        Run(c, "OnSelectionChangeCommitted", EventArgs.Empty)
    End Sub

    ' Take Action > Assign To: truck T7 and driver JOE are chosen on the call's form (and edit, when given)
    ' and applied.
    Private Shared Sub Assign(ByVal w As TowAdmin.MainWindow, ByVal callNumber As String, Optional ByVal edit As Action(Of TowAdmin.DSPInformation) = Nothing)
        SelectCall(w, callNumber)
        WhenShown("DSPInformation", Sub(f)
                                        Dim d As TowAdmin.DSPInformation = f
                                        If edit IsNot Nothing Then edit(d)
                                        d.TOWchkTruck.Checked = True
                                        Choose(d.TOWcboTruck, "T7")
                                        d.TOWchkDriver.Checked = True
                                        Choose(d.TOWcboDriver, "JOE")
                                        Run(d.btnApply, "PerformClick")
                                    End Sub)
        Run(w.mnuDSPAssignTo_lvw, "PerformClick")
    End Sub

    ' The messages in the relay's outbox (stubs/services.sh starts the services stand-in) that hold text.
    Private Shared Function Relayed(ByVal text As String) As Integer
        StartServices()
        Return IO.Directory.GetFiles("/tmp/towadmin-services/outbox").Count(Function(f) IO.File.ReadAllText(f).Contains(text))
    End Function

    ' A call taken from the Main Menu, the File menu and the Dispatch Summary.
    <Fact>
    Public Sub J13_NewDispatchCall()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            Dim whole As Boolean
            NewCall(w, "C100", , Sub(d) whole = d.btnApply.Bottom <= d.btnApply.Parent.ClientSize.Height) ' the bottom row is not cut off
            Assert.True(whole)
            Assert.Equal("FORD", Sql("SELECT VEHICLE_MAKE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C100'"))
            Assert.Equal(w.TPDispatchSummary.TabIndex, w.DispatchTab.SelectedIndex)
            ' File > New Dispatch Call, and Create New on the Dispatch Summary.
            NewCall(w, "C101", "KIA", , w.mnuNewDispatch)
            NewCall(w, "C102", "VOLVO", , w.DSPbtnCreateNew)
            Assert.Equal("C100,C101,C102", Listed(w))
            Assert.Equal("VOLVO", Sql("SELECT VEHICLE_MAKE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C102'"))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Take Action > Assign To opens the call; a truck, a driver and the reporting codes are chosen, the VIN
    ' decoded, and saved.
    <Fact>
    Public Sub J14_AssignTruckAndDriver()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            Query("INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES ('T7', 0)")
            Query("INSERT INTO tbl_EMPLOYEE (EMPLOYEE_CODE, INACTIVE) VALUES ('JOE', 0)")
            Query("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME) VALUES ('ACME')")
            For Each c As String In {"1ACC-1", "1ACC-2", "2RSN-1", "2RSN-2", "3PD-1", "3PD-2"}
                Query("INSERT INTO tbl_REPORT_CODES (REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE) VALUES (?, '.', 0, ?)", c.Substring(1), CInt(c.Substring(0, 1)))
            Next
            NewCall(w, "C200")
            Relayed("")
            Dim company As String = ""
            ' The VIN decoded by the services: its results are used for the vehicle.
            Assign(w, "C200", Sub(d)
                                  company = d.cboCompany.GetItemText(d.cboCompany.Items(0))
                                  d.tbcMain.SelectedTab = d.TPVehicleInfo
                                  d.VEHradUseVIN.Checked = True
                                  d.VEHtxtVINDecode.Text = "1HGCM82633A004352"
                                  Run(d.VEHbtnDecodeVIN, "PerformClick")
                                  ' The reporting codes ticked, each list showing its first code.
                                  d.TOWchkAccountRef.Checked = True : d.TOWchkPDCode.Checked = True : d.TOWchkReasonCode.Checked = True
                              End Sub)
            Assert.Equal("ACME", company)
            Assert.Equal("ACC-1|PD-1|RSN-1", Sql("SELECT RC_DATA_ACCT_REFERENCE & '|' & RC_DATA_PD_CODE & '|' & RC_DATA_REASON_CODE FROM tbl_RC_DATA WHERE RC_DATA_DSP_CALL = 'C200'"))
            Assert.Equal("Honda", Sql("SELECT VEHICLE_MAKE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
            Assert.Equal("1HGCM82633A004352", Sql("SELECT VEHICLE_VIN FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
            Assert.Equal("T7", Sql("SELECT TRUCK_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
            Assert.Equal("JOE", Sql("SELECT EMPLOYEE_CODE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
            SelectCall(w, "C200")
            Assert.Equal("T7", w.DSPlvwQueueSum.SelectedItems(0).SubItems(2).Text)
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Dispatch (send text express) texts the call to its driver through the relay; Send Text Message
    ' sends one by hand and schedules one; its history lists them and cancels the scheduled one;
    ' Send Dispatch on the call's form sends it again.
    <Fact>
    Public Sub J18_TextTheDriver()
        Dim subject As String = "Dispatch #C" & Now.Ticks
        Dim callNumber As String = subject.Substring(10)
        Relayed(subject)
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            Query("INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES ('T7', 0)")
            Query("INSERT INTO tbl_EMPLOYEE (EMPLOYEE_CODE, INACTIVE, EMPLOYEE_TEXT_ENABLED, EMPLOYEE_TEXT_NUMBER) VALUES ('JOE', 0, 1, '5551234567@sms.example')")
            NewCall(w, callNumber)
            Assign(w, callNumber)
            SelectCall(w, callNumber)
            Run(w.mnuDSPStatusDispatchedExpress_lvw, "PerformClick")
            Assert.Equal(1, Relayed(subject))
            Assert.Equal("DISPATCHED", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = '" & callNumber & "'"))

            Dim recipient As String = "", history As Integer = 0
            SelectCall(w, callNumber)
            WhenShown("TextMessaging", Sub(f)
                                           Dim t As TowAdmin.TextMessaging = f
                                           recipient = t.cboRecipient.GetItemText(t.cboRecipient.Items(0)) & " " & t.txtRecipient.Text
                                           Run(t.btnSendTxt, "PerformClick")
                                           t.radSendLater.Checked = True
                                           t.dtpSendDateTime.Value = Now.AddHours(1)
                                           Run(t.btnSendTxt, "PerformClick")
                                           ' The history lists the three; the scheduled one is cancelled.
                                           WhenShown("TextMessagingHistory", Sub(g)
                                                                                 Dim h As TowAdmin.TextMessagingHistory = g
                                                                                 history = h.lvwHistory.Items.Count
                                                                                 h.lvwHistory.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.SubItems(1).Text = "LATER").Selected = True
                                                                                 Run(h.btnCancel, "PerformClick")
                                                                                 g.Close()
                                                                             End Sub)
                                           Run(t.mnuViewHistory, "PerformClick")
                                           t.Close()
                                       End Sub)
            Run(w.mnuDSPSendTXTMSG_lvw, "PerformClick")
            Assert.Equal("JOE 5551234567@sms.example", recipient)
            Assert.Equal(2, Relayed(subject))
            Assert.Equal(3, CInt(Sql("SELECT COUNT(*) FROM tbl_TXTMSGS WHERE TXTMSG_SUBJECT = '" & subject & "'")))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM tbl_TXTMSGS WHERE TXTMSG_STATUS = 3")))
            Assert.Equal(3, history)

            ' Send Dispatch on the call's form texts it too.
            SelectCall(w, callNumber)
            WhenShown("DSPInformation", Sub(f)
                                            Dim d As TowAdmin.DSPInformation = f
                                            WhenShown("TextMessaging", Sub(g)
                                                                           Run(CType(g, TowAdmin.TextMessaging).btnSendTxt, "PerformClick")
                                                                           g.Close()
                                                                       End Sub)
                                            Run(d.TOWbtnSendDispatch, "PerformClick")
                                            Run(d.btnApply, "PerformClick")
                                        End Sub)
            Run(w.mnuDSPAssignTo_lvw, "PerformClick")
            Assert.Equal(3, Relayed(subject))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Generate Map sends the route of the call to the embedded browser on the Mapping page; Driving Directions on the
    ' call's details writes the directions text the code has and opens it, with no error box.
    <Fact>
    Public Sub J19_MapAndDirections()
        Relayed("")
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            NewCall(w, "C700", , Sub(d)
                                     d.TOWtxtPickupAddress.Text = "1 MAIN ST" : d.TOWtxtPickupCity.Text = "OLYMPIA" : d.TOWtxtPickupState.Text = "WA"
                                     d.TOWtxtDropAddress.Text = "9 LOT RD" : d.TOWtxtDropCity.Text = "LACEY" : d.TOWtxtDropState.Text = "WA"
                                 End Sub)
            SelectCall(w, "C700")
            Dim before As Integer = Messages.Count
            Run(w.mnuDSPMap, "PerformClick")
            ' (Mono's WebBrowser has no engine here: the page navigated to stays blank.)
            Assert.Equal(before, Messages.Count)
            Assert.Equal(w.TPDispatchOnline.TabIndex, w.DispatchTab.SelectedIndex)
            Assert.Equal(w.TPMaps.TabIndex, w.TCMapGPS.SelectedIndex)

            w.MasterTab.SelectedIndex = w.TPMainMenu.TabIndex
            w.MAINtxtDSPQuickFind.Text = "C700"
            Run(w.MAINbtnDSPQuickFind, "PerformClick")
            Run(w.DSPDrivingDirections, "OnLinkClicked", New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
            Assert.Equal("Service Unavailable", IO.File.ReadAllText(IO.Path.Combine(CurDir(), "directions.txt")))
            Assert.Equal(before, Messages.Count)
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Change View (active, complete, all, by truck, alerts, refresh) is kept as the default; Show Legend; Edit Default
    ' Dispatch Settings shows the view chosen as the default and saves the next call number.
    <Fact>
    Public Sub J20_ViewsLegendAndDefaults()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            NewCall(w, "C800")
            NewCall(w, "C801")
            SelectCall(w, "C801")
            Run(w.mnuDSPStatusCancel_lvw, "PerformClick")
            Run(w.mnuDSPViewActive, "PerformClick")
            Assert.Equal("C800", Listed(w))
            Assert.Equal(1, CInt(Sql("SELECT DEFAULT_DSP_VIEW FROM tbl_DEFAULT_SETTINGS")))
            Run(w.mnuDSPViewComplete, "PerformClick")
            Assert.Equal("C801", Listed(w))
            Run(w.mnuDSPViewAll, "PerformClick")
            Assert.Equal("C800,C801", Listed(w))
            ' The queue tree by truck (both calls unassigned) or by status (UNASSIGNED, CANCELLED).
            Dim byTruck As Boolean = w.mnuDSPTruckQ.Checked
            Assert.Equal(If(byTruck, 1, 2), w.DSPtvwCallQueue.Nodes.Count)
            Run(w.mnuDSPTruckQ, "PerformClick")
            Assert.Equal(Not byTruck, w.mnuDSPTruckQ.Checked)
            Assert.Equal(Not byTruck, CBool(Sql("SELECT DEFAULT_DSP_VIEW_BYTRUCK FROM tbl_DEFAULT_SETTINGS")))
            Assert.Equal(If(byTruck, 2, 1), w.DSPtvwCallQueue.Nodes.Count)

            ' Audible alerts and auto refresh are switched.
            Dim alerts As Boolean = w.mnuDSPSound.Checked
            Run(w.mnuDSPSound, "PerformClick")
            Assert.Equal(alerts, CBool(Sql("SELECT DEFAULT_SUPPRESS_ALERT FROM tbl_DEFAULT_SETTINGS")))
            Dim refresh As Boolean = w.mnuDSPRefresh.Checked
            Run(w.mnuDSPRefresh, "PerformClick")
            Assert.Equal(Not refresh, TowAdmin.TowAdminGlobal.DispatchQueueRefresh)

            Dim legend As Boolean = False
            WhenShown("DSPLegend", Sub(f)
                                       legend = True
                                       f.Close()
                                   End Sub)
            Run(w.DSPbtnShowLegend, "PerformClick")
            Assert.True(legend)

            ' The parameters row that a licensed database holds, here with no key in it.
            Query("INSERT INTO tbl_DB_PARAMETERS (EXPIRATION_CODE1, EXPIRATION_CODE2, EXPIRATION_CODE3, EXPIRATION_CODE4, EXPIRATION_CODE5, NETWORK_LOCATION, LF_NETWORK_LOCATION, SQL_SERVER_ID, SQL_WORKSTATION_ID) VALUES ('.', '.', '.', '.', '.', '.', '.', '.', '.')")
            Dim allByDefault As Boolean = False
            WhenShown("DB_Parameters", Sub(f)
                                           Dim d As TowAdmin.DB_Parameters = f
                                           allByDefault = d.DEFradDispatchAll.Checked
                                           d.TCMaster.SelectedTab = d.TPDefault
                                           Windows.Forms.Application.DoEvents()
                                           d.DEFchkAutoDSP.Checked = True
                                           d.DEFtxtNextAutoDSP.Text = "5000"
                                           Run(d.btnUpdate, "PerformClick")
                                       End Sub)
            Run(w.DSPlnkDefaultsSummary, "OnLinkClicked", New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
            Assert.True(allByDefault)
            Assert.Equal(5000, CInt(Sql("SELECT DEFAULT_AUTOGEN_SEED_DSP FROM tbl_DEFAULT_SETTINGS")))
            Assert.Equal(5000, TowAdmin.TowAdminGlobal.DEFAutoNumberDSP)
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Take Action > Change Status moves the call through its statuses.
    <Fact>
    Public Sub J15_StatusChanges()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            NewCall(w, "C300")
            ' Each status shows in the list in the colour that the legend gives it.
            Dim colours As New Dictionary(Of String, Drawing.Color)
            WhenShown("DSPLegend", Sub(f)
                                       For Each i As Windows.Forms.ListViewItem In CType(f, TowAdmin.DSPLegend).lvwStatusCodes.Items
                                           colours(i.SubItems(1).Text) = i.SubItems(1).BackColor
                                       Next
                                       f.Close()
                                   End Sub)
            Run(w.DSPbtnShowLegend, "PerformClick")
            Assert.Equal(colours("UNASSIGNED"), w.DSPlvwQueueSum.Items(0).BackColor)
            For Each s As KeyValuePair(Of Windows.Forms.MenuItem, String) In {
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusNotDispatched_lvw, "NOT DISPATCHED"),
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusDispatchedTime_lvw, "DISPATCHED"),
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusResponding_lvw, "RESPONDING"),
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusLoading_lvw, "LOADING"),
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusEnroute_lvw, "LOADED"),
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusOffloading_lvw, "OFFLOADING"),
                    New KeyValuePair(Of Windows.Forms.MenuItem, String)(w.mnuDSPStatusCompleteKeep_lvw, "COMPLETE")}
                SelectCall(w, "C300")
                Run(s.Key, "PerformClick")
                Assert.Equal(s.Value, Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C300'"))
                Assert.Equal(colours(s.Value), w.DSPlvwQueueSum.Items(0).BackColor)
            Next
            NewCall(w, "C301")
            SelectCall(w, "C301")
            Run(w.mnuDSPStatusCancel_lvw, "PerformClick")
            Assert.Equal("CANCELLED", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C301'"))
            ' Complete and clear closes the call (it leaves the active view).
            SelectCall(w, "C300")
            Run(w.mnuDSPStatusCompleteClear_lvw, "PerformClick")
            Assert.True(CBool(Sql("SELECT DISPATCH_COMPLETE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C300'")))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Complete and Create Impound Invoice makes an impound that carries the call's tow data, shown in
    ' Impound Details; Complete and Create Standard Tow Invoice makes a standard tow invoice.
    <Fact>
    Public Sub J16_CompleteIntoImpoundAndStandardTow()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            NewCall(w, "C400", "HONDA", Sub(d)
                                            d.TOWtxtPickupAddress.Text = "1 MAIN ST"
                                            d.TOWtxtPickupCity.Text = "OLYMPIA"
                                        End Sub)
            SelectCall(w, "C400")
            WhenShown("DSPNewImpound1", Sub(f)
                                            WhenShown("IMPInformation", Sub(g) Run(g, "Close"))
                                            Dim n As TowAdmin.DSPNewImpound1 = f
                                            n.txtInvoiceNumber.Text = "I400"
                                            Run(n.btnAddNew, "PerformClick")
                                        End Sub)
            Run(w.mnuDSPStatusCompleteImpound_lvw, "PerformClick")
            Assert.Equal("HONDA", Sql("SELECT VEHICLE_MAKE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I400'"))
            Assert.Equal("C400", Sql("SELECT CALL_NUMBER FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I400'"))
            Assert.Equal("1 MAIN ST", Sql("SELECT IMPOUND_LOC_ST_ADD FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I400'"))
            Assert.Equal("OLYMPIA", Sql("SELECT IMPOUND_LOC_CITY FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I400'"))
            Assert.Equal("I400", Sql("SELECT INVOICE_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C400'"))
            Assert.Equal("COMPLETE", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C400'"))
            Assert.Equal("New Impound - Invoice Number I400", w.IMPlblQueryType.Text)

            NewCall(w, "C401", "TOYOTA")
            SelectCall(w, "C401")
            WhenShown("DSPNewTransport1", Sub(f)
                                              WhenShown("TRNInformation", Sub(g) Run(g, "Close"))
                                              Dim n As TowAdmin.DSPNewTransport1 = f
                                              n.txtInvoiceNumber.Text = "S401"
                                              Run(n.btnAddNew, "PerformClick")
                                          End Sub)
            Run(w.mnuDSPStatusCompleteTransport_lvw, "PerformClick")
            Assert.Equal("TOYOTA", Sql("SELECT VEHICLE_MAKE FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = 'S401'"))
            Assert.Equal("S401", Sql("SELECT INVOICE_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C401'"))
            Assert.Equal("COMPLETE", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C401'"))
            Assert.Equal("New Transport - Invoice Number S401", w.TRNlblQueryType.Text)
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Quick Find opens the call in Dispatch Details (its links edit it); Delete, Yes removes it.
    <Fact>
    Public Sub J17_DeleteCall()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Try
            NewCall(w, "C500")
            w.MasterTab.SelectedIndex = w.TPMainMenu.TabIndex
            w.MAINtxtDSPQuickFind.Text = "C500"
            Run(w.MAINbtnDSPQuickFind, "PerformClick")
            Assert.Equal("C500", w.DSPlblCallNumberData.Text)
            ' Its Vehicle link opens the call; the change shows on the details.
            WhenShown("DSPInformation", Sub(f)
                                            Dim d As TowAdmin.DSPInformation = f
                                            d.TOWtxtModel.Text = "F150"
                                            Run(d.btnApply, "PerformClick")
                                        End Sub)
            Run(w.DSPVehicleInfo, "OnLinkClicked", New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
            Assert.Equal("F150", w.DSPlblVehicleModelData.Text)
            WhenShown("DSPDelete", Sub(f) Run(CType(f, TowAdmin.DSPDelete).btnYes, "PerformClick"))
            ' The lockdown of a new database turned Delete off (SecurityDisable) and no security level turns it
            ' on again; StartProgram reopens the New buttons so.
            w.DSPbtnDelete.Enabled = True
            Run(w.DSPbtnDelete, "PerformClick")
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C500'")))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' A call number already taken is refused: one call stays, and the details page is not to open (ShowNext).
    <Fact>
    Public Sub DuplicateCallNumberIsRefused()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        Try
            NewCall(w, "C900")
            WhenShown("DSPNewDispatch1", Sub(f)
                                             Dim n As TowAdmin.DSPNewDispatch1 = f
                                             n.txtInvoiceNumber.Text = "C900"
                                             Run(n.btnAddNew, "PerformClick")
                                         End Sub)
            w.MasterTab.SelectedIndex = w.TPMainMenu.TabIndex
            Run(w.MAINlblNewDispatch, "PerformClick")
            Assert.False(TowAdmin.TowAdminGlobal.ShowNext)
            Assert.Contains("Duplicate Call Number:", String.Join("|", Messages))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C900'")))
            Assert.Equal("FORD", Sql("SELECT VEHICLE_MAKE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C900'"))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' Take Action asks for a call first; completing into an invoice number already taken makes no impound
    ' and puts the call back to its status before, still open.
    <Fact>
    Public Sub CompleteIntoATakenInvoiceNumberKeepsTheCallOpen()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Messages.Clear()
        Try
            AddRow("tbl_IMPOUNDS", "INVOICE_NUMBER", "I950", "VEHICLE_MAKE", "JEEP")
            NewCall(w, "C950")
            w.DSPlvwQueueSum.SelectedItems.Clear()
            Run(w.DSPbtnTakeAction, "PerformClick")
            Assert.Contains("Take Action on Dispatch Call:", String.Join("|", Messages))
            SelectCall(w, "C950")
            Run(w.mnuDSPStatusResponding_lvw, "PerformClick")
            SelectCall(w, "C950")
            WhenShown("DSPNewImpound1", Sub(f)
                                            Dim n As TowAdmin.DSPNewImpound1 = f
                                            n.txtInvoiceNumber.Text = "I950"
                                            Run(n.btnAddNew, "PerformClick")
                                        End Sub)
            Run(w.mnuDSPStatusCompleteImpound_lvw, "PerformClick")
            Assert.Contains("Create New Invoice:", String.Join("|", Messages))
            Assert.Equal("JEEP", Sql("SELECT VEHICLE_MAKE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I950'"))
            Assert.Equal("RESPONDING", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C950'"))
            Assert.False(CBool(Sql("SELECT DISPATCH_COMPLETE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C950'")))
            Assert.Equal("NONE", Sql("SELECT INVOICE_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C950'"))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

End Class
