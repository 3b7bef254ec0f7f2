' Dispatch and messaging jobs (J13-J19) through the program's own forms on a copy of the upgraded database
' (TestDatabase); message boxes are answered.
Public Class DispatchTests

    ' Runs SQL on the test database through the program's database layer; a SELECT gives its first value.
    Private Shared Function Sql(ByVal text As String) As Object
        Using f As New TowAdmin.DSPDelete
            Dim cmd As Object = f.OleDbSelectCommand1
            cmd.Connection.ConnectionString = Connection()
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

    ' J13: the New Dispatch Call screen saves a new call and hands its number to the next page.
    Private Shared Sub NewCall(ByVal callNumber As String)
        Using f As New TowAdmin.DSPNewDispatch1
            Run(f, "Show")
            f.txtInvoiceNumber.Text = callNumber
            Run(f, "btnAddNew_Click")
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
            Run(f, "Show")
            f.TOWchkTruck.Checked = True
            f.TOWcboTruck.SelectedIndex = f.TOWcboTruck.Items.IndexOf("T7")
            Run(f, "TOWcboTruck_SelectionChangeCommitted")
            f.TOWchkDriver.Checked = True
            f.TOWcboDriver.SelectedIndex = f.TOWcboDriver.Items.IndexOf("JOE")
            Run(f, "TOWcboDriver_SelectionChangeCommitted")
            f.TOWtxtMake.Text = "FORD"
            f.TOWtxtMake.DataBindings(0).WriteValue()
            Run(f, "IMPbtnApply_Click")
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
            Run(f, "Show")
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
            Run(f, "Show")
            f.TOWtxtMake.Text = "HONDA"
            f.TOWtxtMake.DataBindings(0).WriteValue()
            Run(f, "IMPbtnApply_Click")
        End Using
        TowAdmin.TowAdminGlobal.DSPSQLCriteria = "C400"
        Using f As New TowAdmin.DSPNewImpound1
            Run(f, "Show")
            f.txtInvoiceNumber.Text = "I400"
            Run(f, "btnAddNew_Click")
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
            Run(f, "Show")
            Run(f, "btnYes_Click")
        End Using
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM tbl_DISPATCH WHERE CALL_NUMBER = 'C500'")))
    End Sub

    ' J18: a text to the driver goes through the relay (the services' outbox) and into the history.
    <Fact>
    Public Sub J18_TextToDriverLandsInOutbox()
        NewDatabase()
        StartServices()
        Dim outbox As String = "/tmp/towadmin-services/outbox"
        Dim before As Integer = If(IO.Directory.Exists(outbox), IO.Directory.GetFiles(outbox).Length, 0)
        Using f As New TowAdmin.TextMessaging
            Run(f, "Show")
            f.txtComments.Text = "Call #C600 pickup at 1 MAIN ST"
            f.txtRecipient.Text = "5551234567@sms.example"
            f.txtSubject.Text = "Dispatch #C600"
            Assert.True(CBool(Run(f, "SendMessage", True, f.txtRecipient.Text, f.txtSubject.Text)))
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
            Run(f, "Show")
            Run(f, "TOWbtnDirections_Click")
        End Using
        Assert.Equal("Service Unavailable", IO.File.ReadAllText(file))
    End Sub

End Class
