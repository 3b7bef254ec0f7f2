Partial Public Class ConfigManager
    Inherits System.Windows.Forms.Form

#Region "          COLUMN SORTS"
    ''' <summary>
    ''' A click on the sorted column reverses its order; a click on another column sorts it
    ''' ascending. Each list keeps its own sorter (see New).
    ''' </summary>
    Private Sub SortListView(ByVal parList As System.Windows.Forms.ListView, ByVal parSorter As ListViewColumnSorter, ByVal parColumn As Integer)
        ' Example: with column 2 ascending, a click on 2 gives descending and a click on 3 gives
        ' column 3 ascending. parList.Sort uses the list's own item sorter, so parSorter must be
        ' that same object for the change to appear.
        If parColumn = parSorter.SortColumn Then
            If parSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                parSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                parSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            parSorter.SortColumn = parColumn
            parSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If
        parList.Sort()
    End Sub

    Private Sub AGNlvwAgencyInfo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles AGNlvwAgencyInfo.ColumnClick
        SortListView(AGNlvwAgencyInfo, lvwColumnSorterAGN, e.Column)
    End Sub

    Private Sub CRTlvwCourtInfo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles CRTlvwCourtInfo.ColumnClick
        SortListView(CRTlvwCourtInfo, lvwColumnSorterCRT, e.Column)
    End Sub

    Private Sub EMPlvwEmployeeInfo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles EMPlvwEmployeeInfo.ColumnClick
        SortListView(EMPlvwEmployeeInfo, lvwColumnSorterEMP, e.Column)
    End Sub

    Private Sub VEHlvwVehicleInfo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles VEHlvwVehicleInfo.ColumnClick
        SortListView(VEHlvwVehicleInfo, lvwColumnSorterVEH, e.Column)
    End Sub
#End Region

#Region "          DOUBLE CLICKS"
    ''' <summary>
    ''' Same as Edit > Employee and Edit > Vehicle.
    ''' </summary>
    Private Sub EMPlvwEmployeeInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EMPlvwEmployeeInfo.DoubleClick
        ' The list's sender and event arguments are passed on to the menu handler unchanged.
        mnuEditEmployee_Click(sender, e)
    End Sub

    Private Sub VEHlvwVehicleInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles VEHlvwVehicleInfo.DoubleClick
        mnuEditVehicle_Click(sender, e)
    End Sub
#End Region

#Region "          SHOW INACTIVE"
    ''' <summary>
    ''' Reloads the agency, court, employee and vehicle lists with or without the inactive rows.
    ''' </summary>
    Private Sub chkShowInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowInactive.CheckedChanged
        ' ConfigManager_Load holds NoEvents True, so a change made while the form is loading
        ' triggers no reload.
        If NoEvents Then Exit Sub
        WorkingBit = True
        ' Same nested busy counter as ConfigManager_Load: only the outermost section starts the
        ' splash, and a nested one creates the instance without starting it.
        XProcessCount += 1
        Dim myXPThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            myXPThread.Start()
        End If

        Try
            Dim WhereClause As String = ""
            ' Unchecked loads only active rows; checked leaves the clause empty so every row
            ' loads. SQL compares the bit column with 0, the other database types with False.
            If chkShowInactive.Checked = False Then
                If SQL_DatabaseType = "SQL" Then
                    WhereClause = " WHERE INACTIVE = 0"
                Else
                    WhereClause = " WHERE INACTIVE = False"
                End If
            End If
            ' The four tables are filled before the list views that read them.
            Load_tbl_AGENCY(WhereClause)
            Load_tbl_COURT(WhereClause)
            Load_tbl_EMPLOYEE(WhereClause)
            Load_tbl_TRUCK(WhereClause)
            LoadAgencyListView()
            LoadCourtListView()
            LoadEmployeeListView()
            LoadTruckListView()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Show Inactive")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

        ' This decrement pairs with the increment above; only the section that brings the count to
        ' 0 clears WorkingBit.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            myXPThread = Nothing
            GC.Collect()
        End If
    End Sub
#End Region

#Region "          CLOUD INTEGRATION"
    ''' <summary>
    ''' The two check boxes set WS_TOWWEB_AUCTION_ACTIVE and WS_TOWWEB_MEMBER of the first
    ''' tbl_WS_TOWWEB row and save it.
    ''' </summary>
    Private Sub COMchkEnableTowWeb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMchkEnableTowWeb.CheckedChanged
        ' The NoEvents guard stops LoadTowWebInfo's setting of the box during load from writing
        ' the value back.
        If NoEvents Then Exit Sub
        ' Only the first row is used; with no row the tick is not stored anywhere.
        If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Count > 0 Then
            DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0).WS_TOWWEB_AUCTION_ACTIVE = COMchkEnableTowWeb.Checked
            ' Each toggle saves at once; there is no separate save step.
            Save_tbl_WS_TOWWEB()
        End If
    End Sub

    Private Sub COMchkTowWebMember_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMchkTowWebMember.CheckedChanged
        ' LoadTowWebInfo sets only the auction box, so this box starts in its designer state.
        If NoEvents Then Exit Sub
        If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Count > 0 Then
            DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB(0)("WS_TOWWEB_MEMBER") = COMchkTowWebMember.Checked
            Save_tbl_WS_TOWWEB()
        End If
    End Sub

    ''' <summary>
    ''' The policy links open the vendor's portal, whose address the service returns.
    ''' </summary>
    Private Sub LinkPolicy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAUP.LinkClicked, LinkPrivacy.LinkClicked, LinkRefund.LinkClicked, LinkToS.LinkClicked
        Try
            ' All four links open the same address returned by GetPortal; an empty result is shown
            ' as no connection, with the clicked label's text as the caption.
            Dim cAz As New TowAdminGlobal_NoObfuscate.AzureServices
            Dim url As String = cAz.GetPortal()
            If url = "" Then
                MsgBox("The Tow Administrator was unable to connect to the cloud. Please check your Internet connection and try again later.", MsgBoxStyle.OkOnly, CType(sender, System.Windows.Forms.LinkLabel).Text)
            Else
                OpenFileForViewing(url)
            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Policy Link")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub
#End Region

End Class
