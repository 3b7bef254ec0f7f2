' Liens and state forms, each job run from the main window on an impound of the test's own.
Public Class LienJobTests

    ' An impound as the program's forms write one (TestDatabase.AddRow), started 30 days ago, with the values given.
    Private Shared Sub NewImpound(ByVal invoice As String, ParamArray values() As Object)
        AddRow("tbl_IMPOUNDS", {"INVOICE_NUMBER", invoice, "IMPOUND_START", Today.AddDays(-30)}.Concat(values).ToArray)
    End Sub

    Private Shared Function Scalar(ByVal sql As String, ParamArray args() As Object) As Object
        Return Query(sql, args).Rows(0)(0)
    End Function

    ' A failing job's exception carries the messages shown and the program's event log.
    Private Shared Sub Dbg(ByVal a As Action)
        Try
            a()
        Catch ex As Exception
            Dim f As String = IO.Path.Combine(CurDir(), "EventLog.txt")
            Throw New Exception(ex.ToString & vbLf & "MESSAGES: " & String.Join(vbLf, Messages) & vbLf & "LOG: " & If(IO.File.Exists(f), IO.File.ReadAllText(f), ""))
        End Try
    End Sub

    ' Shows the impound in the main window's Impound Details, as the user does from the Inventory tab.
    Private Shared Sub ShowImpound(ByVal w As TowAdmin.MainWindow, ByVal invoice As String)
        w.MasterTab.SelectedTab = w.TPInventory
        w.INVlvwInventory.Items.Cast(Of Windows.Forms.ListViewItem).Single(Function(x) x.Text = invoice).Selected = True
        Run(w.INVbtnDetails, "PerformClick")
    End Sub

    ' As WhenShown, once the form has loaded (a form shows before its Load ends, and a question in Load lets
    ' timers run).
    Private Shared Sub WhenLoaded(ByVal typeName As String, ByVal act As Action(Of Windows.Forms.Form), Optional ByVal wait As Func(Of Boolean) = Nothing)
        WhenShown(typeName, Sub(f)
                                If TowAdmin.TowAdminGlobal.SubFormLoading OrElse (wait IsNot Nothing AndAlso wait()) Then WhenLoaded(typeName, act, wait) Else act(f)
                            End Sub)
    End Sub

    ' Answers the next InputBox (a plain Form under Mono) with the text given.
    Private Shared Sub Answer(ByVal text As String)
        WhenShown("Form", Sub(f)
                              f.Controls.OfType(Of Windows.Forms.TextBox).First.Text = text
                              f.Controls.OfType(Of Windows.Forms.Button).First(Function(b) b.Text = "OK").PerformClick()
                          End Sub)
    End Sub

    ' The text of the PDFs (count of them) printed since the time given whose text holds what is looked for, or
    ' that hold no text (imageOnly: a form printed as page images); Nothing if fewer within 20 s.
    Private Shared Function Printed(ByVal since As Date, ByVal look As String, Optional ByVal imageOnly As Boolean = False, Optional ByVal count As Integer = 1) As String
        For i As Integer = 1 To 40
            Dim found As New List(Of String)
            For Each f As String In IO.Directory.GetFiles("/root/PDF", "*.pdf")
                If IO.File.GetLastWriteTime(f) >= since Then
                    Dim p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", """" & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text As String = p.StandardOutput.ReadToEnd
                    p.WaitForExit()
                    If If(imageOnly, text.Trim = "", text.Contains(look)) Then found.Add(text)
                End If
            Next
            If found.Count >= count Then Return String.Join(vbLf, found)
            Threading.Thread.Sleep(500)
        Next
        Return Nothing
    End Function

    ' Runs act as soon as the splash screen shows at the start, before the start reads the settings and the
    ' companies: rows added then are in the database before the program starts.
    Friend Shared Sub WhileStarting(ByVal act As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 10}
        AddHandler t.Tick, Sub()
                               Try
                                   If Not Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.SplashScreen).Any(Function(s) s.Visible) Then Exit Sub
                               Catch ex As InvalidOperationException ' a form of another thread came or went meanwhile
                                   Exit Sub
                               End Try
                               t.Stop()
                               act()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Start(ByVal state As String) As TowAdmin.MainWindow
        Dim w As TowAdmin.MainWindow = StartProgram()
        TowAdmin.TowAdminWA.StateName = state
        Messages.Clear()
        Return w
    End Function

    ' The Lien Management Console loads the inventory, and a bulk update sets the auction date of the
    ' impound checked; a bulk update opened later from the Tools menu opens as usual. A vehicle whose
    ' lien status cannot be worked out (no INF 1126 date) is listed as "*Unknown".
    <Fact>
    Public Sub LienConsoleSetsTheAuctionDateOfTheImpoundsChecked()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("CA")
        NewImpound("L21", "VEHICLE_LICENSE_NUMBER", "7ABC123", "VEHICLE_MAKE", "FORD")
        For Each inv As String In {"L20A", "L20B"}
            NewImpound(inv, "VEHICLE_LICENSE_NUMBER", "7" & inv)
        Next
        AddRow("tbl_LIEN_CA", "CA_INVOICE_NUMBER", "L20A")
        AddRow("tbl_LIEN_CA", "CA_ID", 2, "CA_INVOICE_NUMBER", "L20B", "CA_INF1126_PRINT", DBNull.Value)
        Run(w.mnuLienManagement, "PerformClick")
        Dim lm As TowAdmin.LienManagement = Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.LienManagement).Single
        Run(lm.INVbtnLoad, "PerformClick")
        Dim status = lm.INVlvwImpoundList.Items.Cast(Of Windows.Forms.ListViewItem).ToDictionary(Function(x) x.SubItems(1).Text, Function(x) x.SubItems(2).Text)
        Assert.NotEqual("*Unknown", status("L20A"))
        Assert.Equal("*Unknown", status("L20B"))
        Dim item As Windows.Forms.ListViewItem = lm.INVlvwImpoundList.Items.Cast(Of Windows.Forms.ListViewItem).Single(Function(x) x.SubItems(1).Text = "L21")
        item.Checked = True
        lm.INVcboBUList.Text = "Auction Date"
        lm.INVdtpBUUpdate.Value = #3/10/2027#
        Run(lm.INVbtnBUExecute, "PerformClick")
        Assert.Equal(#3/10/2027#, CDate(Scalar("SELECT AUCTION_DATE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?", "L21")).Date)
        lm.Close()
        ' Tools > Bulk Update Tool, opened afterwards, stays open for the user.
        Dim stays As Boolean = False
        WhenLoaded("BulkUpdates", Sub(f)
                                      stays = f.Visible
                                      f.Close()
                                  End Sub)
        Run(w.mnuBulkUpdate, "PerformClick")
        Assert.True(stays)
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' A lien milestone (CA: INF 1126 printed) chosen in the lien dialog of the impound's details is saved.
    <Fact>
    Public Sub LienMilestoneIsSavedForTheImpound()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("CA")
        NewImpound("L22", "VEHICLE_LICENSE_NUMBER", "7ABC123")
        AddRow("tbl_LIEN_CA", "CA_INVOICE_NUMBER", "L22")
        ShowImpound(w, "L22")
        WhenLoaded("LienProcessing", Sub(f)
                                        Dim lp As TowAdmin.LienProcessing = f
                                        Run(lp.CAbtnSave1126Print, "PerformClick")
                                        lp.LIENcalDateChooser.SetDate(#2/1/2027#)
                                        Run(lp, "LIENcalDateChooser_DateSelected", lp.LIENcalDateChooser, New Windows.Forms.DateRangeEventArgs(#2/1/2027#, #2/1/2027#))
                                        Run(lp.LIENbtnApply, "PerformClick")
                                    End Sub)
        Run(w, "IMPlblAVRReturned_LinkClicked", w.IMPlblAVRReturned, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        Assert.Equal(#2/1/2027#, CDate(Scalar("SELECT CA_INF1126_PRINT FROM tbl_LIEN_CA WHERE CA_INVOICE_NUMBER = ?", "L22")))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' A state notice (IN impound notice to the registered owner) printed from the Print menu reaches the
    ' printer with the impound's data.
    <Fact>
    Public Sub StateNoticePrintsWithTheImpoundsData()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("IN")
        NewImpound("L23", "VEHICLE_LICENSE_NUMBER", "9INP23", "RO_NAME", "ROE JANE")
        Dim since As Date = Now
        Answer("L23")
        Run(w.mnuINImpoundNoticePrintRO, "PerformClick")
        Assert.Contains("ROE JANE", Printed(since, "9INP23"))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The DMV services queue the impound's vehicle, send the order to the DMV stand-in and write the
    ' registered owner it returns into the impound.
    <Fact>
    Public Sub DmvLookupWritesTheOwnerIntoTheImpound()
        Dbg(Sub()
        StartServices()
        Dim w As TowAdmin.MainWindow = Start("CA")
        AddRow("tbl_COMPANY_INFO", "COMPANY_NAME", "L25 TOWING", "COMPANY_STATE", "CA")
        NewImpound("L25", "COMPANY_NAME", "L25 TOWING", "VEHICLE_LICENSE_NUMBER", "7ABC123", "VEHICLE_VIN", "1FTFW1ET9DFA12345", "VEHICLE_MAKE", "FORD", "VEHICLE_MODEL", "F150", "VEHICLE_YEAR", "2013")
        WhenLoaded("CA_DMV", Sub(f)
                                 Dim d As TowAdmin.CA_DMV = f
                                 ' The account settings: the default record first, then the account's user and client code.
                                 WhenLoaded("DLSConfig", Sub(c)
                                                             CType(c, TowAdmin.DLSConfig).DLStxtDataUserName.Text = "U1"
                                                             CType(c, TowAdmin.DLSConfig).DLStxtDataClientCode.Text = "A1"
                                                             c.ValidateChildren()
                                                             Run(CType(c, TowAdmin.DLSConfig).DLSbtnApply, "PerformClick")
                                                         End Sub, Function() TowAdmin.TowAdminGlobal.DLSConfigReload)
                                 Run(d.mnuAlletixConfig, "PerformClick")
                                 Assert.Equal("U1", TowAdmin.TowAdminGlobal.DLinkUserName)
                                 d.NEWtxtInvoiceNumber.Text = "L25"
                                 Run(d.NEWbtnLoadInvoice, "PerformClick")
                                 Run(d.NEWbtnAddToQueue, "PerformClick")
                                 WhenShown("DLSPassword", Sub(p)
                                                              CType(p, TowAdmin.DLSPassword).txtPassword.Text = "secret"
                                                              CType(p, TowAdmin.DLSPassword).btnOK.PerformClick()
                                                          End Sub)
                                 Run(d.NEWbtnProcessWS, "PerformClick")
                                 d.Close()
                             End Sub)
        Run(w.mnuDMVServices, "PerformClick")
        Assert.Equal("DOE JOHN Q", Scalar("SELECT RO_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?", "L25"))
        Assert.Equal(3, CInt(Scalar("SELECT DLSDATA_STATUS FROM tbl_DLSDATA WHERE DLSDATA_INVOICE = ?", "L25")))
        ' The summary report of the orders sent opens (OpenFileForViewing) without an error.
        Assert.DoesNotContain(Messages, Function(m) m.Contains(" Error:"))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The vehicles checked in the DMV services' list are emailed, as many as the email service takes, and only
    ' those get the lien fee; a message that the service rejects charges none.
    <Fact>
    Public Sub EmailedVehiclesGetTheLienFee()
        Dbg(Sub()
        StartServices()
        Dim w As TowAdmin.MainWindow = Start("CA")
        AddRow("tbl_CHARGES", "CHARGE_CODE", "ALF", "CHARGE_DESCRIPTION", "AUTO LIEN FEE")
        For i As Integer = 10 To 49
            NewImpound("E" & i, "VEHICLE_LICENSE_NUMBER", "7ABC1" & i, "VEHICLE_VIN", "1FTFW1ET9DFA123" & i, "VEHICLE_MAKE", "FORD", "VEHICLE_MODEL", "F150", "AGENCY_NAME", "CITY POLICE DEPARTMENT")
        Next
        WhenLoaded("CA_DMV", Sub(f)
                                 Dim d As TowAdmin.CA_DMV = f
                                 WhenLoaded("DLSConfig", Sub(c)
                                                             CType(c, TowAdmin.DLSConfig).DLStxtDataUserName.Text = "U1"
                                                             c.ValidateChildren()
                                                             Run(CType(c, TowAdmin.DLSConfig).DLSbtnApply, "PerformClick")
                                                         End Sub, Function() TowAdmin.TowAdminGlobal.DLSConfigReload)
                                 Run(d.mnuAlletixConfig, "PerformClick")
                                 Run(d, "mnuRefreshUpload_Click")
                                 Answer(" ")
                                 Run(d, "NEWbtnEmailClear_Click")
                                 Answer("clerk@example.com")
                                 Run(d, "NEWbtnEmailClear_Click")
                                 d.Close()
                             End Sub)
        Run(w.mnuDMVServices, "PerformClick")
        Dim sent As Integer = CInt(Scalar("SELECT COUNT(*) FROM tbl_DLSDATA"))
        Assert.InRange(sent, 1, 39)
        Assert.Equal(sent, CInt(Scalar("SELECT COUNT(*) FROM tbl_CHARGES_IMPOUND WHERE CHARGE_DESCRIPTION = 'LIEN FEE'")))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The lien sale packet typed in the main window's print list with no impound shown stops with an error and
    ' leaves no job running.
    <Fact>
    Public Sub LienSalePacketWithNoImpoundLeavesNoJobRunning()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("CA")
        w.IMPcboPrint.Text = "Print Lien Sale Packet"
        Assert.ThrowsAny(Of Exception)(Sub() Run(w, "IMPbtnPrint_Click"))
        Assert.False(TowAdmin.TowAdminGlobal.WorkingBit)
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' With cloud auctions on, an auction date set in the lien dialog posts the vehicle to the cloud auction
    ' (the services stand-in), which keeps its record under the auction id the impound keeps.
    <Fact>
    Public Sub AuctionDatePostsTheVehicleToTheCloudAuction()
        Dbg(Sub()
        StartServices()
        Dim w As TowAdmin.MainWindow = Start("CA")
        AddRow("tbl_WS_TOWWEB", "WS_TOWWEB_AUCTION_ACTIVE", True, "WS_TOWWEB_MEMBER_ID", "M26")
        NewImpound("L26", "VEHICLE_LICENSE_NUMBER", "8XYZ456", "VEHICLE_VIN", "1G1ZD5STXJF123456", "VEHICLE_MAKE", "CHEV", "VEHICLE_MODEL", "MALIBU", "VEHICLE_YEAR", "2018")
        AddRow("tbl_LIEN_CA", "CA_INVOICE_NUMBER", "L26")
        ShowImpound(w, "L26")
        WhenLoaded("LienProcessing", Sub(f)
                                         Dim lp As TowAdmin.LienProcessing = f
                                         lp.CAchkPostToTowWeb.Checked = True
                                         Run(lp.CAbtnSaveAuctionDate, "PerformClick")
                                         lp.LIENcalDateChooser.SetDate(#4/6/2027#)
                                         Run(lp, "LIENcalDateChooser_DateSelected", lp.LIENcalDateChooser, New Windows.Forms.DateRangeEventArgs(#4/6/2027#, #4/6/2027#))
                                         Run(lp.LIENbtnApply, "PerformClick")
                                     End Sub)
        Run(w, "IMPlblAVRReturned_LinkClicked", w.IMPlblAVRReturned, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        Dim id As String = Scalar("SELECT WS_AUCTION_HISTORY_AUCTION_ID FROM tbl_WS_AUCTION_HISTORY WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = ?", "L26")
        Assert.Contains("8XYZ456", IO.File.ReadAllText(IO.Path.Combine("/tmp/towadmin-services/auction", id & ".json")))
        ' A bidder wins it on the auction site; the lien console fetches the bidder into the impound.
        Using c As New Net.WebClient
            c.UploadString("http://127.0.0.1:51972/portal", "Id=" & id & "&BidderName=ROE+JANE&BidderCity=OAKLAND&BidAmount=500")
        End Using
        Run(w.mnuLienManagement, "PerformClick")
        Dim lm As TowAdmin.LienManagement = Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.LienManagement).Single
        Run(lm.INVbtnLoad, "PerformClick")
        lm.INVlvwImpoundList.Items.Cast(Of Windows.Forms.ListViewItem).Single(Function(x) x.SubItems(1).Text = "L26").Checked = True
        Try
            Run(lm.mnuGetBidData, "PerformClick")
        Catch ex As Reflection.TargetInvocationException When TypeOf ex.InnerException Is ComponentModel.Win32Exception
            ' Then the download report (a .txt) is opened with Process.Start, which Mono here refuses (reported).
        End Try
        Assert.Equal("ROE JANE", Scalar("SELECT AUCTION_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?", "L26"))
        lm.Close()
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The WSP release forms of an agency's impounds released in a date range print with the impound's data.
    <Fact>
    Public Sub WspReleaseFormsPrintTheAgencysReleases()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("WA")
        AddRow("tbl_AGENCY", "AGENCY_NAME", "WSP DISTRICT 2", "AGENCY_CODE", "WSP2")
        NewImpound("L24", "AGENCY_NAME", "WSP DISTRICT 2", "RELEASE_DATE", Today.AddDays(-1), "VEHICLE_LICENSE_NUMBER", "WSP24A", "REMOVE_INVENTORY", True)
        Dim since As Date = Now
        WhenLoaded("IMPWSPRelease", Sub(f)
                                        Dim r As TowAdmin.IMPWSPRelease = f
                                        r.cboAgencyCode.Text = "WSP DISTRICT 2"
                                        r.DateTimePicker1.Value = Today.AddDays(-7)
                                        r.DateTimePicker2.Value = Today
                                        Run(r.btnPrint, "PerformClick")
                                        r.Close()
                                    End Sub)
        Run(w.mnuWSPRF, "PerformClick")
        Assert.Contains("WSP DISTRICT 2", Printed(since, "WSP24A"))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The batch of WA notices of impound due fills the state form of each due impound in turn; each viewed,
    ' then printed from the viewer, or printed straight away, is marked printed, and the print history shows it.
    <Fact>
    Public Sub NoticeOfImpoundBatchPrintsTheDueNoticesAndMarksThem()
        Dbg(Sub()
        StartServices()
        Dim w As TowAdmin.MainWindow = Start("WA")
        ' The state forms, as the start's LOAD thread fetches them (not started by the start yet) into the
        ' install's TAFiles folder.
        IO.Directory.CreateDirectory("TAFiles")
        Call New TowAdmin.TowAdminGlobal_NoObfuscate.AzureServices().GetFormList()
        NewImpound("L24N", "VEHICLE_LICENSE_NUMBER", "NOI24B")
        NewImpound("L24P", "VEHICLE_LICENSE_NUMBER", "NOI24C")
        Dim since As Date = Now
        Dim plates As New List(Of String)
        Dim printNow As Action(Of Windows.Forms.Form) = Nothing
        printNow = Sub(v)
                       plates.Add(CType(v, TowAdmin.PRINT_VIEW).RadPdfViewer1.Document.AcroForm.FormFields.OfType(Of Telerik.Windows.Documents.Fixed.Model.InteractiveForms.TextBoxField).Single(Function(x) x.Name = "License number 3").Value)
                       Run(CType(v, TowAdmin.PRINT_VIEW).btnExport, "PerformClick")
                       v.Close()
                       If plates.Count < 2 Then WhenShown("PRINT_VIEW", printNow)
                   End Sub
        WhenLoaded("IMPPrintNOIDue", Sub(f)
                                         WhenShown("PRINT_VIEW", printNow)
                                         Run(CType(f, TowAdmin.IMPPrintNOIDue).btnView, "PerformClick")
                                         f.Close()
                                     End Sub)
        Run(w.mnuAllNOIPrint, "PerformClick")
        Assert.Equal({"NOI24B", "NOI24C"}, plates)
        ' Printed straight from the batch (Print, no viewer), the notice due is marked too.
        NewImpound("L24Q", "VEHICLE_LICENSE_NUMBER", "NOI24D")
        WhenLoaded("IMPPrintNOIDue", Sub(f)
                                         Run(CType(f, TowAdmin.IMPPrintNOIDue).btnPrint, "PerformClick")
                                         f.Close()
                                     End Sub)
        Run(w.mnuAllNOIPrint, "PerformClick")
        ' The filled forms print as page images: the printer's output holds no text to read back.
        Assert.NotNull(Printed(since, "", True, 3))
        Assert.Equal(3, Query("SELECT INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE PRINT_NOI = ?", True).Rows.Count)
        ' The impound's print history shows that notice.
        ShowImpound(w, "L24N")
        Dim history As Integer = -1
        WhenLoaded("IMPPrintHistory", Sub(f)
                                          history = CType(CType(f, TowAdmin.IMPPrintHistory).DS_Print_NOI1, DataSet).Tables(0).Rows.Count
                                          f.Close()
                                      End Sub)
        Run(w, "IMPPrintHistory_LinkClicked", w.IMPPrintHistory, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        Assert.Equal(1, history)
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' In WA: the AVR return date entered in the impound's AVR dialog is saved with the impound.
    <Fact>
    Public Sub WashingtonAvrReturnDateIsSaved()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("WA")
        NewImpound("L22W", "VEHICLE_LICENSE_NUMBER", "WA22AVR")
        ShowImpound(w, "L22W")
        WhenLoaded("IMPAVRReturn", Sub(f)
                                       Dim a As TowAdmin.IMPAVRReturn = f
                                       a.dtpAVRDate.Value = #3/3/2027#
                                       Run(a.btnSaveAVR, "PerformClick")
                                       Run(a.btnUpdate, "PerformClick")
                                   End Sub)
        Run(w, "IMPlblAVRReturned_LinkClicked", w.IMPlblAVRReturned, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        Assert.Equal(#3/3/2027#, CDate(Scalar("SELECT AVR_RETURNED FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?", "L22W")))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' In IN: the BMV owner-request date chosen in the lien dialog is saved in the impound's IN lien history.
    <Fact>
    Public Sub IndianaBmvRequestDateIsSaved()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("IN")
        NewImpound("L22I", "VEHICLE_LICENSE_NUMBER", "IN22BMV")
        AddRow("tbl_LIEN_IN", "IN_INVOICE_NUMBER", "L22I")
        ShowImpound(w, "L22I")
        WhenLoaded("LienProcessing", Sub(f)
                                         Dim lp As TowAdmin.LienProcessing = f
                                         Run(lp.INbtnBMVInfo_Save, "PerformClick")
                                         lp.LIENcalDateChooser.SetDate(#2/2/2027#)
                                         Run(lp, "LIENcalDateChooser_DateSelected", lp.LIENcalDateChooser, New Windows.Forms.DateRangeEventArgs(#2/2/2027#, #2/2/2027#))
                                         Run(lp.LIENbtnApply, "PerformClick")
                                     End Sub)
        Run(w, "IMPlblAVRReturned_LinkClicked", w.IMPlblAVRReturned, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        Assert.Equal(#2/2/2027#, CDate(Scalar("SELECT IN_BMV_OWNER_INFO_DATE FROM tbl_LIEN_IN WHERE IN_INVOICE_NUMBER = ?", "L22I")))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The RTTO master log of the company's impounds in a date range prints with the impound's data.
    <Fact>
    Public Sub RttoMasterLogPrintsTheCompanysImpounds()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("WA")
        AddRow("tbl_COMPANY_INFO", "COMPANY_NAME", "L24 TOWING", "COMPANY_STATE", "WA")
        NewImpound("L24R", "COMPANY_NAME", "L24 TOWING", "VEHICLE_LICENSE_NUMBER", "RTTO24C")
        Dim since As Date = Now
        WhenLoaded("IMPPrintRTTOML", Sub(f)
                                         Dim r As TowAdmin.IMPPrintRTTOML = f
                                         r.DateTimePicker1.Value = Today.AddDays(-40)
                                         r.DateTimePicker2.Value = Today
                                         Run(r.btnPrint, "PerformClick")
                                         r.Close()
                                     End Sub)
        Run(w.mnuRTTOML, "PerformClick")
        Assert.NotNull(Printed(since, "RTTO24C"))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' In WA: an auction date saved in the AVR dialog posts the vehicle; a later date updates the same cloud record.
    ' Resources > Cloud Auctions lists the vehicles posted; Remove takes one off the cloud, and deleting the other's
    ' impound takes that one off (the cloud account, there before the start, is read by the start).
    <Fact>
    Public Sub WashingtonAuctionDateUpdatesTheCloudRecord()
        Dbg(Sub()
        StartServices()
        WhileStarting(Sub() AddRow("tbl_WS_TOWWEB", "WS_TOWWEB_AUCTION_ACTIVE", True, "WS_TOWWEB_MEMBER_ID", "M26"))
        Dim w As TowAdmin.MainWindow = Start("WA")
        NewImpound("L26W", "VEHICLE_LICENSE_NUMBER", "WA26AUC", "VEHICLE_VIN", "JTDKN3DU8A1234567", "VEHICLE_MAKE", "TOYT", "VEHICLE_MODEL", "PRIUS", "VEHICLE_YEAR", "2010")
        NewImpound("L26D", "VEHICLE_LICENSE_NUMBER", "WA26DEL", "VEHICLE_VIN", "2HGFA16598H123456", "VEHICLE_MAKE", "HOND", "VEHICLE_MODEL", "CIVIC", "VEHICLE_YEAR", "2008")
        For Each post In {("L26W", #5/4/2027#), ("L26W", #5/11/2027#), ("L26D", #5/18/2027#)}
            ShowImpound(w, post.Item1)
            WhenLoaded("IMPAVRReturn", Sub(f)
                                           Dim a As TowAdmin.IMPAVRReturn = f
                                           a.chkPostToTowWeb.Checked = True
                                           a.dtpAuctionDate.Value = post.Item2
                                           Run(a.btnSaveAuctionDate, "PerformClick")
                                           Run(a.btnUpdate, "PerformClick")
                                       End Sub)
            Run(w, "IMPlblAVRReturned_LinkClicked", w.IMPlblAVRReturned, New Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        Next
        Dim ids As DataTable = Query("SELECT WS_AUCTION_HISTORY_AUCTION_ID FROM tbl_WS_AUCTION_HISTORY WHERE WS_AUCTION_HISTORY_INVOICE_NUMBER = ?", "L26W")
        Assert.Equal(1, ids.Rows.Count)
        Dim record As String = IO.Path.Combine("/tmp/towadmin-services/auction", ids.Rows(0)(0) & ".json")
        Assert.Contains("""AuctionDate_Day"":""11""", IO.File.ReadAllText(record))
        w.MasterTab.SelectedTab = w.TPResources
        w.ResourcesTab.SelectedTab = w.TPResourcesTowWeb
        w.GroupBox14.Enabled = True ' as without advanced security (on in StartProgram), which keeps it off at every level
        Dim listed = w.RESTWBlvwAuctionList.Items.Cast(Of Windows.Forms.ListViewItem).ToDictionary(Function(x) x.SubItems(2).Text)
        Assert.Equal({ids.Rows(0)(0), "L26W", "5/11/2027", "JTDKN3DU8A1234567", "TOYT", "PRIUS", "2010"}, listed("L26W").SubItems.Cast(Of Windows.Forms.ListViewItem.ListViewSubItem).Skip(1).Select(Function(x) x.Text.Split(" "c)(0)))
        listed("L26W").Selected = True
        Run(w.RESTWBbtnRemove, "PerformClick")
        Assert.False(IO.File.Exists(record))
        Assert.Equal({"L26D"}, w.RESTWBlvwAuctionList.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(x) x.SubItems(2).Text))
        Assert.Equal({"L26D"}, Query("SELECT WS_AUCTION_HISTORY_INVOICE_NUMBER FROM tbl_WS_AUCTION_HISTORY").Rows.Cast(Of DataRow).Select(Function(x) x(0)))
        ShowImpound(w, "L26D")
        WhenLoaded("IMPDelete", Sub(f) Run(CType(f, TowAdmin.IMPDelete).btnYes, "PerformClick"))
        Run(w.IMPbtnDelete, "PerformClick")
        Assert.False(IO.File.Exists(IO.Path.Combine("/tmp/towadmin-services/auction", listed("L26D").SubItems(1).Text & ".json")))
        w.MdiParent.Close()
        End Sub)
    End Sub

    ' The console's auto-set auction date is the first chosen weekday 31 days or more ahead.
    <Fact>
    Public Sub LienConsoleAutoSetsTheAuctionWeekday()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("WA")
        NewImpound("L21A", "VEHICLE_LICENSE_NUMBER", "AUTO21")
        Run(w.mnuLienManagement, "PerformClick")
        Dim lm As TowAdmin.LienManagement = Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.LienManagement).Single
        Run(lm.INVbtnLoad, "PerformClick")
        lm.INVlvwImpoundList.Items.Cast(Of Windows.Forms.ListViewItem).Single(Function(x) x.SubItems(1).Text = "L21A").Checked = True
        lm.INVchkAutoSetAuction.Checked = True
        lm.INVcboAutoSetAuction.Text = "Tuesday"
        Run(lm.INVbtnAutoSetAuction, "PerformClick")
        Dim d As Date = CDate(Scalar("SELECT AUCTION_DATE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?", "L21A"))
        Assert.Equal(DayOfWeek.Tuesday, d.DayOfWeek)
        Assert.InRange((d.Date - Today).Days, 31, 37)
        lm.Close()
        w.MdiParent.Close()
        End Sub)
    End Sub

End Class
