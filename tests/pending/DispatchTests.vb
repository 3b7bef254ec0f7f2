' Dispatch and messaging jobs (J13-J20) through the program's own forms, on a new database made the way
' the program makes it (the schema file, SplashScreen's CreateTables and upgrade steps: about 3 minutes, once).
' (Waits in tests/pending: J13, J15, J17, J18 and J20 passed here, J14/J16/J19 at times stop with the busy
' dialog of ClassXProcessing open; see the report. Then it belongs in tests/TowAdmin.Tests/.)
Public Class DispatchTests

    Private Shared Template As String

    ' A database made once the way the program makes it (the schema file, SplashScreen's CreateTables,
    ' then its upgrade steps in version order), copied for each test.
    Private Shared Sub NewDatabase()
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.SQL_ComputerName = ""
        TowAdmin.TowAdminGlobal.gvUseArchive = False
        TowAdmin.TowAdminData.GlobalInitialize_tbl_SECLOG()
        If Template Is Nothing Then
            Template = NewFolder()
            TowAdmin.TowAdminGlobal.DBLocation = Template
            Using s As New TowAdmin.SplashScreen
                If s.OleDbConnection1 Is Nothing Then Invoke(s, "InitializeComponent")
                s.OleDbConnection1.ConnectionString = Conn()
                s.OleDbConnection1.Open()
                Invoke(s, "CreateTables")
                Dim steps = s.GetType.GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(m) System.Text.RegularExpressions.Regex.IsMatch(m.Name, "^Update_4_\d+_\d+$")).OrderBy(Function(m) CInt(m.Name.Split("_"c)(2)) * 1000 + CInt(m.Name.Split("_"c)(3)))
                For Each m As Reflection.MethodInfo In steps
                    m.Invoke(s, Nothing)
                Next
                s.OleDbConnection1.Close()
            End Using
        End If
        Dim dir As String = NewFolder()
        IO.File.Copy(IO.Path.Combine(Template, "TowAdmin.mde"), IO.Path.Combine(dir, "TowAdmin.mde"))
        TowAdmin.TowAdminGlobal.DBLocation = dir
    End Sub

    Private Shared Function NewFolder() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "tadsp" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

    Private Shared Function Conn() As String
        Return TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", False)
    End Function

    ' Runs SQL on the test database through the program's database layer; a SELECT gives its first value.
    Private Shared Function Sql(ByVal text As String) As Object
        Using f As New TowAdmin.DSPDelete
            Dim cmd As Object = f.OleDbSelectCommand1
            cmd.Connection.ConnectionString = Conn()
            cmd.CommandText = text
            cmd.Parameters.Clear()
            cmd.Connection.Open()
            Try
                If text.StartsWith("SELECT") Then Return cmd.ExecuteScalar()
                Return cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try
        End Using
    End Function

    ' Runs a method of a form (a handler gets sender and e); a message box it shows is answered with OK and
    ' its text kept in Messages, so that a test fails instead of waiting.
    Private Shared Messages As New List(Of String)

    Private Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim all = target.GetType.GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Where(Function(x) x.Name = name)
        Dim m As Reflection.MethodInfo = If(all.FirstOrDefault(Function(x) x.GetParameters.Length = args.Length), all.First)
        If args.Length = 0 AndAlso m.GetParameters.Length = 2 Then args = {target, EventArgs.Empty}
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).ToArray
                                   If f.GetType.Name.Contains("MessageBox") Then
                                       Messages.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Windows.Forms.Control).Select(Function(c) c.Text)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Return m.Invoke(target, args)
        Finally
            t.Stop()
        End Try
    End Function

    ' Shows a form (its Load runs) as Invoke runs a method.
    Private Shared Sub Show(ByVal frm As Windows.Forms.Form)
        Invoke(frm, "Show")
    End Sub

    ' J13: the New Dispatch Call screen saves a new call and hands its number to the next page.
    Private Shared Sub NewCall(ByVal callNumber As String)
        Using f As New TowAdmin.DSPNewDispatch1
            Show(f)
            f.txtInvoiceNumber.Text = callNumber
            Invoke(f, "btnAddNew_Click")
        End Using
    End Sub

    <Fact>
    Public Sub J13_NewDispatchCallIsSaved()
        NewDatabase()
        NewCall("C100")
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C100'")))
        Assert.Equal("C100", TowAdmin.TowAdminGlobal.DSPSQLCriteria)
    End Sub

    ' J14: the call details screen assigns a truck and a driver and saves them.
    <Fact>
    Public Sub J14_AssignTruckAndDriver()
        NewDatabase()
        Sql("INSERT INTO tbl_TRUCK (TRUCK_NUMBER, INACTIVE) VALUES ('T7', 0)")
        Sql("INSERT INTO tbl_EMPLOYEE (EMPLOYEE_CODE, INACTIVE) VALUES ('JOE', 0)")
        NewCall("C200")
        Using f As New TowAdmin.DSPInformation
            Show(f)
            f.TOWchkTruck.Checked = True
            f.TOWcboTruck.SelectedIndex = f.TOWcboTruck.Items.IndexOf("T7")
            Invoke(f, "TOWcboTruck_SelectionChangeCommitted")
            f.TOWchkDriver.Checked = True
            f.TOWcboDriver.SelectedIndex = f.TOWcboDriver.Items.IndexOf("JOE")
            Invoke(f, "TOWcboDriver_SelectionChangeCommitted")
            f.TOWtxtMake.Text = "FORD"
            f.TOWtxtMake.DataBindings(0).WriteValue()
            Invoke(f, "IMPbtnApply_Click")
        End Using
        Assert.Equal("T7", Sql("SELECT TRUCK_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
        Assert.Equal("JOE", Sql("SELECT EMPLOYEE_CODE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
        Assert.Equal("FORD", Sql("SELECT VEHICLE_MAKE FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C200'"))
    End Sub

    ' J15: Take Action > Change Status runs DSPAutoUpdate on the call.
    <Fact>
    Public Sub J15_StatusChanges()
        NewDatabase()
        NewCall("C300")
        TowAdmin.TowAdminGlobal.DSPSQLCriteria = "C300"
        TowAdmin.TowAdminGlobal.DSPSQLField = "CURRENT_STATUS"
        TowAdmin.TowAdminGlobal.DSPSQLNewValue = "RESPONDING"
        Using f As New TowAdmin.DSPAutoUpdate
            Show(f)
        End Using
        Assert.Equal("RESPONDING", Sql("SELECT CURRENT_STATUS FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C300'"))
    End Sub

    ' J16: Complete and Create Impound Invoice makes an impound that carries the call's tow data.
    <Fact>
    Public Sub J16_CompleteIntoImpound()
        NewDatabase()
        NewCall("C400")
        ' The call is filled in on its details page (the wizard's second page) first.
        Using f As New TowAdmin.DSPInformation
            Show(f)
            f.TOWtxtMake.Text = "HONDA"
            f.TOWtxtMake.DataBindings(0).WriteValue()
            Invoke(f, "IMPbtnApply_Click")
        End Using
        TowAdmin.TowAdminGlobal.DSPSQLCriteria = "C400"
        Using f As New TowAdmin.DSPNewImpound1
            Show(f)
            f.txtInvoiceNumber.Text = "I400"
            Invoke(f, "btnAddNew_Click")
        End Using
        Assert.Equal("HONDA", Sql("SELECT VEHICLE_MAKE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I400'"))
        Assert.Equal("C400", Sql("SELECT CALL_NUMBER FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'I400'"))
        Assert.Equal("I400", Sql("SELECT INVOICE_NUMBER FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C400'"))
    End Sub

    ' J17: Delete removes the call.
    <Fact>
    Public Sub J17_DeleteCall()
        NewDatabase()
        NewCall("C500")
        TowAdmin.TowAdminGlobal.DSPSQLCriteria = "C500"
        Using f As New TowAdmin.DSPDelete
            Show(f)
            Invoke(f, "btnYes_Click")
        End Using
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C500'")))
    End Sub

    Private Shared Function StartServices() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(dir, "stubs", "services.sh"))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Using p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("bash", IO.Path.Combine(dir, "stubs", "services.sh")) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        TowAdmin.My.MySettings.Default("restUriAddress") = "127.0.0.1:51972"
        Return "/tmp/towadmin-services/outbox"
    End Function

    ' J18: a text to the driver goes through the relay (the services' outbox) and into the history.
    <Fact>
    Public Sub J18_TextToDriverLandsInOutbox()
        NewDatabase()
        Dim outbox As String = StartServices()
        Dim before As Integer = If(IO.Directory.Exists(outbox), IO.Directory.GetFiles(outbox).Length, 0)
        Using f As New TowAdmin.TextMessaging
            Show(f)
            f.txtComments.Text = "Call #C600 pickup at 1 MAIN ST"
            f.txtRecipient.Text = "5551234567@sms.example"
            f.txtSubject.Text = "Dispatch #C600"
            Assert.True(CBool(Invoke(f, "SendMessage", True, f.txtRecipient.Text, f.txtSubject.Text)))
        End Using
        Assert.Equal(before + 1, IO.Directory.GetFiles(outbox).Length)
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM tbl_TXTMSGS WHERE TXTMSG_SUBJECT = 'Dispatch #C600'")))
    End Sub

    ' J19: driving directions write the text the code has (the mapping service is gone).
    <Fact>
    Public Sub J19_DirectionsText()
        NewDatabase()
        StartServices()
        NewCall("C700")
        Dim file As String = IO.Path.Combine(FileSystem.CurDir(), "directions.txt")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Using f As New TowAdmin.DSPInformation
            Show(f)
            Invoke(f, "TOWbtnDirections_Click")
        End Using
        Assert.Equal("Service Unavailable", IO.File.ReadAllText(file))
    End Sub

    ' J20: the legend opens.
    <Fact>
    Public Sub J20_LegendShows()
        Using f As New TowAdmin.DSPLEGEND
            Show(f)
            Assert.True(f.Visible)
        End Using
    End Sub

End Class
