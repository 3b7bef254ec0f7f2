Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.Math
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Web
Imports DD = System.Windows.Forms.DialogResult
Imports CultureInfo = System.Globalization.CultureInfo


Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Tab : Impounded Vehicle Inventory"
    ''' <summary>
    ''' Keeps the sort column and direction between column clicks; the click handler below flips or
    ''' replaces them before INVlvwInventory.Sort runs.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    Private Sub INVbtnQuickFind_Click(sender As Object, e As EventArgs) Handles INVbtnQuickFind.Click

        AppendSB("Inventory - Click Quick Find")

        ' Empty search text skips the lookup, but the box is still cleared and the log still
        ' written at the end.
        If INVtxtQuickFind.Text = "" Then
        Else
            WorkingBit = True
            XProcessCount += 1
            Dim impquery As String
            Dim xprocess As ClassXProcessing = New ClassXProcessing(10)
            ' XProcessCount counts busy sections. Only the outermost one, at count 1, sets up and
            ' starts the progress display. A quick find run while another job is busy leaves the
            ' running display alone.
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xprocess.Start()
            End If

            impquery = IMPInvoiceNumber(INVtxtQuickFind.Text)

            ' For CA and IN, the lien adapter's query is set to StateSQL before loading. The other
            ' cases have nothing to set.
            Select Case TowAdminWA.StateName
                Case "FL"
                Case "TX"
                Case "WA"
                Case "CA"
                    OleDbSelectCommand16.CommandText = StateSQL
                Case "IN"
                    DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                Case Else
            End Select

            DA_Impound_Info_CommandText = impquery
            DA_Lien_CommandText = StateSQL
            DA_Impound_Info.SelectCommand.CommandText = impquery
            AppendSB("Call LoadDataset")

            ' KeepDBConnectionOpen stops StateFillDataSet from closing the connection, so both
            ' loads share one open connection. The Finally block clears the flag and closes the
            ' connection even if a load throws.
            KeepDBConnectionOpen = True
            Try
                LoadDataSet()
                StateFillDataSet()
            Finally
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
            End Try

            ' DBLockedProceed was last set by StateFillDataSet. It is False when the user gave up
            ' on a lock or a non-lock error was caught, and this branch reports that failure.
            If DBLockedProceed Then
                ' A match records the current queries and refreshes the bound record. It then
                ' switches the view to the impound details tab, with the invoice number shown as
                ' the query type.
                If BindingContext.Item(DS_Impound_Info1, "qry_IMPOUND_INFO").Count > 0 Then

                    DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    DA_Lien_CommandText = StateSQL
                    DS_Impound_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                    IMPlblQueryType.Text = "Quick Find: Invoice Number " & INVtxtQuickFind.Text
                Else
                    ' ProcessingPause is raised only while each message box is open.
                    ProcessingPause = True
                    MsgBox("No record found with Invoice Number " & INVtxtQuickFind.Text, vbOKOnly, "Record Not Found")
                    ProcessingPause = False
                End If
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Impound Information (MainWindow_QuickFind). Exception Code:" & vbCrLf & vbCrLf & OopsMessage, vbOKOnly, "Load Impound Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")
            End If

            ' This matches the increment above. The busy flag is cleared and the progress object
            ' released only when no other busy section is still counted.
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                xprocess = Nothing
                GC.Collect()
            End If
        End If

        INVtxtQuickFind.Text = ""
        AppendSB("End Quick Find")
        LogGSB()
    End Sub

    Private Sub INVcboFilterType_SelectedValueChanged(sender As Object, e As EventArgs) Handles INVcboFilterType.SelectedValueChanged

        ' "No Filter" refreshes the list at once, except while the form is loading. "Impound Lot"
        ' and "Company" only show their list and the Filter button, so the list refreshes when
        ' INVbtnFilter is clicked. Choosing "Impound Lot" also reloads the storage lot list each
        ' time.
        Select Case INVcboFilterType.Text
            Case "No Filter"
                INVbtnFilter.Visible = False
                INVcboFilterListCo.Visible = False
                INVcboFilterListLot.Visible = False
                If Not MainWindowLoading Then FillInventoryView()
            Case "Impound Lot"
                BindLists(GroupBox3)
                Load_tbl_IMPOUNDS_storage_lot()
                INVbtnFilter.Visible = True
                INVcboFilterListCo.Visible = False
                INVcboFilterListLot.Visible = True
            Case "Company"
                INVbtnFilter.Visible = True
                INVcboFilterListCo.Visible = True
                INVcboFilterListLot.Visible = False
            Case Else
                INVbtnFilter.Visible = False
                INVcboFilterListCo.Visible = False
                INVcboFilterListLot.Visible = False
        End Select
    End Sub

    Private Sub INVbtnFilter_Click(sender As Object, e As EventArgs) Handles INVbtnFilter.Click
        FillInventoryView()
    End Sub

    Private Sub INVlvwInventory_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles INVlvwInventory.ColumnClick
        AppendSB("Inventory - Column Click")
        ' Clicking the already sorted column toggles its direction; clicking a new column starts
        ' it ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        INVlvwInventory.Sort()

        AppendSB("End Column Click")
        LogGSB()
    End Sub
    Private Sub INVchkShowLienStatus_CheckedChanged(sender As Object, e As EventArgs) Handles INVchkShowLienStatus.CheckedChanged
        ' Width 160 shows both lien status lists and 0 hides them. NoEvents is raised while the
        ' matching FNDchkShowLienStatus box is set, so handlers that check it skip that change
        ' instead of echoing it back.
        If Not NoEvents Then
            If INVchkShowLienStatus.Checked Then
                INVlvwLienStatus.Width = 160
                IMPlvwLienStatus.Width = 160
                NoEvents = True
                FNDchkShowLienStatus.Checked = True
                NoEvents = False
            Else
                INVlvwLienStatus.Width = 0
                IMPlvwLienStatus.Width = 0
                NoEvents = True
                FNDchkShowLienStatus.Checked = False
                NoEvents = False

            End If
        End If
    End Sub

#End Region


End Class
