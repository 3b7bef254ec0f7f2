Public Class StartTests

    ' The program's own start on a machine with no database: MDIRoot shows the main window, whose Load
    ' creates and upgrades TowAdmin.mde (to 4.172.45), shows the licence agreement, then the configuration
    ' wizard (an employee given, Next on each page), fills the Main Menu counters and clears MainWindowLoading;
    ' the Impounds and Standard Tows tabs then load with no message box.
    ' The folder holds the program's TAFiles as the build leaves them: the agreement shows the shipped document
    ' and is accepted. The copy has no key: the licence check refuses it (NotExpired stays off).
    ' The start's log (to "End Loading") holds no error but the licence check's, the drop of a column that older
    ' databases had and an addition already present. The next start shows neither the agreement nor the wizard,
    ' and its tabs show the impound and the standard tow added meanwhile.
    <Fact>
    Public Sub StartCreatesTheDatabaseAndFillsTheMainMenu()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "start" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ChDir(dir)
        Agreement()
        LocalServices()
        Dim seen As New List(Of String)
        Dim start As Action(Of Integer) = Sub(shown)
                                  NewProcess()
                                  Using root As New TowAdmin.MDIRoot
                                      Run(root, "Show")
                                      Dim w As TowAdmin.MainWindow = CType(root.MdiChildren(0), TowAdmin.MainWindow)
                                      Assert.False(TowAdmin.TowAdminGlobal.MainWindowLoading)
                                      Assert.Equal(CStr(shown), w.MAINlblInventoryCount.Text)
                                      Assert.False(TowAdmin.TowAdminGlobal.NotExpired)
                                      Run(w.MasterTab, "set_SelectedTab", w.TPImpound)
                                      Run(w.MasterTab, "set_SelectedTab", w.TPTransport)
                                      Assert.Empty(Messages)
                                      Assert.Equal({shown & " of  " & shown, shown & " of  " & shown}, {w.IMPlblNavLocation.Text, w.TRNlblNavLocation.Text})
                                      root.Close()
                                  End Using
                              End Sub
        Dim accept As Action(Of Windows.Forms.Form) = Sub(f)
                                                          seen.Add(f.GetType.Name & " " & (CType(f, TowAdmin.TalvetiaHelpSystem).RadPdfViewer1.Document IsNot Nothing))
                                                          CType(f, TowAdmin.TalvetiaHelpSystem).chkShowHelp.Checked = True
                                                          CType(f, TowAdmin.TalvetiaHelpSystem).btnClose.PerformClick()
                                                      End Sub
        WhenShown("LaunchWindow", Sub(f)
                                      seen.Add(f.GetType.Name)
                                      CType(f, TowAdmin.LaunchWindow).btnLaunchWizard.PerformClick()
                                  End Sub)
        WhenShown("ConfigWiz3", Sub(f)
                                    Dim s As TowAdmin.ConfigWiz3 = CType(f, TowAdmin.ConfigWiz3)
                                    s.btnAdd.PerformClick()
                                    s.txtEMPLOYEE_CODE.Text = "WZ"
                                    s.txtEMPLOYEE_NAME.Text = "Wiz Driver"
                                    s.btnUpdate.PerformClick()
                                End Sub)
        For Each page As String In {"ConfigWizIntro", "ConfigWiz4", "ConfigWiz6", "ConfigWiz8", "ConfigWiz9", "ConfigWizFinal"}
            WhenShown(page, Sub(f) CType(f.AcceptButton, Windows.Forms.Button).PerformClick())
        Next
        WhenShown("TalvetiaHelpSystem", accept)
        Messages.Clear()
        start(0)
        Assert.Equal(4, TowAdmin.TowAdminGlobal.V1)
        Assert.Equal(172, TowAdmin.TowAdminGlobal.DBVersion)
        Assert.Equal({"TalvetiaHelpSystem True", "LaunchWindow"}, seen)
        Assert.Equal({True, False}, Query("SELECT SHOW_HELP, SHOW_CONFIG_WIZ FROM tbl_DB_PARAMETERS").Rows(0).ItemArray.Select(Function(x) CBool(x)))
        Assert.Equal("Wiz Driver", Query("SELECT EMPLOYEE_NAME FROM tbl_EMPLOYEE WHERE EMPLOYEE_CODE = 'WZ'").Rows(0)(0))
        Dim log() As String = IO.File.ReadAllText(IO.Path.Combine(dir, "EventLog.txt")).Split({"End Loading"}, StringSplitOptions.None)(0).Split(ControlChars.Lf)
        Assert.Equal({"DBUEx: 4.139.8 (CRT Additions Already Present)", "DBUEx: 4.167.40 (4)", "MainWindow: Load Expiration"}, Enumerable.Range(1, log.Length - 1).Where(Function(i) log(i).StartsWith("Message:")).Select(Function(i) log(i - 1).Trim()))
        WhenShown("TalvetiaHelpSystem", accept)
        WhenShown("LaunchWindow", Sub(f)
                                      seen.Add(f.GetType.Name)
                                      f.Close()
                                  End Sub)
        AddRow("tbl_IMPOUNDS", "INVOICE_NUMBER", "S1", "IMPOUND_START", Today)
        AddRow("tbl_TRANSPORTS", "INVOICE_NUMBER", "S2")
        start(1)
        Assert.Equal(2, seen.Count)
    End Sub

End Class
