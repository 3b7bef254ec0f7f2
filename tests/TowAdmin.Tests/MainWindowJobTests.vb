' The main window's own jobs: File > Test Mode keeps its choice in LocParam.txt for the next start, and the log
' file opens with no error; Administration > Tow Administrator Help and View > Resources > Internet open
' their addresses (OpenFileForViewing) and the program goes on; the configuration wizard that Configuration >
' Launch Configuration Wizard opens ends; File > Exit closes the program and logs it.
Public Class MainWindowJobTests

    <Fact>
    Public Sub TestModeIsKeptAndExitClosesTheProgram()
        StartServices()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim root As Windows.Forms.Form = w.MdiParent
        Run(w.mnuTestMode, "PerformClick")
        Assert.True(w.mnuTestMode.Checked)
        Assert.Equal("True", IO.File.ReadAllLines("LocParam.txt")(0))
        Run(w.mnuTestMode, "PerformClick")
        Assert.Equal("False", IO.File.ReadAllLines("LocParam.txt")(0))

        Messages.Clear()
        Run(w.mnuViewLogFile, "PerformClick")
        Run(w.mnuTowAdminHelp, "PerformClick")
        Run(w.mnuInternet, "PerformClick")
        WhenShown("LaunchWindow", Sub(f) CType(f, TowAdmin.LaunchWindow).btnLaunchWizard.PerformClick())
        WhenShown("ConfigWizIntro", Sub(f) CType(f, TowAdmin.ConfigWizIntro).btnCancelAll.PerformClick())
        Run(w.mnuConfigurationWizard, "PerformClick")
        Assert.Empty(Messages)
        Assert.False(Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.LaunchWindow).Any)

        Run(w.mnuExit, "PerformClick")
        Assert.True(root.IsDisposed)
        Assert.Contains("Tow Administrator Closed", IO.File.ReadAllText("EventLog.txt"))
    End Sub

End Class
