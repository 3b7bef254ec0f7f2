' Configuration (agencies, miscellaneous charges) through the program's own forms on a copy of the upgraded
' database (TestDatabase); a message box is answered and fails the test.
Public Class ConfigurationTests

    <Fact>
    Public Sub AgencyAddedInAgencyInfoReadsBack()
        NewDatabase()
        Messages.Clear()
        TowAdmin.TowAdminGlobal.ConfigSQL = " WHERE AGENCY_CODE = 'TALVETIA_ADDNEW'"
        Using f As New TowAdmin.AgencyInfo
            Run(f, "Show")
            f.txtAGENCY_CODE.Text = "CHP"
            f.txtAGENCY_NAME.Text = "Highway Patrol"
            f.txtAGENCY_HOURLY_RATE.Text = "85"
            Run(f, "btnUpdate_Click")
        End Using
        TowAdmin.TowAdminGlobal.ConfigSQL = " WHERE AGENCY_CODE = 'CHP'"
        Using f As New TowAdmin.AgencyInfo
            Run(f, "Show")
            Assert.Equal("Highway Patrol", f.txtAGENCY_NAME.Text)
            Assert.Equal(85D, CDec(f.txtAGENCY_HOURLY_RATE.Text))
        End Using
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub MiscellaneousChargeReadsBack()
        NewDatabase()
        Messages.Clear()
        Using f As New TowAdmin.ChargesInfo
            Run(f, "Show")
            Run(f, "btnAdd_Click")
            f.txtCHARGE_CODE.Text = "WINCH"
            f.txtCHARGE_DESCRIPTION.Text = "Winching"
            f.txtCHARGE_BASE.Text = "40"
            Run(f, "btnUpdate_Click")
        End Using
        Using f As New TowAdmin.ChargesInfo
            Run(f, "Show")
            Dim item As System.Windows.Forms.ListViewItem = f.lvwCharges.Items(0)
            Assert.Equal("WINCH", item.Text)
            Assert.Equal("Winching", item.SubItems(1).Text)
            Assert.Equal("40.00", item.SubItems(2).Text)
        End Using
        Assert.Empty(Messages)
    End Sub

End Class
