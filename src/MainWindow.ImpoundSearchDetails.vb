' Event handlers for the impound search screen. The two date-range buttons turn the start and end
' pickers into zero-padded day, month and year strings and build a query from them. They store
' that query in DA_Impound_Info, TempSQLIMP1 and the other Temp fields, then refill the find list
' through FillIMPFindView. Details loads the one selected invoice into DS_Impound_Info1, and View
' All copies DS_IMP_Find_Results1 into it; both then switch to the impound details tab. Every
' handler shares the XProcessCount and WorkingBit busy state, and sets ProcessingPause while a
' message box is open.
Imports System.Data.Sql
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes


Imports TowAdmin.Utils
Imports CrystalDecisions.CrystalReports.Engine
Imports TowAdmin.ReportUtils
Imports System.ComponentModel

Imports Telerik.WinControls.UI

Imports System.Net.Mail

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    Private Sub FNDIMPbtnAuctionDateRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDIMPbtnAuctionDateRange.Click
        ' Raise the busy flag first, then count this call. The progress display is reset and
        ' started only when the count is at most 1, so a nested call doesn't restart it.
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        ' A ClassXProcessing is built on every call, but Start runs only in the outermost one.
        Dim XProcessingWorking As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessingWorking.Start()
        End If
        AppendSB("Impound Search - Click Auction Date Range")
        ' Clearing the shared clause here keeps a clause from an earlier search out of
        ' TempSQLWhereIMP, which is copied from it below.
        SQLWhereClause = ""
        ' DatePart returns an Integer, which is stored as a String, so the padding checks below
        ' compare strings with numbers by implicit conversion.
        Dim TempFromDay As String = DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value)
        Dim TempFromMonth As String = DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value)
        Dim TempFromYear As String = DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value)
        Dim TempToDay As String = DatePart(DateInterval.Day, FNDIMPdtpEndDate.Value)
        Dim TempToMonth As String = DatePart(DateInterval.Month, FNDIMPdtpEndDate.Value)
        Dim TempToYear As String = DatePart(DateInterval.Year, FNDIMPdtpEndDate.Value)
        ' Day and month are padded to two digits; the year is passed as DatePart gives it. For
        ' example, 5 March 2023 becomes "05", "03" and "2023".
        If TempFromDay < 10 Then
            TempFromDay = "0" + TempFromDay
        End If
        If TempFromMonth < 10 Then
            TempFromMonth = "0" + TempFromMonth
        End If
        If TempToDay < 10 Then
            TempToDay = "0" + TempToDay
        End If
        If TempToMonth < 10 Then
            TempToMonth = "0" + TempToMonth
        End If
        Dim AuctionSQL As String = IMPAuctionDateRange(TempFromDay, TempFromMonth, TempFromYear, TempToDay, TempToMonth, TempToYear)
        DA_Impound_Info.SelectCommand.CommandText = AuctionSQL

        ' FL, TX and WA get no extra command. CA sets OleDbSelectCommand16 and IN sets
        ' DA_tbl_LIEN_IN from the same StateSQL.
        Select Case StateName
            Case "FL", "TX", "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select
        ' DateSerial turns the padded strings back into a Date only for the label text, and CStr
        ' formats it in the current culture.
        FNDIMPlblQueryType.Text = "Auction Date is between " + CStr(DateSerial(TempFromYear, TempFromMonth, TempFromDay)) + " and " + CStr(DateSerial(TempToYear, TempToMonth, TempToDay))
        ' The query is kept in TempSQLIMP1 because View All later reuses it as the impound command
        ' text.
        TempSQLIMP1 = AuctionSQL
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause
        FillIMPFindView()
        AppendSB("End Auction Date Range")
        LogGSB()
        ' The count is decremented, and the busy state is cleared only when no other call is still
        ' counted. The clamp to 0 stops a stray extra decrement from leaving a negative count.
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            ' This only drops the local reference before the forced collection.
            XProcessingWorking = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the auction handler, but builds the query with IMPReleaseDateRange
    ''' and labels it as a release date range.
    ''' </summary>
    Private Sub FNDIMPbtnReleaseDateRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDIMPbtnReleaseDateRange.Click
        WorkingBit = True
        XProcessCount = XProcessCount + 1
        Dim XProcessingWorking As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XProcessingWorking.Start()
        End If
        AppendSB("Impound Search - Click Release Date Range")
        SQLWhereClause = ""
        Dim TempFromDay As String = DatePart(DateInterval.Day, FNDIMPdtpStartDate.Value)
        Dim TempFromMonth As String = DatePart(DateInterval.Month, FNDIMPdtpStartDate.Value)
        Dim TempFromYear As String = DatePart(DateInterval.Year, FNDIMPdtpStartDate.Value)
        Dim TempToDay As String = DatePart(DateInterval.Day, FNDIMPdtpEndDate.Value)
        Dim TempToMonth As String = DatePart(DateInterval.Month, FNDIMPdtpEndDate.Value)
        Dim TempToYear As String = DatePart(DateInterval.Year, FNDIMPdtpEndDate.Value)
        If TempFromDay < 10 Then
            TempFromDay = "0" + TempFromDay
        End If
        If TempFromMonth < 10 Then
            TempFromMonth = "0" + TempFromMonth
        End If
        If TempToDay < 10 Then
            TempToDay = "0" + TempToDay
        End If
        If TempToMonth < 10 Then
            TempToMonth = "0" + TempToMonth
        End If
        Dim ReleaseSQL As String = IMPReleaseDateRange(TempFromDay, TempFromMonth, TempFromYear, TempToDay, TempToMonth, TempToYear)
        DA_Impound_Info.SelectCommand.CommandText = ReleaseSQL

        Select Case StateName
            Case "FL", "TX", "WA"
            Case "CA"
                OleDbSelectCommand16.CommandText = StateSQL
            Case "IN"
                DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
            Case Else
        End Select
        FNDIMPlblQueryType.Text = "Release Date is between " + CStr(DateSerial(TempFromYear, TempFromMonth, TempFromDay)) + " and " + CStr(DateSerial(TempToYear, TempToMonth, TempToDay))
        TempSQLIMP1 = ReleaseSQL
        TempSQLLien = StateSQL
        TempSQLWhereIMP = SQLWhereClause
        FillIMPFindView()
        AppendSB("End Release Date Range")
        LogGSB()
        XProcessCount = XProcessCount - 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            XProcessingWorking = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub FNDIMPbtnDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDIMPbtnDetails.Click
        ' With nothing selected, only a message is shown, and the busy counter is never touched.
        If FNDIMPlvwInventory.SelectedItems.Count = 0 Then
            ProcessingPause = True
            MsgBox("Please select an Invoice to view", MsgBoxStyle.OkOnly, "No Invoice Selected")
            ProcessingPause = False
        Else
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim temp As String
            Dim XProcessingWorking As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessingWorking.Start()
            End If
            AppendSB("Impound Search - Click Details")
            Try
                SplashProgress = SplashProgress + 50
                ' The first selected item's text is the invoice key. It is passed to
                ' IMPInvoiceNumber and also shown in the details label.
                RowID = FNDIMPlvwInventory.SelectedItems.Item(0).Text
                ' Clearing the selection means the next Details click needs a fresh choice.
                FNDIMPlvwInventory.SelectedItems.Clear()
                temp = IMPInvoiceNumber(RowID)
                Select Case StateName
                    Case "FL", "TX", "WA"
                    Case "CA"
                        OleDbSelectCommand16.CommandText = StateSQL
                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                    Case Else
                End Select
                ' The same query text is stored in DA_Impound_Info_CommandText and set on the
                ' adapter before loading, and the lien text is stored from StateSQL.
                DA_Impound_Info_CommandText = temp
                DA_Lien_CommandText = StateSQL
                DA_Impound_Info.SelectCommand.CommandText = temp
                ' The connection stays open across LoadDataSet and StateFillDataSet so both loads
                ' run on it, then it is closed explicitly.
                KeepDBConnectionOpen = True
                LoadDataSet()
                StateFillDataSet()
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
                ' Progress goes from 1 to 51 before the load and to 91 after it, out of the
                ' maximum of 100.
                SplashProgress = SplashProgress + 40
                ' The tabs change only when DBLockedProceed is true after the loads. Otherwise
                ' OopsMessage is shown and the failure is logged.
                If DBLockedProceed Then
                    DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                    DA_Lien_CommandText = StateSQL
                    DS_Impound_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPImpound.TabIndex
                    ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                    IMPlblQueryType.Text = "Inventory Details: Invoice Number " + RowID
                Else
                    ProcessingPause = True
                    MsgBox("Unable to Load Impound Information (MainWindow_IMPDetails). Exception Code:" + vbCrLf + vbCrLf + OopsMessage, MsgBoxStyle.OkOnly, "Load Impound Information Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed - MainWindow_IMPDetails")
                End If
            Catch ex As Exception
                ' A failed load resets the keep-open flag and closes the connection, so a later
                ' load doesn't inherit an open connection.
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()
                AppendSB(Me.Name.ToString + ": FNDIMP Details")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                ' SplashPause and ProcessingPause are both held while the error box is open, and
                ' both are released afterwards.
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            AppendSB("End Details")
            LogGSB()
            ' The decrement sits after the Try block, so it runs whether the load worked or threw.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessingWorking = Nothing
                GC.Collect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies every row of the current search result into the impound dataset and opens the details
    ''' tab on the first row.
    ''' </summary>
    Private Sub FNDIMPbtnViewAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FNDIMPbtnViewAll.Click
        Dim rowsFndResult As Integer
        ' The row count comes from the binding context's list of find results. With zero rows,
        ' only a message is shown.
        rowsFndResult = Me.BindingContext(DS_IMP_Find_Results1, "qry_IMPOUND_INFO").Count()
        If rowsFndResult > 0 Then
            WorkingBit = True
            XProcessCount = XProcessCount + 1
            Dim XProcessingWorking As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                XProcessingWorking.Start()
            End If
            Try
                AppendSB("Impound Search - Click View All")
                ' Clearing before Merge leaves DS_Impound_Info1 holding only the find results, not
                ' rows from an earlier load.
                DS_Impound_Info1.Clear()
                ' The stored search query becomes the impound command, so it describes the rows
                ' just merged in.
                DA_Impound_Info_CommandText = TempSQLIMP1
                DA_Impound_Info.SelectCommand.CommandText = TempSQLIMP1
                DS_Impound_Info1.Merge(DS_IMP_Find_Results1)
                ' Moving to the last row and then back to 0 makes the position really change even
                ' if it was already 0. With 3 rows it goes to 2 and then to 0.
                Me.BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position = DS_Impound_Info1.Tables("qry_IMPOUND_INFO").Rows.Count - 1
                Me.BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Position = 0
                DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                DA_Lien_CommandText = StateSQL
                ' The position handler is called directly after the move to the first row.
                DS_Impound_Info1_PositionChanged()
                MasterTab.SelectedIndex = TPImpound.TabIndex
                ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex
                ' The details label repeats the search description from the find screen.
                IMPlblQueryType.Text = FNDIMPlblQueryType.Text
                AppendSB("End View All")
                LogGSB()
            Catch ex As Exception
                AppendSB(Me.Name.ToString + ": FNDIMP ViewAll")
                AppendSB("Message: " + ex.Message)
                AppendSB("Stack: " + ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " + vbCrLf + vbCrLf + ex.Message + vbCrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' As in Details, the decrement is outside the Try block, so the busy count is released
            ' after an error too.
            XProcessCount = XProcessCount - 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                XProcessingWorking = Nothing
                GC.Collect()
            End If
        Else
            ' Pausing processing while the message box is open matches the other handlers'
            ' handling of modal prompts.
            ProcessingPause = True
            MsgBox("No Search Results to Display", MsgBoxStyle.OkOnly, "View All Search Results")
            ProcessingPause = False
        End If
    End Sub
End Class
