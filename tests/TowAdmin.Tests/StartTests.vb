Public Class StartTests

    ' The program's own start on a machine with no database: MDIRoot shows the main window, whose Load
    ' creates and upgrades TowAdmin.mde (to 4.172.45), fills the Main Menu counters and clears
    ' MainWindowLoading. The start's log (to "End Loading") holds no error but the licence check's (a new
    ' database holds no key), the drop of a column that older databases had and an addition already present.
    <Fact>
    Public Sub StartCreatesTheDatabaseAndFillsTheMainMenu()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "start" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ChDir(dir)
        LocalServices()
        TowAdmin.TowAdminGlobal.MainWindowLoading = True
        Using root As New TowAdmin.MDIRoot
            root.Show()
            Dim w As TowAdmin.MainWindow = CType(root.MdiChildren(0), TowAdmin.MainWindow)
            Assert.False(TowAdmin.TowAdminGlobal.MainWindowLoading)
            Assert.True(IO.File.Exists(IO.Path.Combine(dir, "TowAdmin.mde")))
            Assert.Equal(4, TowAdmin.TowAdminGlobal.V1)
            Assert.Equal(172, TowAdmin.TowAdminGlobal.DBVersion)
            Assert.Equal("0", w.MAINlblInventoryCount.Text)
            Assert.Equal("0", w.MAINlblSTDActive.Text)
            root.Close()
        End Using
        Dim log() As String = IO.File.ReadAllText(IO.Path.Combine(dir, "EventLog.txt")).Split({"End Loading"}, StringSplitOptions.None)(0).Split(ControlChars.Lf)
        Assert.Equal({"DBUEx: 4.139.8 (CRT Additions Already Present)", "DBUEx: 4.167.40 (4)", "MainWindow: Load Expiration", "MainWindow: Load Integrity"}, Enumerable.Range(1, log.Length - 1).Where(Function(i) log(i).StartsWith("Message:")).Select(Function(i) log(i - 1).Trim()))
    End Sub

End Class
