' Dispatch and messaging jobs (J13-J20), each run from the main window as its user does it.
Public Class DispatchJobTests

    Private Shared Function Sql(ByVal text As String) As Object
        Using c As System.Data.Common.DbConnection = Activator.CreateInstance(GetType(TowAdmin.MDIRoot).Assembly.GetType("System.Data.OleDb.OleDbConnection"), Connection())
            c.Open()
            Using cmd As System.Data.Common.DbCommand = c.CreateCommand()
                cmd.CommandText = text
                If text.StartsWith("SELECT") Then Return cmd.ExecuteScalar()
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ' The program's start as StartProgram makes it, with the flag a new process starts with (the main
    ' window's designer code reads it), so that several tests start it in one process.
    Private Shared Function Start() As TowAdmin.MainWindow
        TowAdmin.TowAdminGlobal.MainWindowLoading = True
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' The Dispatch buttons that the lockdown turned off (SecurityDisable), as StartProgram does for
        ' the New buttons.
        w.DSPbtnDelete.Enabled = True : w.DSPbtnCreateNew.Enabled = True : w.DSPbtnTakeAction.Enabled = True
        Return w
    End Function

    ' Main Menu > New Dispatch Call: the call number on page 1, the details (make) on page 2, Apply.
    Private Shared Sub NewCall(ByVal w As TowAdmin.MainWindow, ByVal callNumber As String, Optional ByVal make As String = "FORD")
        WhenShown("DSPNewDispatch1", Sub(f)
                                         WhenShown("DSPInformation", Sub(g)
                                                                         Dim d As TowAdmin.DSPInformation = g
                                                                         d.TOWtxtMake.Text = make
                                                                         ' As leaving the box does.
                                                                         d.TOWtxtMake.DataBindings(0).WriteValue()
                                                                         Run(d.btnApply, "PerformClick")
                                                                     End Sub)
                                         Dim n As TowAdmin.DSPNewDispatch1 = f
                                         n.txtInvoiceNumber.Text = callNumber
                                         Run(n.btnAddNew, "PerformClick")
                                     End Sub)
        w.MasterTab.SelectedIndex = w.TPMainMenu.TabIndex
        Run(w.MAINlblNewDispatch, "PerformClick")
    End Sub

    ' Selects the call in the Dispatch Summary list, as a click on its row does.
    Private Shared Sub SelectCall(ByVal w As TowAdmin.MainWindow, ByVal callNumber As String)
        w.DSPlvwQueueSum.SelectedItems.Clear()
        w.DSPlvwQueueSum.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = callNumber).Selected = True
    End Sub

    ' A choice in a list of the call's form, as the user makes it.
    Private Shared Sub Choose(ByVal c As Windows.Forms.ComboBox, ByVal item As String)
        c.SelectedIndex = c.Items.IndexOf(item)
        Run(c, "OnSelectionChangeCommitted", EventArgs.Empty)
    End Sub

    ' J13
    <Fact>
    Public Sub J13_NewDispatchCall()
        Dim w As TowAdmin.MainWindow = Start()
        Try
            NewCall(w, "C100")
            Assert.Equal("FORD", Sql("SELECT VEHICLE_MAKE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C100'"))
            Assert.Equal(w.TPDispatchSummary.TabIndex, w.DispatchTab.SelectedIndex)
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' J14: Take Action > Assign To opens the call; a truck and a driver are chosen and saved.
    <Fact>
    Public Sub J14_AssignTruckAndDriver()
        Dim w As TowAdmin.MainWindow = Start()
        Try
            Sql("INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES ('T7', 0)")
            Sql("INSERT INTO tbl_EMPLOYEE (EMPLOYEE_CODE, INACTIVE) VALUES ('JOE', 0)")
            NewCall(w, "C200")
            SelectCall(w, "C200")
            WhenShown("DSPInformation", Sub(f)
                                            Dim d As TowAdmin.DSPInformation = f
                                            d.TOWchkTruck.Checked = True
                                            Choose(d.TOWcboTruck, "T7")
                                            d.TOWchkDriver.Checked = True
                                            Choose(d.TOWcboDriver, "JOE")
                                            Run(d.btnApply, "PerformClick")
                                        End Sub)
            Run(w.mnuDSPAssignTo_lvw, "PerformClick")
            Assert.Equal("T7", Sql("SELECT TRUCK_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
            Assert.Equal("JOE", Sql("SELECT EMPLOYEE_CODE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
            SelectCall(w, "C200")
            Assert.Equal("T7", w.DSPlvwQueueSum.SelectedItems(0).SubItems(2).Text)
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' J15: Take Action > Change Status moves the call through its statuses.
    <Fact>
    Public Sub J15_StatusChanges()
        Dim w As TowAdmin.MainWindow = Start()
        Try
            NewCall(w, "C300")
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
            Next
            NewCall(w, "C301")
            SelectCall(w, "C301")
            Run(w.mnuDSPStatusCancel_lvw, "PerformClick")
            Assert.Equal("CANCELLED", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C301'"))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' J16: Complete and Create Impound Invoice makes an impound that carries the call's tow data, shown in
    ' Impound Details; Complete and Create Standard Tow Invoice makes a standard tow invoice.
    <Fact>
    Public Sub J16_CompleteIntoImpoundAndStandardTow()
        Dim w As TowAdmin.MainWindow = Start()
        Try
            NewCall(w, "C400", "HONDA")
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
            Assert.Equal("I400", Sql("SELECT INVOICE_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C400'"))
            Assert.Equal("COMPLETE", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C400'"))
            Assert.Equal(w.TPImpoundDetails.TabIndex, w.ImpoundTab.SelectedIndex)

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
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

    ' J17: Quick Find opens the call in Dispatch Details; Delete, Yes removes it.
    <Fact>
    Public Sub J17_DeleteCall()
        Dim w As TowAdmin.MainWindow = Start()
        Try
            NewCall(w, "C500")
            w.MasterTab.SelectedIndex = w.TPMainMenu.TabIndex
            w.MAINtxtDSPQuickFind.Text = "C500"
            Run(w.MAINbtnDSPQuickFind, "PerformClick")
            Assert.Equal("C500", w.DSPlblCallNumberData.Text)
            WhenShown("DSPDelete", Sub(f) Run(CType(f, TowAdmin.DSPDelete).btnYes, "PerformClick"))
            Run(w.DSPbtnDelete, "PerformClick")
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C500'")))
        Finally
            w.MdiParent.Close()
        End Try
    End Sub

End Class
