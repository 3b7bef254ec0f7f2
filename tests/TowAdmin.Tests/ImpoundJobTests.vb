' Impounds, each run from the main window on a new database as its user does it.
Public Class ImpoundJobTests

    ''' <summary>
    ''' Each call opens its own connection and builds the program's OleDbCommand from sql and that
    ''' connection. It returns the first column of the first row. For statements with no result set,
    ''' such as the ChargeList INSERT, the return value is ignored by callers.
    ''' </summary>
    Private Shared Function Scalar(ByVal sql As String) As Object
        Dim a As Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly
        Using c As Common.DbConnection = Activator.CreateInstance(a.GetType("System.Data.OleDb.OleDbConnection"), Connection())
            c.Open()
            Return CType(Activator.CreateInstance(a.GetType("System.Data.OleDb.OleDbCommand"), sql, c), Common.DbCommand).ExecuteScalar()
        End Using
    End Function

    ' Picks file in the next open-file dialog (again until the dialog takes it); Mono's dialog opens on the
    ' desktop folder ("c:\" is not found) and stops at a missing one.
    Private Shared Sub PickFile(ByVal file As String)
        ' The desktop folder is created before the handler is registered, so the dialog has a
        ' folder to open in. CreateDirectory does nothing if the folder already exists.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        WhenShown("DialogForm", Sub(f)
                                    ' The dialog form's private "owner" field holds the
                                    ' FileDialog. Its private fields are looked up on the
                                    ' FileDialog type itself, because GetField with NonPublic does
                                    ' not find private fields declared on a base class when it is
                                    ' called on a derived type.
                                    Dim d As Object = f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                    Dim field = Function(n As String) GetType(Windows.Forms.FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)
                                    ' The list selection is cleared before the name is typed, so
                                    ' no list entry is selected when Open is clicked.
                                    CType(field("mwfFileView"), Windows.Forms.ListView).SelectedItems.Clear()
                                    CType(field("fileNameComboBox"), Windows.Forms.ComboBox).Text = file
                                    CType(field("openSaveButton"), Windows.Forms.Button).PerformClick()
                                    ' If the dialog is still visible after Open, the method
                                    ' registers itself again for the dialog's next showing and
                                    ' repeats the same three steps.
                                    If f.Visible Then PickFile(file)
                                End Sub)
    End Sub

    ' Whether a control draws anything (its text) on its background.
    Private Shared Function Drawn(ByVal c As Windows.Forms.Control) As Boolean
        ' The control is drawn into a bitmap of its own size. Every pixel is then compared with
        ' the top-left one, and the result is True at the first one that differs. Pixel index p
        ' maps to x = p Mod Width and y = p \ Width, so with a width of 100, p = 250 is (50, 2). A
        ' zero width or height makes the Bitmap constructor throw.
        Using b As New Drawing.Bitmap(c.Width, c.Height)
            c.DrawToBitmap(b, c.ClientRectangle)
            Return Enumerable.Range(0, b.Width * b.Height).Any(Function(p) b.GetPixel(p Mod b.Width, p \ b.Width) <> b.GetPixel(0, 0))
        End Using
    End Function

    ' A charge in the charge list (Configuration), which the charge form offers.
    Private Const ChargeList As String = "INSERT INTO tbl_CHARGES (CHARGE_CODE, CHARGE_DESCRIPTION, CHARGE_BASE, CHARGE_TAX) VALUES ('WINCH', 'WINCHING', 25, 0)"

    ' Types text into a control as its user does: opens its tab, enters it, types, and leaves it.
    Private Shared Sub Type(ByVal c As Windows.Forms.Control, ByVal text As String)
        ' Seen runs first so the control's tab is open before it takes focus. Moving focus on with
        ' SelectNextControl (forward, tab stops only, nested, wrapping) makes the control lose
        ' focus as it would when a user tabs away.
        Seen(c)
        c.Focus()
        c.Text = text
        c.FindForm().SelectNextControl(c, True, True, True, True)
    End Sub

    ' Opens the tab that shows a control and returns its text.
    Private Shared Function Seen(ByVal c As Windows.Forms.Control) As String
        ' The walk goes from the control up through all its parents. Each TabPage met is selected
        ' in its TabControl, so nested tabs are all opened, innermost first.
        Dim p As Windows.Forms.Control = c
        While p IsNot Nothing
            If TypeOf p Is Windows.Forms.TabPage Then CType(p.Parent, Windows.Forms.TabControl).SelectedTab = CType(p, Windows.Forms.TabPage)
            p = p.Parent
        End While
        ' DoEvents lets pending window messages from the tab changes run before the text is read.
        Windows.Forms.Application.DoEvents()
        Return c.Text
    End Function

    ' New Impound Invoice, the wizard's first page, then IMPInformation; the invoice is stored.
    Private Shared Sub NewImpound(ByVal w As TowAdmin.MainWindow, ByVal invoice As String)
        ' The IMPInformation callback is registered inside the first page's callback and before
        ' btnAddNew is clicked, because that click leads to IMPInformation. Make is set to FORD
        ' and applied, which callers check in VEHICLE_MAKE.
        WhenLoaded("IMPNewImpound1", Sub(f)
                                        WhenLoaded("IMPInformation", Sub(i)
                                                                        Type(CType(i, TowAdmin.IMPInformation).VEHtxtMake, "FORD")
                                                                        Run(CType(i, TowAdmin.IMPInformation).IMPbtnApply, "PerformClick")
                                                                    End Sub)
                                        CType(f, TowAdmin.IMPNewImpound1).txtInvoiceNumber.Text = invoice
                                        Run(CType(f, TowAdmin.IMPNewImpound1).btnAddNew, "PerformClick")
                                    End Sub)
        ' MAINlblNewImpound_Click is called on the main window through Run, and it leads to the
        ' wizard's first page.
        Run(w, "MAINlblNewImpound_Click")
    End Sub

    <Fact>
    Public Sub NewImpoundInvoice()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T100")
        Assert.Equal("FORD", Scalar("SELECT VEHICLE_MAKE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T100'"))
        w.MdiParent.Close()
    End Sub

    ' The Impound Details links open IMPInformation on their tabs; edits on the tow, vehicle, owner and
    ' misc tabs, a new interested party and a linked file are saved and shown again when the invoice is
    ' reopened, and the linked file opens.
    <Fact>
    Public Sub EditImpoundTabs()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T200")
        ' The linked file is written into the database folder, so its location can be checked
        ' later against DBLocation.
        Dim file As String = IO.Path.Combine(TowAdmin.TowAdminGlobal.DBLocation, "scan.txt")
        IO.File.WriteAllText(file, "photo")
        Dim whole As Boolean
        WhenLoaded("IMPInformation", Sub(f)
                                        Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                        ' The vehicle link is expected to open IMPInformation on
                                        ' tab index 1.
                                        Assert.Equal(1, i.IMPtbcMain.SelectedIndex)
                                        whole = i.IMPbtnApply.Bottom <= i.IMPbtnApply.Parent.ClientSize.Height ' the bottom row is not cut off
                                        Type(i.TOWtxtOfficerName, "SMITH")
                                        Type(i.VEHtxtLicensePlateNumber, "ABC123")
                                        Type(i.OWNtxtROName, "JANE ROE")
                                        ' The condition combo is set directly rather than through
                                        ' Type. Its value is later read from tbl_RC_DATA, not
                                        ' tbl_IMPOUNDS.
                                        i.TOWcboCondition.Text = "Poor"
                                        WhenLoaded("IPAdd", Sub(a)
                                                               Type(CType(a, TowAdmin.IPAdd).IPtxtName, "LIEN BANK")
                                                               Run(CType(a, TowAdmin.IPAdd).IPbtnApply, "PerformClick")
                                                           End Sub)
                                        ' The IPAdd callback above is registered before OWNbtnAdd
                                        ' is clicked, and it adds the party named LIEN BANK.
                                        Run(i.OWNbtnAdd, "PerformClick")
                                        ' PickFile registers the dialog handler before MSCbtnAdd
                                        ' opens the file dialog. Seen puts the misc tab in front
                                        ' so the button can be clicked.
                                        PickFile(file)
                                        Seen(i.MSCbtnAdd)
                                        Run(i.MSCbtnAdd, "PerformClick")
                                        Run(i.IMPbtnApply, "PerformClick")
                                    End Sub)
        ' The link handler is called with the window as sender and Nothing as event arguments.
        Run(w, "IMPVehicleInformation_LinkClicked", w, Nothing)
        Assert.True(whole)
        Dim got As String = ""
        ' Messages is cleared here, so the empty check after the second visit covers only the
        ' reopening and the opening of the linked file.
        Messages.Clear()
        WhenLoaded("IMPInformation", Sub(f)
                                        Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                        ' The expected text "2 JANE ROE 1 LIEN BANK SMITH ABC123"
                                        ' is built from several parts. The owner link opens tab 2,
                                        ' the owner name is shown, and there is one party named
                                        ' LIEN BANK. Seen opens the tow and vehicle tabs before
                                        ' their fields are read.
                                        got = i.IMPtbcMain.SelectedIndex & " " & i.OWNtxtROName.Text & " " & i.OWNlvwIP.Items.Count & " " & i.OWNlvwIP.Items(0).SubItems(1).Text & " " & Seen(i.TOWtxtOfficerName) & " " & Seen(i.VEHtxtLicensePlateNumber)
                                        Seen(i.MSClvwFileNameLoc)
                                        got &= " " & i.MSClvwFileNameLoc.Items.Count & " " & i.MSClvwFileNameLoc.Items(0).SubItems(1).Text
                                        ' The linked file is selected before MSCbtnOpen is
                                        ' clicked. Cancel then closes the form without a further
                                        ' save.
                                        i.MSClvwFileNameLoc.Items(0).Selected = True
                                        Run(i.MSCbtnOpen, "PerformClick")
                                        Run(i.IMPbtnCancel, "PerformClick")
                                    End Sub)
        Run(w, "IMPOwnerInformation_LinkClicked", w, Nothing)
        Assert.Equal("2 JANE ROE 1 LIEN BANK SMITH ABC123 1 scan.txt", got)
        Assert.Empty(Messages) ' the file opened with no error box
        ' Query returns a table, and row 0 is the one link stored for T200. Fields 0, 1 and 2 are
        ' the name, location and type.
        Dim link As DataRow = Query("SELECT LINKED_FILE_NAME, LINKED_FILE_LOCATION, LINKED_FILE_TYPE FROM tbl_LINKED_FILES WHERE LINKED_FILE_INVOICE_NUMBER = 'T200'").Rows(0)
        Assert.Equal("scan.txt IMPOUND", link(0) & " " & link(2))
        ' The path is rebuilt as DBLocation, "/", the stored location with backslashes turned to
        ' slashes, and the file name. The name is appended directly, so the check passes only if
        ' the stored location ends with a separator.
        Assert.True(IO.File.Exists(TowAdmin.TowAdminGlobal.DBLocation & "/" & link(1).ToString.Replace("\", "/") & link(0)))
        Assert.Equal("ABC123", Scalar("SELECT VEHICLE_LICENSE_NUMBER FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T200'"))
        Assert.Equal("Poor", Scalar("SELECT RC_DATA_CONDITION FROM tbl_RC_DATA WHERE RC_DATA_IMP_INVOICE = 'T200'"))
        w.MdiParent.Close()
    End Sub

    ' The Misc charges link opens the billing tab; a charge is added, edited and deleted there, and the
    ' charge list follows.
    <Fact>
    Public Sub AddEditDeleteCharge()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T300")
        ' Scalar runs the ChargeList INSERT, and its result is discarded. WINCH then becomes the
        ' first entry the charge form offers.
        Scalar(ChargeList)
        Dim got As New List(Of String)
        WhenLoaded("IMPInformation", Sub(f)
                                        Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                        WhenLoaded("IMPChargesAdd", Sub(a)
                                                                       Dim c As TowAdmin.IMPChargesAdd = CType(a, TowAdmin.IMPChargesAdd)
                                                                       got.Add(c.cboChargeList.GetItemText(c.cboChargeList.Items(0)))
                                                                       ' A quantity of 2 on WINCH's base of 25 gives
                                                                       ' $50.00, which sub-item 7 of the charge row shows.
                                                                       Type(c.txtQTY, "2")
                                                                       Run(c.btnUpdate, "PerformClick")
                                                                   End Sub)
                                        Run(i.BILbtnChargeAdd, "PerformClick")
                                        ' Tab 4 is the billing tab the Misc charges link opens.
                                        ' The list has one charge, WINCHING, at $50.00.
                                        got.Add(i.IMPtbcMain.SelectedIndex & " " & i.BILlvwCharges.Items.Count & " " & i.BILlvwCharges.Items(0).SubItems(1).Text & " " & i.BILlvwCharges.Items(0).SubItems(7).Text)
                                        i.BILlvwCharges.Items(0).Selected = True
                                        WhenLoaded("IMPChargeEdit", Sub(a)
                                                                       Dim c As TowAdmin.IMPChargeEdit = CType(a, TowAdmin.IMPChargeEdit)
                                                                       Type(c.txtQTY, "3")
                                                                       Run(c.btnUpdate, "PerformClick")
                                                                   End Sub)
                                        Run(i.BILbtnChargeEdit, "PerformClick")
                                        ' After the edit, a quantity of 3 × 25 shows $75.00. The
                                        ' stored row keeps code WINCH and quantity 3.
                                        got.Add(i.BILlvwCharges.Items(0).SubItems(7).Text & " " & Scalar("SELECT CHARGE_CODE FROM tbl_CHARGES_IMPOUND").ToString & " " & Scalar("SELECT CHARGE_QTY FROM tbl_CHARGES_IMPOUND WHERE INVOICE_NUMBER = 'T300'").ToString)
                                        i.BILlvwCharges.Items(0).Selected = True
                                        WhenLoaded("IMPChargesDelete", Sub(a) Run(CType(a, TowAdmin.IMPChargesDelete).btnYes, "PerformClick"))
                                        Run(i.BILbtnChargeDelete, "PerformClick")
                                        got.Add(i.BILlvwCharges.Items.Count.ToString)
                                        Run(i.IMPbtnApply, "PerformClick")
                                    End Sub)
        Run(w, "IMPCharges_LinkClicked", w, Nothing)
        Assert.Equal({"WINCH", "4 1 WINCHING $50.00", "$75.00 WINCH 3", "0"}, got.ToArray)
        ' After the delete, no charge rows remain for T300, even though Apply was clicked
        ' afterwards.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_CHARGES_IMPOUND WHERE INVOICE_NUMBER = 'T300'")))
        w.MdiParent.Close()
    End Sub

    ' The Total Payments link opens the billing tab; a cash payment is recorded, edited and deleted, and
    ' the payment total and the balance follow.
    <Fact>
    Public Sub RecordEditDeletePayment()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T400")
        Dim got As New List(Of String)
        WhenLoaded("IMPInformation", Sub(f)
                                        Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                        WhenLoaded("IMPPaymentsAdd", Sub(a)
                                                                        Dim p As TowAdmin.IMPPaymentsAdd = CType(a, TowAdmin.IMPPaymentsAdd)
                                                                        p.chkCash.Checked = True
                                                                        Type(p.txtAmountPaid, "40")
                                                                        Run(p.btnUpdate, "PerformClick")
                                                                    End Sub)
                                        Run(i.BILbtnPaymentAdd, "PerformClick")
                                        ' With no charges, the 40 paid leaves a balance of 0 − 40,
                                        ' shown in parentheses as ($40.00). Tab 4 is the billing
                                        ' tab.
                                        got.Add(i.IMPtbcMain.SelectedIndex & " " & i.BILlvwPayments.Items.Count & " " & i.BILlblPaymentNet.Text & " " & i.IMPlblBalanceDue.Text)
                                        i.BILlvwPayments.Items(0).Selected = True
                                        WhenLoaded("IMPPaymentsEdit", Sub(a)
                                                                         Type(CType(a, TowAdmin.IMPPaymentsEdit).txtAmountPaid, "30")
                                                                         Run(CType(a, TowAdmin.IMPPaymentsEdit).btnUpdate, "PerformClick")
                                                                     End Sub)
                                        Run(i.BILbtnPaymentEdit, "PerformClick")
                                        ' The edit to 30 changes the payment total, the balance
                                        ' ($30.00) and the stored PAYMENT_BASE_AMOUNT of 30
                                        ' together.
                                        got.Add(i.BILlblPaymentNet.Text & " " & i.IMPlblBalanceDue.Text & " " & CDec(Scalar("SELECT PAYMENT_BASE_AMOUNT FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = 'T400'")))
                                        i.BILlvwPayments.Items(0).Selected = True
                                        WhenLoaded("IMPPaymentsDelete", Sub(a) Run(CType(a, TowAdmin.IMPPaymentsDelete).btnYes, "PerformClick"))
                                        Run(i.BILbtnPaymentDelete, "PerformClick")
                                        ' After the delete, no payments remain and the balance
                                        ' returns to $0.00.
                                        got.Add(i.BILlvwPayments.Items.Count & " " & i.IMPlblBalanceDue.Text)
                                        Run(i.IMPbtnApply, "PerformClick")
                                    End Sub)
        Run(w, "IMPPayments_LinkClicked", w, Nothing)
        Assert.Equal({"4 1 $40.00 ($40.00)", "$30.00 ($30.00) 30", "0 $0.00"}, got.ToArray)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_PAYMENTS_IMPOUND WHERE INVOICE_NUMBER = 'T400'")))
        w.MdiParent.Close()
    End Sub

    ' Release to Owner opens the storage tab; removing the vehicle from inventory records the release
    ' (date, name), and the release payment with "Write-Off Remaining Balance" records the lien sale and
    ' writes the balance off; on a second impound Sold at Auction records the auction sale.
    <Fact>
    Public Sub ReleaseToOwnerAndAuctionSale()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' T500 takes the release path and T501 the auction path. Each gets its own new impound and
        ' a 50 WINCH charge.
        For Each inv As String In {"T500", "T501"}
            NewImpound(w, inv)
            ' Query binds inv to the single "?" placeholder, so each invoice gets its own charge
            ' row.
            Query("INSERT INTO tbl_CHARGES_IMPOUND (INVOICE_NUMBER, CHARGE_CODE, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE) VALUES (?, 'WINCH', 50, 1, 0)", inv)
            WhenLoaded("IMPInformation", Sub(f)
                                            Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                            ' OnClick is raised on the check box through Run with
                                            ' EventArgs.Empty, rather than only setting Checked.
                                            Run(i.STOchkRemoveStorage, "OnClick", EventArgs.Empty)
                                            Type(If(inv = "T500", i.STOtxtReleaseName, i.STOtxtAuctionName), "JANE ROE")
                                            If inv = "T500" Then
                                                i.STOchkReleaseWriteOff.Checked = True
                                                Type(i.STOtxtReleaseWriteOff, "OWNER CANNOT PAY")
                                                ' The release payment of 20 against the 50 charge
                                                ' leaves 30. With write-off checked, that 30 shows
                                                ' on the Lien Write-Off line and is stored in
                                                ' COLLECTIONS.
                                                WhenLoaded("IMPPaymentsAdd", Sub(a)
                                                                                CType(a, TowAdmin.IMPPaymentsAdd).chkCash.Checked = True
                                                                                Type(CType(a, TowAdmin.IMPPaymentsAdd).txtAmountPaid, "20")
                                                                                Run(CType(a, TowAdmin.IMPPaymentsAdd).btnUpdate, "PerformClick")
                                                                            End Sub)
                                                Run(i.STObtnReleasePayment, "PerformClick")
                                            End If
                                            Run(i.IMPbtnApply, "PerformClick")
                                        End Sub)
            ' The link handler is chosen by invoice. Its IMPInformation callback was registered
            ' just above in the same loop pass.
            Run(w, If(inv = "T500", "IMPRelease_LinkClicked", "IMPAuction_LinkClicked"), w, Nothing)
            If inv = "T500" Then Assert.Equal("$30.00", w.IMPlblCollections.Text) ' the Lien Write-Off line
        Next
        ' The query joins REMOVE_INVENTORY and the release name with a space in the SQL itself, so
        ' one Scalar call checks both.
        Assert.Equal("1 JANE ROE", Scalar("SELECT REMOVE_INVENTORY & ' ' & RELEASE_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T500'"))
        Assert.Equal(Today, CDate(Scalar("SELECT RELEASE_DATE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T500'")).Date)
        ' The lien sale row holds the 20 paid, the buyer, the write-off reason and the write-off
        ' flag, each compared as text.
        Assert.Equal({"20", "JANE ROE", "OWNER CANNOT PAY", "True"}, Query("SELECT LIEN_SALE_AMOUNT, LIEN_SALE_BUYER_NAME, LIEN_SALE_REASON, LIEN_SALE_WRITEOFF FROM tbl_LIEN_SALE WHERE LIEN_SALE_INVOICE = 'T500'").Rows(0).ItemArray.Select(Function(x) x.ToString))
        Assert.Equal(30, CDbl(Scalar("SELECT COLLECTIONS FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T500'")))
        Assert.Equal("1 JANE ROE", Scalar("SELECT REMOVE_INVENTORY & ' ' & AUCTION_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T501'"))
        Assert.Equal(Today, CDate(Scalar("SELECT AUCTION_DATE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T501'")).Date)
        w.MdiParent.Close()
    End Sub

    ' Delete on Impound Details, confirmed, removes the impound and its charges.
    <Fact>
    Public Sub DeleteImpound()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T600")
        ' The confirmation callback is registered before IMPbtnDelete is clicked, and it answers
        ' Yes.
        WhenLoaded("IMPDelete", Sub(f) Run(CType(f, TowAdmin.IMPDelete).btnYes, "PerformClick"))
        Run(w.IMPbtnDelete, "PerformClick")
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T600'")))
        w.MdiParent.Close()
    End Sub

    ' Add Note on Impound Details stores the note, and the details show it.
    <Fact>
    Public Sub AddNote()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T700")
        WhenLoaded("NotesAddEdit", Sub(f)
                                      Type(CType(f, TowAdmin.NotesAddEdit).txtNotes, "KEYS IN OFFICE")
                                      Run(CType(f, TowAdmin.NotesAddEdit).btnSave, "PerformClick")
                                  End Sub)
        Run(w, "IMPlnkAddNote_LinkClicked", w, Nothing)
        Assert.Equal("KEYS IN OFFICE", Scalar("SELECT NOTES_COMMENTS FROM tbl_NOTES WHERE NOTES_INVOICE = 'T700'"))
        ' Contains is used because the notes label may hold more text than the one note.
        Assert.Contains("KEYS IN OFFICE", w.IMPlblNotes.Text)
        w.MdiParent.Close()
    End Sub

    ' The Main Menu's inventory link shows the Inventory tab listing the impounds in storage; the
    ' filter by impound lot (offering the lots in inventory) narrows the list; Details opens the selected
    ' one on Impound Details, whose lines and links show.
    <Fact>
    Public Sub InventoryListsImpounds()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T120")
        NewImpound(w, "T121")
        ' Only T121 is moved to lot NORTH, so filtering on that lot should keep T121 alone.
        Query("UPDATE tbl_IMPOUNDS SET STORAGE_LOT = 'NORTH' WHERE INVOICE_NUMBER = 'T121'")
        ' The Main Menu tab is selected before its inventory link is invoked. DoEvents then lets
        ' the resulting tab change and list fill run.
        w.MasterTab.SelectedIndex = 0
        Run(w, "MAINlblInventoryCountText_LinkClicked", w, Nothing)
        Windows.Forms.Application.DoEvents()
        ' The invoice numbers are sorted before joining, so the checks do not depend on the list's
        ' own order.
        Dim listed = Function() String.Join(" ", w.INVlvwInventory.Items.Cast(Of Windows.Forms.ListViewItem).Select(Function(x) x.Text).OrderBy(Function(x) x))
        Assert.Equal("T120 T121", listed())
        w.INVcboFilterType.SelectedIndex = 1 ' Impound Lot
        Dim lots As String = String.Join(" ", w.INVcboFilterListLot.Items.Cast(Of Object).Select(Function(x) w.INVcboFilterListLot.GetItemText(x)).OrderBy(Function(x) x))
        ' FindStringExact returns -1 if NORTH is not offered, which would leave no lot selected.
        w.INVcboFilterListLot.SelectedIndex = w.INVcboFilterListLot.FindStringExact("NORTH")
        Run(w.INVbtnFilter, "PerformClick")
        ' The offered lots are sorted, so the other lot, ".", comes before NORTH.
        Assert.Equal(". NORTH|NORTH|T121", lots & "|" & w.INVcboFilterListLot.Text & "|" & listed())
        ' Switching the filter type back to index 0 is expected to restore the full list without
        ' another Filter click.
        w.INVcboFilterType.SelectedIndex = 0
        Assert.Equal("T120 T121", listed())
        ' T120 is selected before Details is clicked, so Impound Details opens on that invoice.
        w.INVlvwInventory.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(x) x.Text = "T120").Selected = True
        Run(w.INVbtnDetails, "PerformClick")
        Assert.Equal("T120", w.IMPlblInvoiceNumberData.Text)
        ' Each listed control must draw something over its background. The control's name is
        ' passed as the failure message so a blank one can be identified.
        Assert.All({w.IMPTowInformation, w.IMPVehicleInformation, w.IMPStorageInformation, w.IMPBaseCharge1, w.IMPMileageRate, w.IMPStorageRate1, w.IMPCharges, w.IMPPayments}, Sub(c) Assert.True(Drawn(c), c.Name))
        w.MdiParent.Close()
    End Sub

    ' Tools > Impound Calculator opens with the values handed in (storage from a minute ago up to now),
    ' counts one day of storage at 10.00 with that one day removed as nothing, and closes; the program goes on.
    <Fact>
    Public Sub ImpoundCalculatorOpensAndCloses()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim got As String = ""
        WhenLoaded("CalculatorStorage", Sub(f)
                                           Dim c As TowAdmin.CalculatorStorage = CType(f, TowAdmin.CalculatorStorage)
                                           ' The minutes between the two pickers are rounded, so
                                           ' "1" means the calculator opened with a one-minute
                                           ' span. This is followed by the rate it was handed.
                                           got = Math.Round((c.dtpEndTime.Value - c.dtpStartTime.Value).TotalMinutes) & " " & c.txtStorageRate.Text
                                           c.txtStorageRate.Text = "10"
                                           ' A rate of 10 with one day removed from one day of
                                           ' storage is expected to leave $0.00.
                                           c.txtRemoveStorage.Text = "1"
                                           Run(c.btnCalculate, "PerformClick")
                                           got &= " " & c.lblResults.Text
                                           Run(c.btnClose, "PerformClick")
                                       End Sub)
        Run(w.mnuImpoundCalculator, "PerformClick")
        Assert.Equal("1 0 $0.00", got)
        ' After Close, no CalculatorStorage form may remain open.
        Assert.False(Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.CalculatorStorage).Any)
        w.MdiParent.Close()
    End Sub

    ' The rules the jobs rest on: the wizard refuses an empty invoice number, and a charge refuses an amount
    ' that is not a number; neither stores anything.
    <Fact>
    Public Sub RefusesEmptyInvoiceAndUnparsableAmount()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' Messages is cleared after start-up, so the two boxes asserted at the end are the only
        ' ones raised by this test.
        Messages.Clear()
        WhenLoaded("IMPNewImpound1", Sub(f)
                                        ' Add New is clicked with the invoice number left empty,
                                        ' then the wizard is cancelled. No impound row may result.
                                        Run(CType(f, TowAdmin.IMPNewImpound1).btnAddNew, "PerformClick")
                                        Run(CType(f, TowAdmin.IMPNewImpound1).btnCancel, "PerformClick")
                                    End Sub)
        Run(w, "MAINlblNewImpound_Click")
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_IMPOUNDS")))
        NewImpound(w, "T130")
        ' ChargeList is inserted so the charge form has an entry to offer.
        Scalar(ChargeList)
        WhenLoaded("IMPInformation", Sub(f)
                                        Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                        WhenLoaded("IMPChargesAdd", Sub(a)
                                                                       ' "abc" typed into the base charge is refused when
                                                                       ' the field is left, and Cancel All then closes the
                                                                       ' form without adding a charge.
                                                                       Type(CType(a, TowAdmin.IMPChargesAdd).txtBaseCharge, "abc")
                                                                       Run(CType(a, TowAdmin.IMPChargesAdd).btnCancelAll, "PerformClick")
                                                                   End Sub)
                                        Run(i.BILbtnChargeAdd, "PerformClick")
                                        Run(i.IMPbtnApply, "PerformClick")
                                    End Sub)
        Run(w, "IMPCharges_LinkClicked", w, Nothing)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tbl_CHARGES_IMPOUND")))
        ' The second box is the untitled "Non numeric data entered!" (its text is drawn, not a control's).
        Assert.Equal({"Missing Invoice Number: OK", "TowAdmin: OK"}, Messages.ToArray)
        w.MdiParent.Close()
    End Sub

    ' The times the tabs show are the stored ones (Mono's date pickers), and a save keeps them; Modify Times
    ' sets the times not yet given to a minute ago.
    <Fact>
    Public Sub StoredTimesAreShownAndKept()
        Dim w As TowAdmin.MainWindow = StartProgram()
        NewImpound(w, "T900")
        ' Access date literals set both times to 2020-01-02 03:04, before the form is opened.
        Scalar("UPDATE tbl_IMPOUNDS SET DROP_TIME_ACTUAL = #2020-01-02 03:04:00#, CALL_TIME = #2020-01-02 03:04:00# WHERE INVOICE_NUMBER = 'T900'")
        Dim got As String = ""
        WhenLoaded("IMPInformation", Sub(f)
                                         Dim i As TowAdmin.IMPInformation = CType(f, TowAdmin.IMPInformation)
                                         ' The yard arrival and call time are read after Seen
                                         ' opens their tabs, so the text is what the pickers show.
                                         got = Seen(i.STOdtpYardArrival) & "|" & Seen(i.MSCdtpCallTime)
                                         ' Modify Times is checked, and Apply then saves. The two
                                         ' stored times must stay unchanged while
                                         ' PICKUP_TIME_ACTUAL is filled.
                                         i.MSCchkModifyTimes.Checked = True
                                         Run(i.IMPbtnApply, "PerformClick")
                                     End Sub)
        Run(w, "IMPStorageInformation_LinkClicked", w, Nothing)
        Assert.Equal("01/02/2020 03:04|01/02/2020 03:04", got)
        Assert.Equal(#1/2/2020 3:04:00 AM#, CDate(Scalar("SELECT DROP_TIME_ACTUAL FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T900'")))
        Assert.Equal(#1/2/2020 3:04:00 AM#, CDate(Scalar("SELECT CALL_TIME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T900'")))
        ' The pickup time is only known to be recent, so it is checked to lie between three
        ' minutes ago and now.
        Assert.InRange(CDate(Scalar("SELECT PICKUP_TIME_ACTUAL FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'T900'")), Now.AddMinutes(-3), Now)
        w.MdiParent.Close()
    End Sub

End Class
