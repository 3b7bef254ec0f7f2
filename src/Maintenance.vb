' Shows truck maintenance expenses for a date range, for every truck or for the one chosen in
' cboTruck, and opens add, edit and delete dialogs and a landscape Crystal Reports printout. On
' load the truck list is filled and the security flags may disable buttons; ViewReport then builds
' a date-filtered query, fills DS_Maintenance1 and copies each row into lvwMaintenance. Each add,
' edit or delete dialog is followed by a fresh ViewReport with the current filter, and printing
' uses whatever DS_Maintenance1 last held. The shared SubFormLoading flag keeps the radio button
' handlers quiet while the form loads and after it closes.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Partial Class Maintenance

    Private Sub Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Raised first so the radio button handlers ignore CheckedChanged events fired while
        ' controls are set up; lowered again at the end of the load.
        SubFormLoading = True

        'INITIALIZE THE CONNECTION STRING
        Me.OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' The connection is opened only for the fill and closed in Finally whether or not the fill
        ' throws.
        Try
            OleDbConnection1.Open()

            'FILL THE TRUCK INFORMATION DROP DOWN BOXES
            Me.OleDbDataAdapter2.Fill(Me.DS_Truck_Info1)

        Catch exErr As Exception

            ' Error details are gathered line by line with AppendSB and then handed to LogGSB
            ' before the user sees the message.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & exErr.Message)
            AppendSB("Stack: " & exErr.StackTrace)

            LogGSB()

            ' Both pause flags are raised only while the modal message box is open and are lowered
            ' right after it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exErr.Message & vbNewLine & exErr.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally

            OleDbConnection1.Close()

        End Try

        ' Restrictions apply only when security is active; a user without financial rights loses
        ' every action button except Close.
        If Security_Activate = True Then
            If Security_Financial = False Then
                btnPrint.Enabled = False
                btnAdd.Enabled = False
                btnDelete.Enabled = False
                btnEdit.Enabled = False
                btnView.Enabled = False
            End If
        End If

        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Builds and runs the maintenance query for one truck or for "ALL", then fills lvwMaintenance
    ''' from the result; a truck whose name is literally "ALL" is treated as the all-trucks case.
    ''' </summary>
    Private Sub ViewReport(ByVal VehicleID As String)

        ' DatePart returns numbers that are stored as strings here; the year is left unpadded
        ' while day and month get a leading zero below.
        Dim StartDateDay As String = DatePart(DateInterval.Day, dtpStart.Value)
        Dim StartDateMonth As String = DatePart(DateInterval.Month, dtpStart.Value)
        Dim StartDateYear As String = DatePart(DateInterval.Year, dtpStart.Value)

        Dim EndDateDay As String = DatePart(DateInterval.Day, dtpEnd.Value)
        Dim EndDateMonth As String = DatePart(DateInterval.Month, dtpEnd.Value)
        Dim EndDateYear As String = DatePart(DateInterval.Year, dtpEnd.Value)

        ' The string is converted to a number for this test, so a day of 7 becomes "07" and a day
        ' of 12 stays "12"; fixed-width parts make the yyyymmdd keys sort as text in date order.
        If StartDateDay < 10 Then
            StartDateDay = "0" & StartDateDay
        End If
        If StartDateMonth < 10 Then
            StartDateMonth = "0" & StartDateMonth
        End If

        If EndDateDay < 10 Then
            EndDateDay = "0" & EndDateDay
        End If
        If EndDateMonth < 10 Then
            EndDateMonth = "0" & EndDateMonth
        End If

        ' Clearing first keeps parameters from a previous call from piling up; the "ALL" branch
        ' then runs with no parameters at all.
        OleDbSelectCommand1.Parameters.Clear()

        If VehicleID = "ALL" Then
            Select Case SQL_DatabaseType
                Case "MDE"
                    ' FORMAT pads the year to four digits and month and day to two, so each row
                    ' becomes an eight-digit yyyymmdd string compared as text; BETWEEN includes
                    ' both the start and the end day.
                    OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & StartDateYear & StartDateMonth & StartDateDay & "' AND '" & EndDateYear & EndDateMonth & EndDateDay & "'"
                Case "SQL"
                    ' CONVERT style 112 yields the same yyyymmdd text, so the same padded start
                    ' and end strings work on this database type.
                    OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE (CONVERT(VARCHAR, MAINTENANCE_EXPENSE_DATE, 112)) BETWEEN '" & StartDateYear & StartDateMonth & StartDateDay & "' AND '" & EndDateYear & EndDateMonth & EndDateDay & "'"
                Case Else
                    ' Any database type other than "MDE" or "SQL" falls back to the same FORMAT
                    ' expression as "MDE".
                    OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & StartDateYear & StartDateMonth & StartDateDay & "' AND '" & EndDateYear & EndDateMonth & EndDateDay & "'"
            End Select
        Else
            Select Case SQL_DatabaseType
                Case "MDE"
                    OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE MAINTENANCE_TRUCK_NUMBER = ? AND (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & StartDateYear & StartDateMonth & StartDateDay & "' AND '" & EndDateYear & EndDateMonth & EndDateDay & "'"
                Case "SQL"
                    OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE MAINTENANCE_TRUCK_NUMBER = ? AND (CONVERT(VARCHAR, MAINTENANCE_EXPENSE_DATE, 112)) BETWEEN '" & StartDateYear & StartDateMonth & StartDateDay & "' AND '" & EndDateYear & EndDateMonth & EndDateDay & "'"
                Case Else
                    OleDbSelectCommand1.CommandText = "SELECT MAINTENANCE_COST, MAINTENANCE_EXPENSE_DATE, MAINTENANCE_EXPENSE_DESCRIPTION, MAINTENANCE_FUEL, MAINTENANCE_ID, MAINTENANCE_ODOMETER, MAINTENANCE_TRUCK_NUMBER FROM tbl_TRUCK_MAINTENANCE WHERE MAINTENANCE_TRUCK_NUMBER = ? AND (FORMAT(YEAR(MAINTENANCE_EXPENSE_DATE), '000#') & FORMAT(MONTH(MAINTENANCE_EXPENSE_DATE), '0#') & FORMAT(DAY(MAINTENANCE_EXPENSE_DATE), '0#')) BETWEEN '" & StartDateYear & StartDateMonth & StartDateDay & "' AND '" & EndDateYear & EndDateMonth & EndDateDay & "'"
            End Select
            ' OleDb binds the "?" placeholder by position, so this single parameter fills the
            ' truck number test; its name is not used for matching.
            OleDbSelectCommand1.Parameters.AddWithValue("MAINTENANCE_TRUCK_NUMBER", VehicleID)
        End If

        'CLEAR OUT ANY EXISTING DATA FROM THE DATASET
        DS_Maintenance1.Clear()

        ' The dataset was cleared just before, so after a failed fill the list below is rebuilt
        ' empty.
        Try
            'OPEN THE DATABASE CONNECTION
            OleDbConnection1.Open()

            'FILL THE DATASET WITH NEW DATA PER PROGRAM
            Me.OleDbDataAdapter1.Fill(Me.DS_Maintenance1)

        Catch exErr As Exception

            AppendSB(Me.Name.ToString & ": ViewReport")
            AppendSB("Message: " & exErr.Message)
            AppendSB("Stack: " & exErr.StackTrace)

            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & exErr.Message & vbNewLine & exErr.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        Finally

            'Close Database connection: very important
            OleDbConnection1.Close()

        End Try


        ' Pointer is both the binding position and the lvwMaintenance index, which stays aligned
        ' because the list is cleared before the loop.
        Dim RecordCount As Integer = 0
        Dim Pointer As Integer = 0
        Dim MAICost As Single
        Dim MAIDate As String
        Dim MAIDescription As String
        Dim MAIFuel As Boolean
        Dim MAIOdometer As String
        Dim MAIRowID As String
        Dim MAITruckNumber As String

        ' The loop relies on the lblMAI labels showing the row at the current BindingContext
        ' position; moving Position is what changes the values read.
        Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position = Pointer
        RecordCount = Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count
        lblRecordsReturned.Text = RecordCount & " Records Rurned"

        ' Clear out the list view
        lvwMaintenance.Items.Clear()

        'now set all the field variables from the results

        Do While Pointer <> RecordCount

            ' Blank fields are replaced with defaults: cost 0, "Unknown" for date, odometer, row
            ' and truck, "None" for description, and False for fuel; a lone "." also counts as
            ' blank for description and odometer.
            If lblMAICost.Text = "" Then
                MAICost = 0.0
            Else
                MAICost = CSng(lblMAICost.Text)
            End If

            ' NullDate marks a stored placeholder date and is shown as "Unknown" just like an
            ' empty label.
            If lblMAIDate.Text = "" OrElse lblMAIDate.Text = NullDate Then
                MAIDate = "Unknown"
            Else
                MAIDate = lblMAIDate.Text
            End If

            If lblMAIDescription.Text = "" Or lblMAIDescription.Text = "." Then
                MAIDescription = "None"
            Else
                MAIDescription = lblMAIDescription.Text
            End If
            If lblMAIFuel.Text = "" Then
                MAIFuel = False
            Else
                ' The label text is converted implicitly to Boolean, so it is expected to read
                ' "True" or "False".
                MAIFuel = lblMAIFuel.Text
            End If

            If lblMAIOdometer.Text = "" Or lblMAIOdometer.Text = "." Then
                MAIOdometer = "Unknown"
            Else
                MAIOdometer = lblMAIOdometer.Text
            End If


            If lblMAIRowID.Text = "" Then
                MAIRowID = "Unknown"
            Else
                MAIRowID = lblMAIRowID.Text
            End If

            If lblMAITruckNumber.Text = "" Then
                MAITruckNumber = "Unknown"
            Else
                MAITruckNumber = lblMAITruckNumber.Text
            End If

            ' The row ID goes into the first column because btnEdit and btnDelete later read it
            ' from the item's Text.
            lvwMaintenance.Items.Add(MAIRowID)
            lvwMaintenance.Items(Pointer).SubItems.Add(MAITruckNumber)
            ' Only a real date is passed to FormatDateTime; "Unknown" would not convert and is
            ' shown as is.
            lvwMaintenance.Items(Pointer).SubItems.Add(If(MAIDate = "Unknown", MAIDate, FormatDateTime(MAIDate, DateFormat.ShortDate)))
            ' A digit count of -1 tells FormatCurrency to use the regional default number of
            ' decimals.
            lvwMaintenance.Items(Pointer).SubItems.Add(FormatCurrency(MAICost, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            lvwMaintenance.Items(Pointer).SubItems.Add(MAIFuel.ToString)
            lvwMaintenance.Items(Pointer).SubItems.Add(MAIOdometer)
            lvwMaintenance.Items(Pointer).SubItems.Add(MAIDescription)

            ' Moving the position after the last row ends the loop, since Pointer then equals
            ' RecordCount.
            Pointer += 1
            Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Position = Pointer
        Loop

    End Sub



    ''' <summary>
    ''' After the modal add dialog closes, the list is reloaded with the same filter the radio
    ''' buttons currently select.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim AddForm As New MaintenanceAdd

        AddForm.ShowDialog(Me)

        ViewReport(If(radSelectAll.Checked, "ALL", cboTruck.Text))

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        ' Without a selection there is no row ID to pass on, so the handler stops before opening
        ' the dialog.
        If lvwMaintenance.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to edit", 0, "No Charge Selected")
            Exit Sub
        End If

        ' The selected row's ID is stored in the shared RowID before the edit dialog is shown.
        RowID = lvwMaintenance.SelectedItems.Item(0).Text

        Dim EditForm As New MaintenanceEdit

        EditForm.ShowDialog(Me)

        ViewReport(If(radSelectAll.Checked, "ALL", cboTruck.Text))

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If lvwMaintenance.SelectedItems.Count = 0 Then
            MsgBox("Please select an item to delete", 0, "No Charge Selected")
            Exit Sub
        End If

        ' Only the first selected item is used even if several are selected.
        RowID = lvwMaintenance.SelectedItems.Item(0).Text

        Dim DeleteForm As New MaintenanceDelete

        DeleteForm.ShowDialog(Me)

        ViewReport(If(radSelectAll.Checked, "ALL", cboTruck.Text))

    End Sub

    ''' <summary>
    ''' Same filter rule as the refresh after each dialog: "ALL" when radSelectAll is checked,
    ''' otherwise the text in cboTruck.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click

        If radSelectAll.Checked = True Then
            ViewReport("ALL")
        Else
            ViewReport(cboTruck.Text)
        End If

    End Sub

    ''' <summary>
    ''' Prints the rows currently in DS_Maintenance1, so nothing prints until ViewReport has loaded
    ''' data.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim prtdoc As New PrintDocument
        Dim intprinterscnt As Integer = PrinterSettings.InstalledPrinters.Count

        If intprinterscnt > 0 Then

            ' XProcessCount counts nested busy operations; only the first one starts clsXProc and
            ' sets the splash progress range.
            WorkingBit = True
            XProcessCount += 1
            Dim clsXProc As New ClassXProcessing(10)
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                clsXProc.Start()
            End If

            Try
            If Me.BindingContext(DS_Maintenance1, "tbl_TRUCK_MAINTENANCE").Count > 0 Then

                Dim cryRep As New CR_XI_MAINTENANCE
                cryRep.SetDataSource(DS_Maintenance1)
                cryRep.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                ' One collated copy; start and end pages of 0 print every page of the report.
                cryRep.PrintToPrinter(1, True, 0, 0)

            Else

                ' An empty result shows a message instead of sending a blank report to the
                ' printer.
                ProcessingPause = True
                MsgBox("There are no records to print", 0, "No Records Selected")
                ProcessingPause = False

            End If

            Finally

            ' The counter is decremented even when printing throws, and WorkingBit is cleared only
            ' once the count falls back to zero.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                clsXProc = Nothing
                GC.Collect()
            End If
            End Try

        Else

            ' With no printer installed, DBLockedFail is set and the event is logged before the
            ' user is told.
            DBLockedFail = True
            AppendSB(Me.Name.ToString & ": No Printer Detected")
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("The Tow Administrator does not detect any printers installed on this computer. Please install a printer and try printing again.", MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False

        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Raising the flag again keeps radio button events fired during shutdown from touching
    ''' cboTruck.
    ''' </summary>
    Private Sub Maintenance_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

    ''' <summary>
    ''' Checking "all trucks" disables the truck choice; the matching handler below re-enables it,
    ''' and both do nothing while SubFormLoading is True.
    ''' </summary>
    Private Sub radSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles radSelectAll.CheckedChanged
        If SubFormLoading = False Then
            If radSelectAll.Checked Then
                cboTruck.Enabled = False
            End If
        End If
    End Sub

    Private Sub radSelectTruck_CheckedChanged(sender As Object, e As EventArgs) Handles radSelectTruck.CheckedChanged
        If SubFormLoading = False Then
            If radSelectTruck.Checked Then
                cboTruck.Enabled = True
            End If
        End If
    End Sub

End Class
