' Not in the test project yet: it needs qry_TRANSPORT_INFO_CALC mended (SplashScreen.17.vb, see the report of
' the branch trn). Tried on a copy of the tree with the view mended: the database below is made (about 3
' minutes), J08 creates T-100, and the edit is saved and read back; the run then stopped in TRNChargesAdd.
' Standard tows: J08 create (TRNNewTransport1), J09 edit and add a charge (TRNInformation, TRNChargesAdd),
' J10 delete (TRNDelete), each through the program's own code.
Public Class StandardTowTests

    Private Shared Function Run(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(o, args)
    End Function

    ' A new database made by the splash screen's own table, column and view updates. The program's resource
    ' thread clears DBLockedPause; a thread here does it instead.
    Private Shared Sub NewDatabase()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "trn" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ChDir(dir)
        TowAdmin.TowAdminGlobal.DBLocation = dir
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.SQL_ServerName = "USELOCAL"
        TowAdmin.TowAdminGlobal.SQL_ComputerName = "USELOCAL"
        TowAdmin.TowAdminData.GlobalInitialize_tbl_SECLOG()
        Dim clr As New Threading.Thread(Sub()
                                            Do
                                                TowAdmin.TowAdminGlobal.DBLockedPause = False
                                                Threading.Thread.Sleep(200)
                                            Loop
                                        End Sub)
        clr.IsBackground = True
        clr.Start()
        Using s As New TowAdmin.SplashScreen
            Run(s, "InitializeComponent")
            s.ProgressBar1.Maximum = 100000
            CallByName(s.OleDbConnection1, "ConnectionString", CallType.Let, TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "USELOCAL", "USELOCAL", False))
            CallByName(s.OleDbConnection1, "Open", CallType.Method)
            Run(s, "CreateTables")
            For Each m In s.GetType().GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.Name.StartsWith("Update_4_") And Not x.Name.Contains("xxx")).OrderBy(Function(x) CInt(x.Name.Split("_"c)(2)) * 1000 + CInt(x.Name.Split("_"c)(3)))
                m.Invoke(s, Nothing)
            Next
            Run(s, "CreateViews")
        End Using
    End Sub

    Private Shared Function Transport(ByVal f As TowAdmin.TRNInformation) As DataTable
        Return CType(f.DS_tbl_TRANSPORTS1, DataSet).Tables("tbl_TRANSPORTS")
    End Function

    Private Shared Function Open() As TowAdmin.TRNInformation
        TowAdmin.TowAdminGlobal.TRNSQLCriteria = "T-100"
        TowAdmin.TowAdminGlobal.SubTPIndex = 2
        Dim f As New TowAdmin.TRNInformation
        Run(f, "TRNInformation_Load", Nothing, EventArgs.Empty)
        Run(f, "Timer2_Tick", Nothing, EventArgs.Empty)
        Return f
    End Function

    <Fact>
    Public Sub StandardTowIsCreatedEditedAndDeleted()
        NewDatabase()
        ' J08
        Using w As New TowAdmin.TRNNewTransport1
            w.Show()
            System.Windows.Forms.Application.DoEvents()
            w.txtInvoiceNumber.Text = "T-100"
            Run(w, "btnAddNew_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal("T-100", TowAdmin.TowAdminGlobal.TRNSQLCriteria)
        ' J09: an edit is saved and read back; a charge moves the totals and the balance.
        Dim f = Open()
        Assert.Equal(1, Transport(f).Rows.Count)
        Transport(f).Rows(0)("CONTACT_NAME") = "JANE"
        Run(f, "IMPbtnApply_Click", Nothing, EventArgs.Empty)
        Dim g = Open()
        Assert.Equal("JANE", Transport(g).Rows(0)("CONTACT_NAME"))
        Using c As New TowAdmin.TRNChargesAdd("")
            Run(c, "TRNChargesAdd_Load", Nothing, EventArgs.Empty)
            c.lblChargeCode.Text = "WINCH"
            c.txtDescription.Text = "WINCH"
            c.txtBaseCharge.Text = "25"
            c.txtQTY.Text = "2"
            c.txtTaxRate.Text = "0"
            Run(c, "btnUpdate_Click", Nothing, EventArgs.Empty)
        End Using
        Run(g, "RefreshBilling")
        Assert.Equal(1, g.BILlvwCharges.Items.Count)
        Assert.Equal(FormatCurrency(50), g.BILlblChargeNet.Text)
        Assert.Equal(FormatCurrency(50), g.TRNlblBalanceDue.Text)
        ' J10
        Using d As New TowAdmin.TRNDelete
            Run(d, "TRNDelete_Load", Nothing, EventArgs.Empty)
            Run(d, "btnYes_Click", Nothing, EventArgs.Empty)
        End Using
        Dim h As New TowAdmin.TRNInformation
        h.OleDbConnection1.ConnectionString = TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
        Run(h, "ReloadDataSet")
        Assert.Equal(0, Transport(h).Rows.Count)
        Assert.Equal(0, CType(h.DS_TRN_Charges1, DataSet).Tables(0).Rows.Count)
    End Sub

End Class
