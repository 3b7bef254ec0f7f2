' Jobs of the Tools, File and Administration menus and the Resources tab, each run from the main
' window on a database of its own, reading back what was saved or shown.
Public Class ToolsJobTests

    ' The program's OleDb types (the stand-in); the name is ambiguous in this assembly.
    Friend Shared Function Execute(ByVal sql As String, Optional ByVal archive As Boolean = False, Optional ByVal file As String = Nothing) As Object
        ' The OleDb connection and command types are looked up by name in the program's own
        ' assembly and built with Activator. The database is the program's connection string from
        ' SetConnectionString, where archive picks the archive database (as the archive test reads
        ' OLD1 back with True). When file is given, the connection string is just "Data Source="
        ' and that path.
        Dim asm As Reflection.Assembly = GetType(TowAdmin.MainWindow).Assembly
        Dim cn As Common.DbConnection = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), If(file Is Nothing, TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", archive), "Data Source=" & file))
        cn.Open()
        Try
            Dim cmd As Common.DbCommand = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbCommand"), sql, cn)
            ' ExecuteScalar gives the first column of the first row, or Nothing when the query
            ' returns no rows. INSERT and DELETE calls ignore the result.
            Return cmd.ExecuteScalar()
        Finally
            ' Closing in Finally releases the database file after every statement, including a
            ' failing one, before the program opens it again or copies it.
            cn.Close()
        End Try
    End Function

    ' As Run, but a message box is answered Yes (or reply) where it asks, and its text (title: message) kept in Shown.
    Friend Shared Shown As New List(Of String)
    ''' <summary>
    ''' The Forms timer ticks on the UI message loop, so it keeps firing while the invoked method
    ''' waits inside a modal dialog or message box. Boxes are answered from there without a second
    ''' thread.
    ''' </summary>
    Friend Shared Function Answer(ByVal target As Object, ByVal name As String, Optional ByVal reply As String = "Yes") As Object
        Dim t As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Windows.Forms.Form In OpenForms()
                                   ' A form counts as a message box by its type name containing
                                   ' "MessageBox", and only once it is visible and has buttons.
                                   ' This avoids acting on a box that is still being built.
                                   If f.GetType.Name.Contains("MessageBox") AndAlso f.Visible AndAlso f.Controls.OfType(Of Windows.Forms.Button).Any Then
                                       ' The message text is taken from every private String
                                       ' instance field of the box's form, joined with spaces. The
                                       ' entry therefore holds the text among any other string
                                       ' fields.
                                       Shown.Add(f.Text & ": " & String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                       ' The reply is matched against each button's text with the
                                       ' access-key ampersand removed. For example, "&Yes" becomes
                                       ' "Yes", and "No" picks a No button.
                                       Dim yes As Windows.Forms.Button = f.Controls.OfType(Of Windows.Forms.Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
                                       ' A box with no button of that text, such as one with only
                                       ' OK when the reply is "Yes", is closed instead, so the
                                       ' waiting call can go on.
                                       If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            ' A parameterless method of that name is tried first, as for PerformClick or Show.
            Dim m As Reflection.MethodInfo = target.GetType.GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing)
            ' An exception thrown by the invoked method reaches the test wrapped in a
            ' TargetInvocationException.
            If m IsNot Nothing Then Return m.Invoke(target, Nothing)
            ' Otherwise the named method is called as an event handler, with the target itself as
            ' sender and EventArgs.Empty. A handler that reads its sender sees the form, not a
            ' button.
            Return target.GetType.GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, {target, EventArgs.Empty})
        Finally
            ' Stopping in Finally ends the answering once the call returns or throws, so later
            ' boxes in the test are not clicked by this call's timer.
            t.Stop()
        End Try
    End Function

    ' As WhenShown, for a form that match picks.
    Friend Shared Sub WhenOpen(ByVal match As Func(Of Windows.Forms.Form, Boolean), ByVal act As Action(Of Windows.Forms.Form))
        ' The timer polls every 300 ms until a visible form that match accepts is open. It then
        ' runs act once. Each call has its own timer, so several waiters can be pending at once,
        ' as in the security test, and one that never matches keeps polling.
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim f As Windows.Forms.Form = Nothing
                               Dim open As Windows.Forms.Form() = OpenForms()
                               ' Not while a message box of the form's Load still asks.
                               If Not open.Any(Function(x) x.GetType.Name.Contains("MessageBox")) Then f = open.FirstOrDefault(Function(x) x.Visible AndAlso match(x))
                               If f IsNot Nothing Then
                                   ' The timer stops before act because act usually calls Answer,
                                   ' which blocks in the form's modal loop. A tick during that
                                   ' wait would otherwise run act again on the same form.
                                   t.Stop()
                                   act(f)
                               End If
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Compares the type's short name exactly, so "TaskAddEdit" matches only that class whatever
    ''' its namespace.
    ''' </summary>
    Friend Shared Sub WhenOpen(ByVal typeName As String, ByVal act As Action(Of Windows.Forms.Form))
        WhenOpen(Function(f) f.GetType.Name = typeName, act)
    End Sub

    ' The program's start as a test begins it; MainWindowLoading is set as at a first start in the process.
    Friend Shared Function Start() As TowAdmin.MainWindow
        ' Every Start begins with an empty Shown, so a message asserted in a test came from that
        ' test's own actions.
        TowAdmin.TowAdminGlobal.MainWindowLoading = True
        Shown.Clear()
        Dim w As TowAdmin.MainWindow = StartProgram()
        Return w
    End Function

    ' Tools > VIN Decoder asks the services stand-in and shows the make and year.
    <Fact>
    Public Sub VinDecoderShowsMakeAndYear()
        StartServices()
        Dim w As TowAdmin.MainWindow = Start()
        Dim shown As String = ""
        ' The waiter is set up before the menu is clicked, because the click opens the form and
        ' blocks until it closes. It is the waiter that fills in the form and closes it.
        WhenOpen("VINDecoder", Sub(f)
                                    CType(f, TowAdmin.VINDecoder).txtVIN.Text = "1HGCM82633A004352"
                                    Answer(f, "btnDecode_Click")
                                    With CType(f, TowAdmin.VINDecoder)
                                        ' The make is upper-cased before the year, body and
                                        ' validation labels are joined with spaces, to give the
                                        ' single string asserted below.
                                        shown = .lblMakeInfo.Text.ToUpper & " " & .lblYearInfo.Text & " " & .lblBodyInfo.Text & " " & .lblValidVIN.Text
                                    End With
                                    f.Close()
                                End Sub)
        ' PerformClick has no parameters, so Answer calls it directly, and any message box it
        ' raises is answered Yes.
        Answer(w.mnuVINDecoder, "PerformClick")
        Assert.Equal("HONDA 2003 Car VIN Passed Validation", shown)
        ' The main window is an MDI child, so closing its parent ends the program's window for
        ' this test.
        w.MdiParent.Close()
    End Sub

    ' Tools > Mileage Calculator totals the distances and shows the charge at the rates given.
    <Fact>
    Public Sub MileageCalculatorShowsTotalAndCharge()
        Dim w As TowAdmin.MainWindow = Start()
        ' A company row is needed because the waiter reads the first item of the company list, and
        ' an empty list would throw there.
        Execute("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME) VALUES ('TOWCO')")
                Dim total As String = "", co As String = ""
        WhenOpen("CalculatorMileage", Sub(f)
                                           With CType(f, TowAdmin.CalculatorMileage)
                                               co = .cboCompany.GetItemText(.cboCompany.Items(0))
                                               ' Worked numbers: total distance is 10 + 5 = 15, and
                                               ' the charge is 10 × 2 + 5 × 3 = 20 + 15 = 35, which
                                               ' is the "$35.00" looked for in Shown.
                                               .txtPickupDist.Text = "10" : .txtPickupRate.Text = "2"
                                               .txtDropDist.Text = "5" : .txtDropRate.Text = "3"
                                               Answer(f, "btnCalculateAll_Click")
                                               total = .txtTotalDist.Text
                                           End With
                                           ' Whichever of the calculate or discard calls shows the
                                           ' totals message, Answer records it in Shown for the
                                           ' assertion below.
                                           Answer(f, "btnDiscard_Click")
                                       End Sub)
        Answer(w.mnuMileageCalculator, "PerformClick")
        Assert.Equal("15", total)
        Assert.Equal("TOWCO", co)
        Assert.Contains(Shown, Function(m) m.Contains("Total Distance: 15") And m.Contains("$35.00"))
        w.MdiParent.Close()
    End Sub

    ' Tools > Address Verification Tool scans the impounds in inventory and corrects them.
    <Fact>
    Public Sub AddressVerificationScansAndCorrects()
        Dim w As TowAdmin.MainWindow = Start()
        ' The row has a complete owner address and "." names with empty address parts for the
        ' other two parties. It is kept in inventory by REMOVE_INVENTORY FALSE.
        Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, RO_NAME, RO_ADDRESS, RO_CITY, RO_STATE, RO_ZIP, LO_NAME, LO_ADDRESS, LO_CITY, LO_STATE, LO_ZIP, SO_NAME, SO_ADDRESS, SO_CITY, SO_STATE, SO_ZIP, REMOVE_INVENTORY) VALUES ('A1', 'OWNER', '1 MAIN ST', 'SEATTLE', 'WA', '98101', '.', '', '', '', '', '.', '', '', '', '', FALSE)")
        ' The -1 start means the assertion of 0 fails if the waiter never ran.
        Dim listed As Integer = -1
        WhenOpen("AddressVerification", Sub(f)
                                             Answer(f, "btnScan_Click")
                                             listed = CType(f, TowAdmin.AddressVerification).lvwAddressList.Items.Count
                                             Answer(f, "btnCorrect_Click")
                                             f.Close()
                                         End Sub)
        Answer(w.mnuAddressVerify, "PerformClick")
        Assert.Equal(0, listed)
        ' Correcting leaves the owner city as it was stored.
        Assert.Equal("SEATTLE", Execute("SELECT RO_CITY FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'A1'"))
        w.MdiParent.Close()
    End Sub

    ' Tools > Bulk Update Tool changes one field on the listed impound invoices only.
    <Fact>
    Public Sub BulkUpdateChangesTheListedInvoices()
        Dim w As TowAdmin.MainWindow = Start()
        ' All three invoices start with the same company, so only the update can tell them apart.
        For Each invoice As String In {"B1", "B2", "B3"}
            Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, COMPANY_NAME) VALUES ('" & invoice & "', 'OLD CO')")
        Next
                WhenOpen("BulkUpdates", Sub(f)
                                     With CType(f, TowAdmin.BulkUpdates)
                                         ' The impound page's TabIndex is used as the index of the
                                         ' tab to select.
                                         .TabControl_Main.SelectedIndex = .TPImpound.TabIndex
                                         ' B2 is left out of the list, which makes it the control
                                         ' row that must keep OLD CO.
                                         For Each invoice As String In {"B1", "B3"}
                                             .IMPtxtAddInvoice.Text = invoice
                                             Answer(f, "IMPbtnAddInvoice_Click")
                                         Next
                                         ' The field is picked by its display text in the combo
                                         ' box.
                                         .IMPcboSelectField.Text = "COMPANY NAME"
                                         .IMPtxtNewValue.Text = "NEW CO"
                                         Answer(f, "btnProceed_Click")
                                     End With
                                     f.Close()
                                 End Sub)
        Answer(w.mnuBulkUpdate, "PerformClick")
        ' The message counts the two listed invoices, B1 and B3, as updated out of two.
        Assert.Contains(Shown, Function(m) m.Contains("2 of 2 records were updated"))
        Assert.Equal("NEW CO", Execute("SELECT COMPANY_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'B3'"))
        Assert.Equal("OLD CO", Execute("SELECT COMPANY_NAME FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'B2'"))
        w.MdiParent.Close()
    End Sub

    ' The Resources tab's calendar: a task is added with a reminder, edited and deleted.
    <Fact>
    Public Sub CalendarTaskIsAddedEditedAndDeleted()
        Dim w As TowAdmin.MainWindow = Start()
        ' The Resources tab is selected before the calendar handlers are called on the main
        ' window.
        w.MasterTab.SelectedTab = w.TPResources
        WhenOpen("TaskAddEdit", Sub(f)
                                     With CType(f, TowAdmin.TaskAddEdit)
                                         .DatatxtSubject.Text = "CALL THE BANK"
                                         ' Setting Text from code does not push the value into the
                                         ' bound data until validation. WriteValue writes it to
                                         ' the data source at once, so the subject is saved.
                                         .DatatxtSubject.DataBindings(0).WriteValue()
                                         ' Start tomorrow and end an hour later, so the end comes
                                         ' after the start.
                                         .dtpStart.Value = Now.AddDays(1)
                                         .dtpEnd.Value = Now.AddDays(1).AddHours(1)
                                         .chkReminder.Checked = True
                                         .cboReminder.SelectedIndex = 0
                                     End With
                                     Answer(f, "btnApply_Click")
                                 End Sub)
        ' The calendar button handler is called with the main window as sender, and it blocks
        ' until the waiter applies and the task form closes.
        Answer(w, "RESCALbtnAddTask_Click")
        Assert.Equal("CALL THE BANK", Execute("SELECT TASK_SUBJECT FROM tbl_TASKS WHERE TASK_TYPE = 'TASK'"))
        Assert.Equal(True, CBool(Execute("SELECT TASK_REMINDER FROM tbl_TASKS")))
        ' The task list is refilled after the add and shows the single saved task.
        Assert.Equal(1, w.RESCALlvwTask.Items.Count)

        ' Reading Handle makes the list view create its window before an item is selected in it.
        Dim handle As IntPtr = w.RESCALlvwTask.Handle
        w.RESCALlvwTask.Items(0).Selected = True
        WhenOpen("TaskAddEdit", Sub(f)
                                     CType(f, TowAdmin.TaskAddEdit).DatatxtSubject.Text = "CALL THE BANK AGAIN"
                                     CType(f, TowAdmin.TaskAddEdit).DatatxtSubject.DataBindings(0).WriteValue()
                                     Answer(f, "btnApply_Click")
                                 End Sub)
        Answer(w, "RESCALbtnEditTask_Click")
        Assert.Equal("CALL THE BANK AGAIN", Execute("SELECT TASK_SUBJECT FROM tbl_TASKS"))
        ' The edit changes only the subject, and the reminder saved by the add stays set.
        Assert.Equal(True, CBool(Execute("SELECT TASK_REMINDER FROM tbl_TASKS")))

        w.RESCALlvwTask.Items(0).Selected = True
        ' The delete confirmation is its own form, so it is answered by calling its Yes handler
        ' rather than through a message box.
        WhenOpen("TaskDelete", Sub(f) Answer(f, "btnYes_Click"))
        Answer(w, "RESCALbtnDeleteTask_Click")
        Assert.Equal(0, CInt(Execute("SELECT COUNT(*) FROM tbl_TASKS")))
        w.MdiParent.Close()
    End Sub

    ' File > Backup Database copies the database; File > Restore Database brings it back over a later
    ' change (the restart that follows is not run here).
    <Fact>
    Public Sub BackupIsRestoredOverALaterChange()
        Dim w As TowAdmin.MainWindow = Start()
        ' Backups go into a "manual" folder under the program's database location.
        Dim dir As String = TowAdmin.TowAdminGlobal.DBLocation
        ' A row made before the backup, which the restore must bring back after it is deleted.
        Execute("INSERT INTO tbl_FAVORITE (FAVORITE_NAME, FAVORITE_URL) VALUES ('kept', 'http://127.0.0.1/')")
        WhenOpen("BackupDB", Sub(f)
                                  CType(f, TowAdmin.BackupDB).BAKtxtBackupLoc.Text = IO.Path.Combine(dir, "manual")
                                  Answer(f, "BAKbtnStart_Click")
                                  f.Close()
                              End Sub)
        Answer(w.mnuBackup, "PerformClick")
        ' Exactly one file named like TowAdmin_*.mde must be in the folder, so one backup was
        ' written there.
        Assert.Single(IO.Directory.GetFiles(IO.Path.Combine(dir, "manual"), "TowAdmin_*.mde"))

        ' The later change that the restore must undo.
        Execute("DELETE FROM tbl_FAVORITE")
        Dim restarted As Boolean
        WhenOpen("RestoreDB", Sub(f)
                                   Answer(f, "RESbtnStart_Click")
                                   ' RestartRequired is read before it is reset, so the assertion
                                   ' sees what the restore set.
                                   restarted = TowAdmin.TowAdminGlobal.RestartRequired
                                   ' The menu would end the process for the restart.
                                   TowAdmin.TowAdminGlobal.RestartRequired = False
                                   f.Close()
                               End Sub)
        Answer(w.mnuRestore, "PerformClick")
        Assert.True(restarted)
        ' The row deleted after the backup is back, so the restore replaced the database with the
        ' backup copy.
        Assert.Equal("kept", Execute("SELECT FAVORITE_NAME FROM tbl_FAVORITE"))
        w.MdiParent.Close()
    End Sub

    ' File > Archive Data Screen answered No to the backup prompt closes and makes no archive database; answered
    ' Yes, it moves an impound into the archive database; File > Connect to Archive Database then shows it.
    <Fact>
    Public Sub ArchivedImpoundIsShownFromTheArchive()
        Dim w As TowAdmin.MainWindow = Start()
        Dim stayed As Boolean
        ' If the Archive screen is still open 5 seconds after No, this marks it and closes it, so
        ' the blocked menu call returns and the test fails on stayed instead of hanging.
        Dim t As New Windows.Forms.Timer With {.Interval = 5000}
        AddHandler t.Tick, Sub()
                               For Each f As TowAdmin.Archive In Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.Archive).ToArray
                                   stayed = True
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Answer(w.mnuArchive, "PerformClick", "No")
        t.Stop()
        Assert.False(stayed)
        ' Answering No left the folder without an archive database.
        Assert.False(IO.File.Exists(IO.Path.Combine(TowAdmin.TowAdminGlobal.DBLocation, "TowAdmin_Archive.mde")))
        ' OLD1 is still in inventory (REMOVE_INVENTORY FALSE), while NEW1 has been removed from
        ' it. The search below asks only for OLD1.
        Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, COMPANY_NAME, REMOVE_INVENTORY) VALUES ('OLD1', 'CO', FALSE)")
        Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, COMPANY_NAME, REMOVE_INVENTORY) VALUES ('NEW1', 'CO', TRUE)")
        ' The match also waits for the archive database file to exist. The Archive screen is
        ' handled only after that file has been made, so the file check runs on every tick until
        ' then.
        WhenOpen(Function(f) f.GetType.Name = "Archive" AndAlso IO.File.Exists(IO.Path.Combine(TowAdmin.TowAdminGlobal.DBLocation, "TowAdmin_Archive.mde")), Sub(f)
                                 With CType(f, TowAdmin.Archive)
                                     .radOptionImpound.Checked = True
                                     .radCriteriaInvoice.Checked = True
                                     .txtInvoice.Text = "OLD1"
                                     Answer(f, "btnSearch_Click")
                                     ' Every invoice the search listed is checked, so it is taken
                                     ' into the archive.
                                     For Each i As Windows.Forms.ListViewItem In .lvwInvoiceList.Items
                                         i.Checked = True
                                     Next
                                     .chkTerms.Checked = True
                                     Answer(f, "btnStart_Click")
                                 End With
                                 f.Close()
                             End Sub)
        Answer(w.mnuArchive, "PerformClick")
        ' OLD1 has left the working database and is read back from the archive database by passing
        ' True for archive.
        Assert.Equal(0, CInt(Execute("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'OLD1'")))
        Assert.Equal(1, CInt(Execute("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'OLD1'", True)))

        ' The menu toggles: the first click switches the program to the archive database and
        ' checks the item, and the second switches it back.
        Answer(w.mnuArchiveDB, "PerformClick")
        Assert.True(TowAdmin.TowAdminGlobal.gvUseArchive)
        Assert.True(w.mnuArchiveDB.Checked)
        Answer(w.mnuArchiveDB, "PerformClick")
        Assert.False(TowAdmin.TowAdminGlobal.gvUseArchive)
        w.MdiParent.Close()
    End Sub

    ' File > Update Database imports a previous version's database; where there is none, the import stops
    ' and the database stays as it was.
    <Fact>
    Public Sub UpdateDatabaseWithoutAPreviousVersionKeepsTheData()
        Dim w As TowAdmin.MainWindow = Start()
        ' A row that must survive the failed import.
        Execute("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, COMPANY_NAME) VALUES ('KEEP1', 'CO')")
        Dim status As String = ""
        WhenOpen("Import40", Sub(f)
                                 Answer(f, "btnBeginImport_Click")
                                 status = CType(f, TowAdmin.Import40).lblStatus.Text
                                 Answer(f, "btnClose_Click")
                             End Sub)
        Answer(w.mnuUpdate, "PerformClick")
        ' With no previous version's database found, the status label ends at this text.
        Assert.Equal("Update Failure", status)
        Assert.Equal(1, CInt(Execute("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'KEEP1'")))
        w.MdiParent.Close()
    End Sub


    ' The renewal form opens from Print; the licence agreement closes only once accepted, which is
    ' saved; About opens; Upload Files copies the database and the event log into C:/XTemp, which the start made,
    ' and opens the upload page with no error.
    <Fact>
    Public Sub RenewalLicenceAboutAndUploadFilesRun()
        Dim w As TowAdmin.MainWindow = Start()
        Dim seen As New List(Of String)
        ' The report type is recorded when the print view opens, which shows that the renewal item
        ' opened it with that report.
        WhenOpen("PRINT_VIEW", Sub(f)
                                   seen.Add(TowAdmin.TowAdminGlobal.ReportType)
                                   f.Close()
                               End Sub)
        Answer(w.mnuXRenew, "PerformClick")
        ' The parameters row that the configuration made, the agreement not yet accepted.
        Execute("INSERT INTO tbl_DB_PARAMETERS (SHOW_HELP, SHOW_CONFIG_WIZ) VALUES (FALSE, FALSE)")
        Agreement()
        ' The close button's state and whether the PDF viewer has a document are recorded before
        ' accepting, then the button's state again after, giving "False True" and then "True".
        WhenOpen("TalvetiaHelpSystem", Sub(f)
                                           With CType(f, TowAdmin.TalvetiaHelpSystem)
                                               seen.Add(.btnClose.Enabled.ToString & " " & (.RadPdfViewer1.Document IsNot Nothing))
                                               .chkShowHelp.Checked = True
                                               seen.Add(.btnClose.Enabled.ToString)
                                           End With
                                           Answer(f, "btnClose_Click")
                                       End Sub)
        Answer(w.mnuXEULA, "PerformClick")
        WhenOpen("AboutTALVETIA", Sub(f)
                                      seen.Add(f.GetType.Name)
                                      f.Close()
                                  End Sub)
        Answer(w.mnuXAbout, "PerformClick")
        ' The expected order follows the steps: renewal report type, agreement before and after
        ' accepting, then the About form's type name.
        Assert.Equal({"CR_XI_RENEWAL", "False True", "True", "AboutTALVETIA"}, seen.ToArray)
        ' Accepting the agreement saved SHOW_HELP in the parameters row made above.
        Assert.Equal(True, CBool(Execute("SELECT SHOW_HELP FROM tbl_DB_PARAMETERS")))
        ' Shown is cleared so any message box during the upload, even one answered automatically,
        ' fails the Empty assertion.
        Shown.Clear()
        Answer(w.mnuUpload, "PerformClick")
        Assert.Empty(Shown)
        ' Path.Combine returns its second part unchanged when that part is rooted, so the copy is
        ' read from C:/XTemp whatever the current folder is. It is opened through the file
        ' argument of Execute.
        Assert.Equal(True, CBool(Execute("SELECT SHOW_HELP FROM tbl_DB_PARAMETERS", file:=IO.Path.Combine(CurDir(), "C:/XTemp/.UPLOAD_DB"))))
        ' StartsWith allows the copied log to hold more than the event log did when it was read.
        Assert.StartsWith(IO.File.ReadAllText(IO.Path.Combine(CurDir(), "C:/XTemp/.UPLOAD_LOG")), IO.File.ReadAllText(IO.Path.Combine(CurDir(), "EventLog.txt")))
        w.MdiParent.Close()
    End Sub

    ' Administration > Security: security is turned on (ADMIN made), a user is added with rights, logs
    ' on with them; a wrong password is refused.
    <Fact>
    Public Sub SecurityUserIsAddedAndLogsOn()
        ' Rights and the company name are set on the shared globals before the security screen
        ' opens.
        Dim w As TowAdmin.MainWindow = Start()
        ' The ADMIN that turning security on makes has no advanced levels (Start turns every Security_ flag on).
        TowAdmin.TowAdminGlobal.Security_Advanced = False
        ' The company that the configuration made.
        TowAdmin.TowAdminCo.CompanyName1 = "TOOLS CO"
        ' The company row matches the name set on the global just above.
        Execute("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME) VALUES ('TOOLS CO')")
        Dim users, audited As Integer
        ' The old export is removed, so the line count below counts only this run's export.
        ' File.Delete does not throw when the file is missing.
        IO.File.Delete("AUDIT.csv")
        WhenOpen("Security", Sub(f)
                                  With CType(f, TowAdmin.Security)
                                      ' This waiter is registered before the box is checked,
                                      ' because checking it opens the ADMIN password prompt. The
                                      ' first text box gets the password, and OK is clicked.
                                      WhenOpen(Function(i) i.Text = "Create ADMIN Account", Sub(i)
                                                                    i.Controls.OfType(Of Windows.Forms.TextBox).First.Text = "adminpw"
                                                                    i.Controls.OfType(Of Windows.Forms.Button).First(Function(b) b.Text = "OK").PerformClick()
                                                                End Sub)
                                      .chkEnableSecurity.Checked = True
                                      ' The first user is given print and impound-add rights. The
                                      ' waiter is set before Add, which blocks until the add form
                                      ' closes.
                                      WhenOpen("SecurityAdd", Sub(a)
                                                                   With CType(a, TowAdmin.SecurityAdd)
                                                                       .txtAlias.Text = "CLERK" : .txtFirst.Text = "Ann" : .txtLast.Text = "Lee"
                                                                       .txtPassword.Text = "clerkpw" : .txtConfirmPassword.Text = "clerkpw"
                                                                       .chkPrint.Checked = True : .chkImpoundAdd.Checked = True
                                                                   End With
                                                                   Answer(a, "btnUpdate_Click")
                                                               End Sub)
                                      Answer(f, "btnAdd_Click")
                                      ' A second user with no rights, made only to be deleted
                                      ' below.
                                      WhenOpen("SecurityAdd", Sub(a)
                                                                   With CType(a, TowAdmin.SecurityAdd)
                                                                       .txtAlias.Text = "TEMP" : .txtFirst.Text = "Tim" : .txtLast.Text = "Ray"
                                                                       .txtPassword.Text = "temppw" : .txtConfirmPassword.Text = "temppw"
                                                                   End With
                                                                   Answer(a, "btnUpdate_Click")
                                                               End Sub)
                                      Answer(f, "btnAdd_Click")
                                      ' CLERK is given the right to delete impounds; TEMP is deleted.
                                      Dim handle As IntPtr = .lvwViewUsers.Handle
                                      ' CLERK is found by its list text and selected, so Edit
                                      ' opens that user.
                                      .lvwViewUsers.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = "CLERK").Selected = True
                                      WhenOpen("SecurityEdit", Sub(ed)
                                                                    With CType(ed, TowAdmin.SecurityEdit)
                                                                        ' The confirm box is set to the loaded password so
                                                                        ' that both agree when the edit is saved.
                                                                        .txtConfirmPassword.Text = .txtPassword.Text
                                                                        .chkImpoundDelete.Checked = True
                                                                    End With
                                                                    Answer(ed, "btnUpdate_Click")
                                                                End Sub)
                                      Answer(f, "btnEdit_Click")
                                      ' ADMIN is opened and saved as it is.
                                      .lvwViewUsers.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = "ADMIN").Selected = True
                                      WhenOpen("SecurityEdit", Sub(ed) Answer(ed, "btnUpdate_Click"))
                                      Answer(f, "btnEdit_Click")
                                      .lvwViewUsers.Items.Cast(Of Windows.Forms.ListViewItem).First(Function(i) i.Text = "TEMP").Selected = True
                                      WhenOpen("SecurityDelete", Sub(d) Answer(d, "btnYes_Click"))
                                      Answer(f, "btnDelete_Click")
                                      ' After TEMP is deleted the list holds ADMIN and CLERK,
                                      ' which are the 2 asserted.
                                      users = .lvwViewUsers.Items.Count
                                      WhenOpen("SecurityPasswordRules", Sub(r)
                                                                             With CType(r, TowAdmin.SecurityPasswordRules)
                                                                                 ' Each rule box gets its value and writes it to its
                                                                                 ' binding at once: minimum 6, expiration 90,
                                                                                 ' quantity 3 and reuse time 30. Strong passwords are
                                                                                 ' then turned on the same way.
                                                                                 For Each c As KeyValuePair(Of Windows.Forms.Control, String) In New Dictionary(Of Windows.Forms.Control, String) From {{.txtPasswordMinimum, "6"}, {.txtPasswordExpiration, "90"}, {.txtPasswordQTY, "3"}, {.txtPasswordReuseTime, "30"}}
                                                                                     c.Key.Text = c.Value
                                                                                     c.Key.DataBindings(0).WriteValue()
                                                                                 Next
                                                                                 .chkPasswordStrong.Checked = True
                                                                                 .chkPasswordStrong.DataBindings(0).WriteValue()
                                                                             End With
                                                                             Answer(r, "btnLogin_Click")
                                                                         End Sub)
                                      Answer(f, "SECbtnEditPasswordRules_Click")
                                      ' The audit log lists the changes and is exported.
                                      Answer(f, "AUDbtnExecute_Click")
                                      ' The number of audit rows listed is taken before the
                                      ' export, and is then compared with the file's lines.
                                      audited = .AUDlvwAuditData.Items.Count
                                      Answer(f, "AUDbtnExport_Click")
                                  End With
                                  f.Close()
                              End Sub)
        Answer(w.mnuDBSecurity, "PerformClick")
        Assert.Equal(2, users)
        Assert.True(audited > 0)
        ' Each log row keeps its table and its row in their own columns.
        Assert.Equal(0, CInt(Execute("SELECT COUNT(*) FROM tbl_SECLOG WHERE SECLOG_TABLE NOT LIKE 'tbl_%'")))
        ' The exported file has one line more than the listed rows, taken as a header line.
        Assert.Equal(audited + 1, IO.File.ReadAllLines("AUDIT.csv").Length)
        ' Alias and password are looked up in their stored form, which is SecurityEncryptText
        ' applied three times over.
        Dim enc As Func(Of String, String) = Function(s) TowAdmin.TowAdminGlobal.SecurityEncryptText(TowAdmin.TowAdminGlobal.SecurityEncryptText(TowAdmin.TowAdminGlobal.SecurityEncryptText(s)))
        Assert.Equal(True, CBool(Execute("SELECT SECURITY_ACTIVATE FROM tbl_SECURITY WHERE SECURITY_ALIAS = '" & enc("ADMIN") & "'")))
        Assert.Equal(enc("adminpw"), Execute("SELECT SECURITY_PASSWORD FROM tbl_SECURITY WHERE SECURITY_ALIAS = '" & enc("ADMIN") & "'"))

        ' At the next start the logon is asked for: a wrong password is refused; a new user's password has expired,
        ' and is changed at the first logon by the rules set above (a weak one is refused).
        w.MdiParent.Close()
        Dim verified As New List(Of Boolean)
        ' The reset form first gets "clerkpw2", which the strong rule refuses with the
        ' capital-letter message. The second password is applied only if the form is still open
        ' after that.
        WhenOpen("SecurityPasswordReset", Sub(r)
                                              For Each pwdNew As String In {"clerkpw2", "Clerk#22"}
                                                  With CType(r, TowAdmin.SecurityPasswordReset)
                                                      .txtOldPassword.Text = "clerkpw" : .txtNewPassword.Text = pwdNew : .txtConfirmPassword.Text = pwdNew
                                                  End With
                                                  If r.Visible Then Answer(r, "btnApply_Click")
                                              Next
                                          End Sub)
        ' A wrong password and then the right one are tried for CLERK, and SecCredVerified is
        ' recorded after each, giving False and then True.
        WhenOpen("SecurityLogonScreen", Sub(f)
                                            For Each pwd As String In {"wrong", "clerkpw"}
                                                With CType(f, TowAdmin.SecurityLogonScreen)
                                                    .txtAlias.Text = "CLERK" : .txtPassword.Text = pwd
                                                End With
                                                Answer(f, "btnLogin_Click")
                                                verified.Add(TowAdmin.TowAdminGlobal.SecCredVerified)
                                            Next
                                            ' The rights before the licence check of the start (a new database holds no key) takes them.
                                            verified.AddRange({TowAdmin.TowAdminGlobal.Security_Print, TowAdmin.TowAdminGlobal.Security_Impound_Add, TowAdmin.TowAdminGlobal.Security_Impound_Delete, TowAdmin.TowAdminGlobal.Security_Configuration_Delete})
                                        End Sub)
        ' A new database holds no key: the start's integrity check finds the company "added"; the repair is left.
        WhenOpen("CompanyInfo", Sub(c) c.Close())
        ' With no logon alias left from the earlier run, the new start asks for a logon.
        TowAdmin.TowAdminGlobal.LogonAlias = ""
        NewProcess()
        Dim root As New TowAdmin.MDIRoot
        ' The root window is shown through Answer, so message boxes raised during the start are
        ' answered Yes.
        Answer(root, "Show")
        ' The list holds the two logon results, then the print, impound-add and impound-delete
        ' rights (True) and the configuration-delete right (False).
        Assert.Equal({False, True, True, True, True, False}, verified.ToArray)
        Assert.Contains(Shown, Function(m) m.Contains("Capital Letter Required"))
        ' Only the accepted password change is kept in the history, as the refused one adds no
        ' row.
        Assert.Equal(1, CInt(Execute("SELECT COUNT(*) FROM tbl_PWD_HISTORY")))
        root.Close()
    End Sub

End Class
