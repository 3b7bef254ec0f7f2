' The main window's own jobs: File > Test Mode keeps its choice in LocParam.txt for the next start, and the log
' file opens with no error (J53); File > Exit closes the program and logs it (J54).
Public Class MainWindowJobTests

    <Fact>
    Public Sub TestModeIsKeptAndExitClosesTheProgram()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim root As Windows.Forms.Form = w.MdiParent
        Run(w.mnuTestMode, "PerformClick")
        Assert.True(w.mnuTestMode.Checked)
        Assert.Equal("True", IO.File.ReadAllLines("LocParam.txt")(0))
        Run(w.mnuTestMode, "PerformClick")
        Assert.Equal("False", IO.File.ReadAllLines("LocParam.txt")(0))

        Messages.Clear()
        Run(w.mnuViewLogFile, "PerformClick")
        Assert.Empty(Messages)

        Run(w.mnuExit, "PerformClick")
        Assert.True(root.IsDisposed)
        Assert.Contains("Tow Administrator Closed", IO.File.ReadAllText("EventLog.txt"))
    End Sub

End Class
