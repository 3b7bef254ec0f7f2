' Not built yet: move into tests/TowAdmin.Tests/ once AgencyInfo and ChargesInfo are off the
' NotBuiltYet list and the database stand-in is in (it makes the core tables of a new file).
Public Class ConfigurationTests

    ' A fresh database in its own folder, found as the program finds it (MDE, DBLocation).
    Private Shared Sub NewDatabase()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "cfg" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ChDir(dir)
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.DBLocation = dir
        TowAdmin.TowAdminGlobal.NotExpired = True
    End Sub

    <Fact>
    Public Sub AgencyAddedInAgencyInfoReadsBack()
        NewDatabase()
        TowAdmin.TowAdminGlobal.ConfigSQL = " WHERE AGENCY_CODE = 'TALVETIA_ADDNEW'"
        Using f As New TowAdmin.AgencyInfo
            f.Show()
            f.txtAGENCY_CODE.Text = "CHP"
            f.txtAGENCY_NAME.Text = "Highway Patrol"
            f.txtAGENCY_HOURLY_RATE.Text = "85"
            f.btnUpdate.PerformClick()
        End Using
        TowAdmin.TowAdminGlobal.ConfigSQL = " WHERE AGENCY_CODE = 'CHP'"
        Using f As New TowAdmin.AgencyInfo
            f.Show()
            Assert.Equal("Highway Patrol", f.txtAGENCY_NAME.Text)
            Assert.Equal(85D, CDec(f.txtAGENCY_HOURLY_RATE.Text))
        End Using
    End Sub

    <Fact>
    Public Sub MiscellaneousChargeReadsBack()
        NewDatabase()
        Using f As New TowAdmin.ChargesInfo
            f.Show()
            f.btnAdd.PerformClick()
            f.txtCHARGE_CODE.Text = "WINCH"
            f.txtCHARGE_DESCRIPTION.Text = "Winching"
            f.txtCHARGE_BASE.Text = "40"
            f.btnUpdate.PerformClick()
        End Using
        Using f As New TowAdmin.ChargesInfo
            f.Show()
            Dim item As System.Windows.Forms.ListViewItem = f.lvwCharges.Items(0)
            Assert.Equal("WINCH", item.Text)
            Assert.Equal("Winching", item.SubItems(1).Text)
            Assert.Equal("40.00", item.SubItems(2).Text)
        End Using
    End Sub

End Class
