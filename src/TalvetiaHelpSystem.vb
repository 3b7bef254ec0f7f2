' Shows the license agreement as a PDF and keeps this form open until the user ticks the show-help
' box, storing that choice in the first row of tbl_DB_PARAMETERS in a Jet database. Load builds
' the connection string, fills the parameters dataset, copies SHOW_HELP into the checkbox, loads
' the PDF and starts a one-second timer. Ticking or clearing the box writes SHOW_HELP, clears
' SHOW_CONFIG_WIZ and saves through UpdateDataSet, which calls UpdateDataSource. The Closing
' handler reads the same row to cancel any close while SHOW_HELP is False. Each timer tick follows
' the shared HelpMinimize and ForceConfigWiz flags.
Public Partial Class TalvetiaHelpSystem

    Private Sub TalvetiaHelpSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim connectionString As New System.Text.StringBuilder
        connectionString.Insert(0, _
        "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=")
        ' Both the database and the workgroup file are resolved against the process's current
        ' directory at load time, so the directory must already point at the program's data
        ' folder.
        connectionString.Append(CurDir.ToString())
        connectionString.Append("\TowAdmin.mde;Mode=ReadWrite;")
        connectionString.Append("Extended Properties="""";Jet OLEDB:System database=")
        connectionString.Append(CurDir.ToString())
        connectionString.Append("\System.mdw;")
        connectionString.Append("Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=<DATABASE_PASSWORD>;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False")
        OleDbConnection1.ConnectionString = connectionString.ToString
        ' The builder is emptied once the string has been handed to the connection.
        connectionString.Remove(0, connectionString.Length)


        Try
            ' Fill opens and closes the connection itself when it is closed. On failure the error
            ' is recorded through AppendSB and LogGSB and then shown, with ProcessingPause and
            ' SplashPause held True only while the message box is up.
            Me.DA_tbl_DB_PARAMETERS.Fill(Me.DS_tbl_DB_PARAMETERS1)
        Catch exp As Exception
            Call AppendSB(String.Concat(Me.Name.ToString, ": Load"))
            Call AppendSB(String.Concat("Message: ", exp.Message))
            Call AppendSB(String.Concat("Stack: ", exp.StackTrace))
            Call LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox(String.Concat("An error has been detected: " & vbCrLf & vbCrLf, exp.Message, vbCrLf, exp.StackTrace),
                   MsgBoxStyle.OkOnly, String.Concat(Me.Text.ToString, " Error"))
            SplashPause = False
            ProcessingPause = False
        End Try

        ' This needs at least one row in tbl_DB_PARAMETERS. If the assignment changes the box's
        ' state, chkShowHelp_CheckedChanged runs at once and saves the row.
        Me.chkShowHelp.Checked = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP

        LoadEULA()

        ' With SHOW_HELP False the user cannot close the form until the box is ticked, which
        ' re-enables the button.
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = False Then
            Me.btnClose.Enabled = False
        End If

        ' The timer ticks every 1000 ms until Close is clicked or a restart is forced.
        Timer1.Interval = 1000
        Timer1.Start()

    End Sub

    Private Sub LoadEULA()

        Try
            ' The file is downloaded only when missing under TAFiles, relative to the current
            ' directory. An existing copy is never refreshed.
            If System.IO.File.Exists("TAFiles/TALVETIA_End_User_License_Agreement_1909.pdf") = False Then
                Call AppendSB("Downloading TALVETIA End User License Agreement...")
                Using wc As System.Net.WebClient = New System.Net.WebClient()
                    Using rr As System.IO.MemoryStream = New System.IO.MemoryStream(wc.DownloadData("https://downloads.example/download/TALVETIA_End_User_License_Agreement_1909.pdf"))
                        Dim fstr As System.IO.FileStream = New System.IO.FileStream("TAFiles/TALVETIA_End_User_License_Agreement_1909.pdf",
                                                                                    IO.FileMode.Create, IO.FileAccess.Write)
                        rr.WriteTo(fstr)
                        fstr.Close()
                    End Using
                End Using
                Call AppendSB("Downloading complete")
            End If

            RadPdfViewer1.ReadingMode = Telerik.WinControls.UI.ReadingMode.OnePageAtATime
            Dim _PDFDocumentProcessing As New TowAdminGlobal_NoObfuscate.PDFDocumentProcessing
            Dim PDFStream As IO.MemoryStream
            ' The viewer shows the stream generated from the CR_XI_EULA report, not the file
            ' downloaded above.
            PDFStream = _PDFDocumentProcessing.GeneratePDFStream("CR_XI_EULA",
                                                                 New DS_IMP_Print_Data)

            ' A zero-length stream is treated as the report not being found. The form stays open
            ' with an empty viewer.
            If PDFStream.Length > 0 Then
                RadPdfViewer1.LoadDocument(PDFStream)
            Else
                Call AppendSB(Me.Name.ToString & ": Load: PDF Form Not Found: CR_XI_EULA")
                Call LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("The report you requested was not found.", MsgBoxStyle.OkOnly, "Load EULA")
                SplashPause = False
                ProcessingPause = False
            End If
        Catch ex As Exception
            Call AppendSB(Me.Name.ToString & ": Load: PDF Form Not Found: CR_XI_EULA")
            Call LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("The report you requested was not found.", MsgBoxStyle.OkOnly, "Load EULA")
            SplashPause = False
            ProcessingPause = False
            ' Setting SHOW_HELP True in memory only, without saving, keeps the Closing handler
            ' from cancelling the Close below.
            DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = True
            Me.Close()
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Timer1.Stop()
        Me.Close()
    End Sub

    Public Function UpdateDataSet() As Boolean

        Dim FunctionReturn As Boolean = False
        Dim ChangedRecords As New DS_tbl_DB_PARAMETERS

        ' Ending the current edit pushes any pending bound value into the row, so GetChanges can
        ' see it.
        Me.BindingContext(DS_tbl_DB_PARAMETERS1, "tbl_DB_PARAMETERS").EndCurrentEdit()
        ' GetChanges returns Nothing when no row differs, and that case counts as success.
        ChangedRecords = DS_tbl_DB_PARAMETERS1.GetChanges

        If Not ChangedRecords Is Nothing Then
            Try
                UpdateDataSource(ChangedRecords)
                ' The saved rows are merged back before AcceptChanges marks everything unchanged,
                ' so the same edit is not sent again on the next call.
                DS_tbl_DB_PARAMETERS1.Merge(ChangedRecords)
                DS_tbl_DB_PARAMETERS1.AcceptChanges()
                FunctionReturn = True
            Catch exp As Exception
                Call AppendSB(Me.Name.ToString & ": UpdateDataset")
                Call AppendSB("Message: " & exp.Message)
                Call AppendSB("Stack: " & exp.StackTrace)
                Call LogGSB()
                Throw exp
            End Try
        Else
            FunctionReturn = True
        End If
        Return FunctionReturn
    End Function

    Public Sub LoadDataSet()
        Dim LoadedRecords As New DS_tbl_DB_PARAMETERS

        Try
            ' Filling a separate dataset first means the bound one is cleared only after a
            ' successful read.
            FillDataSet(LoadedRecords)
        Catch exp As Exception
            Call AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            Call AppendSB("Message: " & exp.Message)
            Call AppendSB("Stack: " & exp.StackTrace)
            Call LogGSB()
            Throw exp
        End Try
        Try
            DS_tbl_DB_PARAMETERS1.Clear()
            DS_tbl_DB_PARAMETERS1.Merge(LoadedRecords)
        Catch exp As Exception
            Call AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            Call AppendSB("Message: " & exp.Message)
            Call AppendSB("Stack: " & exp.StackTrace)
            Call LogGSB()
            Throw exp
        End Try

    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_tbl_DB_PARAMETERS)

        Try
            If Not ChangedRows Is Nothing Then
                ' The connection is opened explicitly, and Finally always closes it, whether or
                ' not Update succeeds.
                OleDbConnection1.Open()
                DA_tbl_DB_PARAMETERS.Update(ChangedRows)
            End If
        Catch exp As Exception
            Call AppendSB(String.Concat(Me.Name.ToString, ": UpdateDatasource"))
            Call AppendSB(String.Concat("Message: ", exp.Message))
            Call AppendSB(String.Concat("Stack: ", exp.StackTrace))
            Call LogGSB()
            Throw exp
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub

    Public Sub FillDataSet(ByVal dataSet As DS_tbl_DB_PARAMETERS)
        ' Constraints are off while the adapter fills the dataset. Turning them back on in Finally
        ' raises a ConstraintException if the loaded rows break a constraint.
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            Me.DA_tbl_DB_PARAMETERS.Fill(dataSet)
        Catch exp As Exception
            Call AppendSB(String.Concat(Me.Name.ToString, ": FillDataset"))
            Call AppendSB(String.Concat("Message: ", exp.Message))
            Call AppendSB(String.Concat("Stack: ", exp.StackTrace))
            Call LogGSB()
            Throw exp
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Each tick makes the window state follow the shared HelpMinimize flag.
        If HelpMinimize = True Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Normal
            Me.Refresh()

            If ForceConfigWiz = True Then
                ' The timer is stopped first so that later ticks do not show the message box again
                ' while it is open. Environment.Exit then ends the process without going through
                ' this form's Closing handler.
                Timer1.Stop()
                SplashPause = True
                ProcessingPause = True
                MsgBox("The Tow Administrator must be restarted to load any new configuration information.", MsgBoxStyle.OkOnly, "Restart Tow Administrator")
                Environment.Exit(0)
            End If
        End If

    End Sub

    Private Sub chkShowHelp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowHelp.CheckedChanged
        ' Any change to the box also clears SHOW_CONFIG_WIZ, and both values are saved together by
        ' UpdateDataSet.
        DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_CONFIG_WIZ = False
        If chkShowHelp.Checked = False Then
            DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = False
        Else
            DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = True
        End If
        ' The Close button state changes only after a successful save. If UpdateDataSet throws,
        ' the exception leaves this handler and the button stays as it was.
        If UpdateDataSet() = True Then
            If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = True Then
                Me.btnClose.Enabled = True
            Else
                Me.btnClose.Enabled = False
            End If
        End If
    End Sub

    Private Sub TalvetiaHelpSystem_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any close, including one started by btnClose, is cancelled while SHOW_HELP is False in
        ' the in-memory row.
        If DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).SHOW_HELP = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub TalvetiaHelpSystem_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        System.GC.Collect()
    End Sub

End Class
