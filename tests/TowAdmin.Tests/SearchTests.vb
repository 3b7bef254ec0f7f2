' The Search tab's dispatch search through the main window's own code: a pickup date range lists
' exactly the calls picked up in that range, in pickup order.
Public Class SearchTests

    Private Shared ReadOnly Asm As System.Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly

    Private Shared Sub Run(ByVal cn As System.Data.Common.DbConnection, ByVal sql As String, ParamArray values() As Object)
        Dim cmd As System.Data.Common.DbCommand = CType(Activator.CreateInstance(Asm.GetType("System.Data.OleDb.OleDbCommand"), sql, cn), System.Data.Common.DbCommand)
        For Each v As Object In values
            Dim p As System.Data.Common.DbParameter = cmd.CreateParameter()
            p.Value = v
            cmd.Parameters.Add(p)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    <Fact>
    Public Sub DispatchPickupDateRangeListsTheMatchingCalls()
        Dim dir As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "tasearch" & Guid.NewGuid.ToString("N"))
        System.IO.Directory.CreateDirectory(dir)
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        Using mw As New TowAdmin.MainWindow
            Dim cn As System.Data.Common.DbConnection = mw.oConnTowAdmin
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=" & dir & "\TowAdmin.mde;Mode=ReadWrite;Jet OLEDB:Engine Type=5"
            cn.Open()
            ' The columns that the program's upgrade adds to a new database.
            For Each xName As String In TowAdmin.TowAdminGlobal.FieldList_tbl_DISPATCH().Split(","c)
                Try
                    Run(cn, "ALTER TABLE tbl_DISPATCH ADD COLUMN " & xName.Trim & " TEXT(50)")
                Catch
                End Try
            Next
            Run(cn, "INSERT INTO tbl_DISPATCH (CALL_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_MAKE, BILLING_NAME, PICKUP_TIME_ACTUAL) VALUES (?, ?, ?, ?, ?)", "D-2", "LIC2", "FORD", "ACME", #3/20/2024 9:15:00 AM#)
            Run(cn, "INSERT INTO tbl_DISPATCH (CALL_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_MAKE, BILLING_NAME, PICKUP_TIME_ACTUAL) VALUES (?, ?, ?, ?, ?)", "D-1", "LIC1", "HONDA", "BETA", #3/2/2024 8:00:00 AM#)
            Run(cn, "INSERT INTO tbl_DISPATCH (CALL_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_MAKE, BILLING_NAME, PICKUP_TIME_ACTUAL) VALUES (?, ?, ?, ?, ?)", "D-3", "LIC3", "KIA", "GAMMA", #4/1/2024 8:00:00 AM#)
            cn.Close()

            mw.DA_tbl_DISPATCH_Find.SelectCommand.CommandText = TowAdmin.TowAdminGlobal.DSPFindByPickupDateRange("01", "03", "2024", "31", "03", "2024", "", False)
            GetType(TowAdmin.MainWindow).GetMethod("FillDSPFindView", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(mw, Nothing)

            Dim rows As System.Windows.Forms.ListView.ListViewItemCollection = mw.FNDDSPlvwFindSum.Items
            Assert.Equal(2, rows.Count)
            Assert.Equal("D-1", rows(0).Text)
            Assert.Equal("LIC1", rows(0).SubItems(1).Text)
            Assert.Equal("HONDA", rows(0).SubItems(3).Text)
            Assert.Equal("BETA", rows(0).SubItems(7).Text)
            Assert.Equal("03/02/2024 08:00", rows(0).SubItems(9).Text)
            Assert.Equal("D-2", rows(1).Text)
            Assert.Equal(2, mw.DS_DSP_Find1.Tables("tbl_DISPATCH").Rows.Count)
        End Using
    End Sub

End Class
