Partial Public Class IMPAVRReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the impound IMPSQLCriteria names with its three Washington lien dates (AVR returned,
    ''' auction advertised, auction date), the cloud settings and the impound's cloud auction record.
    ''' </summary>
    Private Sub IMPAVRReturn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole load, so other code that checks it can tell the
        ' form is still being filled.
        SubFormLoading = True
        Try
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
            lblInvoiceNumberData.Text = IMPSQLCriteria

            ' The invoice is passed as an OleDb positional parameter, so the value fills the ?
            ' placeholder and is never spliced into the SQL text.
            OleDbSelectCommand5.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
            OleDbSelectCommand5.Parameters.Clear()
            OleDbSelectCommand5.Parameters.AddWithValue("INVOICE_NUMBER", IMPSQLCriteria)
            Try
                OleDbConnection1.Open()
                ' The dataset is cleared before Fill so rows from an earlier load do not pile up
                ' with the new one.
                DS_tbl_IMPOUNDS1.Clear()
                DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
            Finally
                ' Finally closes the connection even when Fill throws, and the outer Catch then
                ' reports the error.
                OleDbConnection1.Close()
            End Try

            ' Every later step reads row 0 of this table, so the form closes at once when the
            ' invoice is not found.
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Count = 0 Then
                ProcessingPause = True
                MsgBox("Unable to Load Information (IMPAVRReturn)", vbOKOnly, "Load Information Failed")
                ProcessingPause = False
                Close()
                Exit Sub
            End If

            Load_tbl_WS_TOWWEB("")
            If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Count > 0 Then
                ' The post-to-cloud box is enabled only when the first cloud settings row has
                ' auctions switched on; this code never disables it.
                If DS_tbl_WS_TOWWEB1.tbl_WS_TOWWEB.Item(0).WS_TOWWEB_AUCTION_ACTIVE Then chkPostToTowWeb.Enabled = True
            End If

            ' The parameter goes on the select command before the load runs, so the ? in the WHERE
            ' text has its value.
            OleDbSelectCommand4.Parameters.Clear()
            OleDbSelectCommand4.Parameters.AddWithValue("WS_AUCTION_HISTORY_INVOICE_NUMBER", IMPSQLCriteria)
            Load_tbl_WS_AUCTION_HISTORY(" WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = ?")
            If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count > 0 Then
                ' The first history row's ID is shown so that PostAuction can send it back and
                ' update that auction rather than add a new one.
                txtAuctionID.Text = DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_AUCTION_ID.ToString
                lblAuctionID.Visible = True
                txtAuctionID.Visible = True
            End If

            ShowDates()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
        SubFormLoading = False
    End Sub

    Private Sub ShowDates()
        ShowDate("AVR_RETURNED", lblAVRDateData, dtpAVRDate, btnClear)
        ShowDate("AUCTION_ADVERTISED", lblAdvertiseDateData, dtpAdvertiseDate, btnClearAdvertise)
        ShowDate("AUCTION_DATE", lblAuctionDateData, dtpAuctionDate, btnClearAuction)
    End Sub

    ''' <summary>A date of #1/1/1901# (or none) is shown as not set.</summary>
    Private Sub ShowDate(ByVal Column As String, ByVal DataLabel As Label, ByVal Picker As DateTimePicker, ByVal ClearButton As Button)
        Dim Value As Object = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0)(Column)
        ' Any date on or before the no-date value counts as not set, so an earlier date would also
        ' show "Not Set".
        If IsDBNull(Value) OrElse CDate(Value) <= #1/1/1901# Then
            DataLabel.Text = "Not Set"
            ' An unset date leaves the picker on today, so pressing Save without choosing a date
            ' stores today's date.
            Picker.Value = Today
            ClearButton.Enabled = False
        Else
            DataLabel.Text = FormatDateTime(CDate(Value), DateFormat.ShortDate)
            Picker.Value = CDate(Value)
            ClearButton.Enabled = True
        End If
    End Sub

    Private Sub SetDate(ByVal Column As String, ByVal Value As Date)
        ' The new value changes only the in-memory row; nothing reaches the database until
        ' btnUpdate saves, and Cancel can still undo it.
        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0)(Column) = Value
        ' All three dates are redrawn, so each label, picker and Clear button matches the row
        ' after any change.
        ShowDates()
    End Sub

    Private Sub btnSaveAVR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAVR.Click
        ' .Date drops the time of day, so a date saved here is posted to the cloud with hour and
        ' minute both 0.
        SetDate("AVR_RETURNED", dtpAVRDate.Value.Date)
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing writes the 1/1/1901 no-date value rather than DBNull, and ShowDate reads it
        ' back as not set.
        SetDate("AVR_RETURNED", #1/1/1901#)
    End Sub

    Private Sub btnSaveAdvertise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAdvertise.Click
        SetDate("AUCTION_ADVERTISED", dtpAdvertiseDate.Value.Date)
    End Sub

    Private Sub btnClearAdvertise_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearAdvertise.Click
        SetDate("AUCTION_ADVERTISED", #1/1/1901#)
    End Sub

    Private Sub btnSaveAuctionDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAuctionDate.Click
        SetDate("AUCTION_DATE", dtpAuctionDate.Value.Date)
    End Sub

    Private Sub btnClearAuction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearAuction.Click
        SetDate("AUCTION_DATE", #1/1/1901#)
    End Sub

    ''' <summary>Saves the dates; a set auction date is posted to the cloud when asked.</summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Count = 0 Then Exit Sub
        Save_tbl_IMPOUNDS()
        ' DBLockedFail is read after the save, so nothing is posted to the cloud when that save
        ' hit a database lock.
        If chkPostToTowWeb.Checked AndAlso Not DBLockedFail Then
            Dim Value As Object = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0)("AUCTION_DATE")
            ' Only an auction date later than 1/1/1901 is posted; a cleared or missing date skips
            ' the cloud step.
            If Not IsDBNull(Value) AndAlso CDate(Value) > #1/1/1901# Then PostAuction(CDate(Value))
        End If
        Close()
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' RejectChanges undoes every unsaved date edit in the dataset before the form closes.
        DS_tbl_IMPOUNDS1.RejectChanges()
        Close()
    End Sub

    ''' <summary>
    ''' Posts the vehicle to the cloud auction (a new one, or the one in txtAuctionID) and keeps the
    ''' returned auction ID in tbl_WS_AUCTION_HISTORY. Codes 0 to -4 mean the post failed.
    ''' </summary>
    Private Sub PostAuction(ByVal AuctionDate As Date)
        Try
            Dim Impound As DataRow = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0)
            Dim sVIN As String = Impound("VEHICLE_VIN").ToString
            Dim sMake As String = Impound("VEHICLE_MAKE").ToString
            Dim sModel As String = Impound("VEHICLE_MODEL").ToString
            Dim sYear As String = Impound("VEHICLE_YEAR").ToString
            Dim cloudService As New TowAdminGlobal_NoObfuscate.AzureServices
            ' Date parts are sent as plain numbers without padding, so month 3 is sent as "3", not
            ' "03".
            Dim sAuctionID As String = cloudService.Auction_AddVehicle_Legacy(sMake, sModel, Impound("VEHICLE_LICENSE_NUMBER").ToString, "", sVIN, sYear,
                AuctionDate.Year.ToString, AuctionDate.Month.ToString, AuctionDate.Day.ToString, AuctionDate.Hour.ToString, AuctionDate.Minute.ToString, txtAuctionID.Text)
            Select Case sAuctionID
                ' The empty string and codes 0 to -4 are the only failures; any other reply is
                ' taken as the auction ID.
                Case "", "0", "-1", "-2", "-3", "-4"
                    AppendSB(Me.Name.ToString & ": PostAuction (" & sAuctionID & ")")
                    LogGSB()
                    ProcessingPause = True
                    MsgBox("The cloud integration web service was unable to post this auction (" & sAuctionID & ").", , "Post Auction to the Cloud")
                    ProcessingPause = False
                Case Else
                    If DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Count = 0 Then
                        ' A history row is added only when none was loaded for this invoice. Right
                        ' returns the whole VIN when it has fewer than five characters.
                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Addtbl_WS_AUCTION_HISTORYRow(AuctionDate, sAuctionID, sVIN, IMPSQLCriteria, sMake, sModel, 1, Today, Microsoft.VisualBasic.Right(sVIN, 5), sYear, ".")
                    Else
                        ' An existing history row is updated in place with the new ID and date, so
                        ' the invoice keeps a single row.
                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_AUCTION_ID = sAuctionID
                        DS_tbl_WS_AUCTION_HISTORY1.tbl_WS_AUCTION_HISTORY.Item(0).WS_AUCTION_HISTORY_AUCTION_DATE = AuctionDate
                    End If
                    Save_tbl_WS_AUCTION_HISTORY()
                    ' The box shows the returned ID, so a later post from this form updates that
                    ' same auction.
                    txtAuctionID.Text = sAuctionID
            End Select
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": PostAuction")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
End Class
