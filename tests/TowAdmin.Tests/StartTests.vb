Public Class StartTests

    ' The program's own start on a machine with no database: MDIRoot shows the main window, whose Load
    ' creates and upgrades TowAdmin.mde, fills the Main Menu counters and clears MainWindowLoading.
    <Fact>
    Public Sub StartCreatesTheDatabaseAndFillsTheMainMenu()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "start" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ChDir(dir)
        TowAdmin.TowAdminGlobal.MainWindowLoading = True
        Using root As New TowAdmin.MDIRoot
            root.Show()
            Dim w As TowAdmin.MainWindow = CType(root.MdiChildren(0), TowAdmin.MainWindow)
            Assert.False(TowAdmin.TowAdminGlobal.MainWindowLoading)
            Assert.True(IO.File.Exists(IO.Path.Combine(dir, "TowAdmin.mde")))
            Assert.Equal(4, TowAdmin.TowAdminGlobal.V1)
            Assert.Equal("0", w.MAINlblInventoryCount.Text)
            Assert.Equal("0", w.MAINlblSTDActive.Text)
            root.Close()
        End Using
    End Sub

End Class
