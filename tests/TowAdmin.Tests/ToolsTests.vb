' Jobs of the Tools and File/Administration menus (J44, J46, J47, J49, J50) run through the program's forms on
' a database of their own. (Waits in tests/pending until the core builds and the forms leave NotBuiltYet; then
' it belongs in tests/TowAdmin.Tests/.)
Public Class ToolsTests

    ' A new database folder for the program's globals; the file is made on first open.
    Private Shared Function NewDatabase() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "tatools" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.DBLocation = dir
        TowAdmin.TowAdminGlobal.LinkedFileLoc = dir
        TowAdmin.TowAdminCo.CompanyName1 = "TOOLS TEST " & IO.Path.GetFileName(dir)
        TowAdmin.TowAdminCo.CompanyName2 = ""
        Return dir
    End Function

    Private Shared Function Execute(ByVal sql As String) As Object
        Dim asm As Reflection.Assembly = GetType(TowAdmin.BackupDB).Assembly
        Dim cn As Common.DbConnection = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", False))
        cn.Open()
        Try
            Dim cmd As Common.DbCommand = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbCommand"), sql, cn)
            Return cmd.ExecuteScalar()
        Finally
            cn.Close()
        End Try
    End Function

    <Fact>
    Public Sub BackupIsRestoredOverALaterChange()
        Dim dir As String = NewDatabase()
        Execute("INSERT INTO tbl_FAVORITE (FAVORITE_NAME, FAVORITE_URL) VALUES ('kept', 'http://127.0.0.1/')")
        Using frm As New TowAdmin.BackupDB
            Run(frm, "BackupDB_Load")
            frm.BAKtxtBackupLoc.Text = IO.Path.Combine(dir, "manual")
            Run(frm, "BAKbtnStart_Click")
        End Using
        Assert.Single(IO.Directory.GetFiles(IO.Path.Combine(dir, "manual"), "TowAdmin_*.mde"))

        Execute("DELETE FROM tbl_FAVORITE")
        Assert.Equal(0, CInt(Execute("SELECT COUNT(*) FROM tbl_FAVORITE")))
        TowAdmin.TowAdminGlobal.RestartRequired = False
        Using frm As New TowAdmin.RestoreDB
            Run(frm, "RestoreDB_Load")
            Assert.True(frm.RESradLastKnown.Checked)
            Run(frm, "RESbtnStart_Click")
        End Using
        Assert.True(TowAdmin.TowAdminGlobal.RestartRequired)
        Assert.Equal("kept", Execute("SELECT FAVORITE_NAME FROM tbl_FAVORITE"))
    End Sub

    <Fact>
    Public Sub MileageCalculatorTotalsAndHandsBackTheDistances()
        NewDatabase()
        TowAdmin.TowAdminGlobal.gvGPSStartStreet = "1 Main St"
        TowAdmin.TowAdminGlobal.gvGPSDistUnloaded = "10"
        TowAdmin.TowAdminGlobal.gvGPSRateUnloaded = "2"
        TowAdmin.TowAdminGlobal.gvGPSDistLoaded = "5"
        TowAdmin.TowAdminGlobal.gvGPSRateLoaded = "3"
        TowAdmin.TowAdminGlobal.gvGPSDistTotal = "0"
        TowAdmin.TowAdminGlobal.gvGPSRateFlat = "0"
        Using frm As New TowAdmin.CalculatorMileage
            Run(frm, "CalculatorMileage_Load")
            Assert.Equal("1 Main St", frm.TOWtxtPickupAddress.Text)
            Run(frm, "btnCalculateAll_Click")
            Assert.Equal("15", frm.txtTotalDist.Text)
            frm.txtDropDist.Text = "7"
            Run(frm, "btnApply_Click")
        End Using
        Assert.Equal("SAVE", TowAdmin.TowAdminGlobal.gvGPSStartStreet)
        Assert.Equal("7", TowAdmin.TowAdminGlobal.gvGPSDistLoaded)
        Assert.Equal("15", TowAdmin.TowAdminGlobal.gvGPSDistTotal)
    End Sub

    ' The Security screen lists the users for the signed-in user only while the password of the logon
    ' still holds; a wrong one is refused.
    <Fact>
    Public Sub SecurityScreenRefusesAWrongPassword()
        NewDatabase()
        ' Columns that the start's upgrade adds to a new database.
        For Each column As String In {"SECURITY_ADVANCED YESNO", "SECURITY_LEVEL TEXT(255)", "SECURITY_EXPIRATION TEXT(255)"}
            Execute("ALTER TABLE tbl_SECURITY ADD COLUMN " & column)
        Next
        Dim enc As Func(Of String, String) = Function(s) TowAdmin.TowAdminGlobal.SecurityEncryptText(TowAdmin.TowAdminGlobal.SecurityEncryptText(TowAdmin.TowAdminGlobal.SecurityEncryptText(s)))
        Execute("INSERT INTO tbl_SECURITY (SECURITY_ALIAS, SECURITY_PASSWORD, SECURITY_ACTIVATE, SECURITY_ADVANCED, SECURITY_SECURITY, SECURITY_LEVEL, SECURITY_EXPIRATION, SECURITY_FIRST, SECURITY_LAST) VALUES ('" & enc("ADMIN") & "', '" & enc("right") & "', TRUE, FALSE, TRUE, '" & enc("6") & "', '" & enc("1/1/2101") & "', '" & enc("A") & "', '" & enc("B") & "')")
        TowAdmin.TowAdminGlobal.Security_Activate = True
        TowAdmin.TowAdminGlobal.Security_Alias = "ADMIN"
        For Each pwd As String In {"wrong", "right"}
            TowAdmin.TowAdminGlobal.Security_Password = enc(pwd)
            Using frm As New TowAdmin.Security
                frm.CreateControl()
                Run(frm, "Security_Load")
                Assert.Equal(If(pwd = "right", 1, 0), frm.lvwViewUsers.Items.Count)
            End Using
        Next
    End Sub

    ' The VIN decoder asks the service at restUriAddress (the services stand-in).
    <Fact>
    Public Sub VinDecoderShowsTheMakeAndYearOfAValidVin()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(dir, "stubs", "services.sh"))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Using p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("bash", IO.Path.Combine(dir, "stubs", "services.sh")) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        NewDatabase()
        ' The program's config points the setting at the stand-in; the test host reads another config.
        TowAdmin.My.MySettings.Default("restUriAddress") = "127.0.0.1:51972"
        Using frm As New TowAdmin.VINDecoder
            Run(frm, "VINDecoder_Load")
            frm.txtVIN.Text = "1HGCM82633A004352"
            Run(frm, "btnDecode_Click")
            Assert.Equal("HONDA", frm.lblMakeInfo.Text.ToUpper)
            Assert.Equal("2003", frm.lblYearInfo.Text)
            Assert.Equal("VIN Passed Validation", frm.lblValidVIN.Text)
        End Using
    End Sub

    ' The bulk update tool's change of one field over a list of impound invoices.
    <Fact>
    Public Sub BulkUpdateChangesTheListedInvoicesOnly()
        NewDatabase()
        For Each invoice As String In {"B1", "B2", "B3"}
            Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, COMPANY_NAME) VALUES ('" & invoice & "', 'OLD CO')")
        Next
        Using frm As New TowAdmin.BulkUpdates
            frm.OleDbConnection1.ConnectionString = TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", False)
            Dim update As Reflection.MethodInfo = frm.GetType.GetMethod("Update_tbl_IMPOUNDS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Equal(2, CInt(update.Invoke(frm, {"COMPANY_NAME", "'NEW CO'", " WHERE INVOICE_NUMBER IN ('B1', 'b3')", False})))
            frm.OleDbConnection1.Close()
        End Using
        Assert.Equal("NEW CO", Execute("SELECT COMPANY_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'B3'"))
        Assert.Equal("OLD CO", Execute("SELECT COMPANY_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'B2'"))
    End Sub

End Class
