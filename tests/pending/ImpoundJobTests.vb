' Not built yet: move into tests/TowAdmin.Tests/ once a new database can be upgraded from a test (here the
' splash screen's upgrade did not finish within 3 minutes under the test host).
' Impounds (J01, J02): a new impound invoice is made by IMPNewImpound1 on a new database and read back by
' IMPInformation.
Public Class ImpoundJobTests

    Private Shared Function Run(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(o, args)
    End Function

    ' A new database in its own folder, upgraded by the program's own start-up code (the splash screen's
    ' table, view and column updates), as MainWindow's Load does it.
    Private Shared Sub NewDatabase()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "imp" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ChDir(dir)
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.SQL_ServerName = "USELOCAL"
        TowAdmin.TowAdminGlobal.SQL_ComputerName = "USELOCAL"
        TowAdmin.TowAdminGlobal.DBLocation = dir
        TowAdmin.TowAdminGlobal.NotExpired = True
        TowAdmin.TowAdminGlobal.TAClosing = False
        TowAdmin.TowAdminGlobal.UpdateInProgress = True
        Dim splash As New TowAdmin.ClassSplashScreen(1)
        splash.Start()
        Dim until As Date = Now.AddMinutes(3)
        While TowAdmin.TowAdminGlobal.UpdateInProgress And Now < until
            Threading.Thread.Sleep(100)
        End While
        Assert.False(TowAdmin.TowAdminGlobal.UpdateInProgress)
    End Sub

    <Fact>
    Public Sub NewImpoundInvoiceIsSavedAndReadBack()
        NewDatabase()
        Using f As New TowAdmin.IMPNewImpound1
            f.OleDbConnection1.ConnectionString = TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
            f.txtInvoiceNumber.Text = "T100"
            Run(f, "btnAddNew_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal("T100", TowAdmin.TowAdminGlobal.IMPSQLCriteria)
        TowAdmin.TowAdminGlobal.SubTPIndex = 0
        Using i As New TowAdmin.IMPInformation
            Run(i, "IMPInformation_Load", Nothing, EventArgs.Empty)
            Dim t As DataTable = CType(i.DS_tbl_IMPOUNDS1, DataSet).Tables("tbl_IMPOUNDS")
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal("T100", t.Rows(0)("INVOICE_NUMBER"))
        End Using
    End Sub

End Class
