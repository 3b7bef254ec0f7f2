' Shared by the test classes: a database built once per test run by the program's own upgrade of a new file
' (the splash screen's UpdateTables: CreateTables, the upgrade steps, CreateViews) and copied into a new folder
' for each test; and a runner of a form's methods that answers the message boxes they show.
Public Module TestDatabase

    Private Template As String
    Public Messages As New List(Of String)

    Public Function NewFolder() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ta" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' Points the program (MDE in DBLocation, or USELOCAL in the current folder) at a new folder holding a copy
    ' of the upgraded database; returns the folder.
    Public Function NewDatabase() As String
        LocalServices()
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.gvUseArchive = False
        TowAdmin.TowAdminData.GlobalInitialize_tbl_SECLOG()
        If Template Is Nothing Then
            Dim dir As String = NewFolder()
            TowAdmin.TowAdminGlobal.DBLocation = dir
            Using s As New TowAdmin.SplashScreen
                If s.OleDbConnection1 Is Nothing Then Run(s, "InitializeComponent")
                s.OleDbConnection1.ConnectionString = Connection()
                s.ProgressBar1.Maximum = 100000
                ' As when the program closes: the unknown-version prompt is not shown.
                TowAdmin.TowAdminGlobal.TAClosing = True
                Run(s, "UpdateTables", False, False, "0")
                TowAdmin.TowAdminGlobal.TAClosing = False
            End Using
            ' Without the new install's parameters row (a test adds the row it needs), so the start shows neither the
            ' licence agreement nor the configuration wizard (StartTests goes through both).
            Query("DELETE FROM tbl_DB_PARAMETERS")
            Template = dir
        End If
        Dim copy As String = NewFolder()
        IO.File.Copy(IO.Path.Combine(Template, "TowAdmin.mde"), IO.Path.Combine(copy, "TowAdmin.mde"))
        TowAdmin.TowAdminGlobal.DBLocation = copy
        ChDir(copy)
        Return copy
    End Function

    ' Starts the program as README does (MDIRoot, whose main window loads a copy of the upgraded database) and
    ' returns the main window. The test begins behind the licence check (../shared/DESIGN.md): a new database
    ' holds no key, so the copy is locked down; the test sets NotExpired and every right, reopens the controls
    ' that the lockdown turned off by the highest security level, and enables the menus.
    Public Function StartProgram() As TowAdmin.MainWindow
        NewDatabase()
        NewProcess()
        Dim root As New TowAdmin.MDIRoot
        root.Show()
        Dim w As TowAdmin.MainWindow = CType(root.MdiChildren(0), TowAdmin.MainWindow)
        TowAdmin.TowAdminGlobal.NotExpired = True
        TowAdmin.TowAdminGlobal.SecCredVerified = True
        For Each f As Reflection.FieldInfo In GetType(TowAdmin.TowAdminGlobal).GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If f.Name.StartsWith("Security_") AndAlso f.FieldType Is GetType(Boolean) Then f.SetValue(Nothing, f.Name <> "Security_Activate")
        Next
        TowAdmin.TowAdminGlobal.Security_Level = 9
        Run(w, "AdvSecurityDisable")
        ' The splash closes on its next tick once the main window has loaded.
        Do
            Try
                If Not Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.SplashScreen).Any Then Exit Do
            Catch ex As InvalidOperationException ' a form of another thread came or went meanwhile
            End Try
            Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Dim items As New Stack(Of Windows.Forms.MenuItem)(w.Menu.MenuItems.Cast(Of Windows.Forms.MenuItem))
        While items.Count > 0
            Dim i As Windows.Forms.MenuItem = items.Pop()
            i.Enabled = True
            For Each d As Windows.Forms.MenuItem In i.MenuItems
                items.Push(d)
            Next
        End While
        w.MAINlblNewImpound.Enabled = True : w.MAINlblNewTransport.Enabled = True : w.MAINlblNewDispatch.Enabled = True
        w.IMPbtnDelete.Enabled = True : w.TRNbtnDelete.Enabled = True : w.DSPbtnDelete.Enabled = True
        Return w
    End Function

    ' The main window's flags as a new process has them, should a test start the program twice.
    Public Sub NewProcess()
        TowAdmin.TowAdminGlobal.MainWindowLoading = True
        TowAdmin.TowAdminGlobal.IMPFirstLoad = False : TowAdmin.TowAdminGlobal.TRNFirstLoad = False
    End Sub

    ' Once a form of that type shows (a dialog that a click opens), runs act on it, once.
    Public Sub WhenShown(ByVal typeName As String, ByVal act As Action(Of Windows.Forms.Form))
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim f As Windows.Forms.Form = OpenForms().FirstOrDefault(Function(x) x.GetType.Name = typeName AndAlso x.Visible)
                               If f IsNot Nothing Then
                                   t.Stop()
                                   act(f)
                               End If
                           End Sub
        t.Start()
    End Sub

    ' WhenShown once the form's Load has ended: under Mono a dialog is visible during its Load, and a message
    ' box or dialog there runs the timers inside the Load.
    Public Sub WhenLoaded(ByVal typeName As String, ByVal act As Action(Of Windows.Forms.Form))
        WhenShown(typeName, Sub(f)
                                If New Diagnostics.StackTrace().GetFrames().Any(Function(x) x.GetMethod.Name = "OnLoad") Then WhenLoaded(typeName, act) Else act(f)
                            End Sub)
    End Sub

    ' The open forms, taken again when a form of another thread came or went meanwhile.
    Public Function OpenForms() As Windows.Forms.Form()
        Do
            Try
                Return Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).ToArray
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Function

    ' Runs SQL on the test's database through the program's own OleDb (the stand-in in TowAdmin.exe, whose
    ' names clash with System.Data's); a SELECT returns its rows.
    Public Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Dim t As New DataTable
        Using cn As Common.DbConnection = CType(Activator.CreateInstance(GetType(TowAdmin.MainWindow).Assembly.GetType("System.Data.OleDb.OleDbConnection"), Connection()), Common.DbConnection)
            cn.Open()
            Dim cmd As Common.DbCommand = cn.CreateCommand()
            cmd.CommandText = sql
            For Each v As Object In values
                Dim p As Common.DbParameter = cmd.CreateParameter()
                p.Value = v
                cmd.Parameters.Add(p)
            Next
            If sql.StartsWith("SELECT") Then t.Load(cmd.ExecuteReader()) Else cmd.ExecuteNonQuery()
        End Using
        Return t
    End Function

    ' Adds a row as the program's forms write one, every column filled ("." for text, 0, the null date 1/1/1901,
    ' False), then the values named in pairs (column, value, column, value ...); counters are left to the table.
    Public Sub AddRow(ByVal table As String, ParamArray pairs() As Object)
        Dim values As New Dictionary(Of String, Object)
        For Each c As DataColumn In Query("SELECT * FROM " & table & " WHERE 1 = 0").Columns
            If c.ColumnName <> "ID" Then values(c.ColumnName) = If(c.DataType Is GetType(String), ".", If(c.DataType Is GetType(Date), CObj(#1/1/1901#), If(c.DataType Is GetType(Boolean), CObj(False), CObj(0))))
        Next
        For i As Integer = 0 To pairs.Length - 1 Step 2
            values(CStr(pairs(i))) = pairs(i + 1)
        Next
        Query("INSERT INTO " & table & " (" & String.Join(", ", values.Keys) & ") VALUES (" & String.Join(", ", values.Keys.Select(Function(k) "?")) & ")", values.Values.ToArray)
    End Sub

    ' Answers the next InputBox (a plain Form under Mono) with the text given.
    Public Sub Answer(ByVal text As String)
        WhenShown("Form", Sub(f)
                              f.Controls.OfType(Of Windows.Forms.TextBox).First.Text = text
                              CType(f.AcceptButton, Windows.Forms.Button).PerformClick()
                          End Sub)
    End Sub

    ' Puts the licence agreement that the build ships (stubs/LicenceAgreement.pdf) in the current folder's TAFiles,
    ' as beside the program.
    Public Sub Agreement()
        IO.Directory.CreateDirectory("TAFiles")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TAFiles", "TALVETIA_End_User_License_Agreement_1909.pdf"), "TAFiles/TALVETIA_End_User_License_Agreement_1909.pdf", True)
    End Sub

    ' Starts the service stand-ins (stubs/services.sh) when they are not running yet.
    Public Sub StartServices()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(dir, "stubs", "services.sh"))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Using p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("bash", IO.Path.Combine(dir, "stubs", "services.sh")) With {.UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ' The test host reads no TowAdmin.exe.config: the service settings that src/App.config points at this machine.
    Public Sub LocalServices()
        TowAdmin.TowAdminGlobal_NoObfuscate.restUriAddress = "127.0.0.1:51972"
        TowAdmin.My.MySettings.Default("TowAdmin_com_ellatro_AlletixOrderService_AlletixOrderServices") = "http://127.0.0.1:51972/DLOrderService/AlletixOrderService.asmx"
    End Sub

    Public Function Connection() As String
        Return TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", False)
    End Function

    ' Runs a method of a form (a handler without arguments gets sender and e) while a timer answers each
    ' message box with OK and keeps its text in Messages.
    Public Function Run(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim all = target.GetType.GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Where(Function(x) x.Name = name)
        Dim m As Reflection.MethodInfo = If(all.FirstOrDefault(Function(x) x.GetParameters.Length = args.Length), all.First)
        If args.Length = 0 AndAlso m.GetParameters.Length = 2 Then args = {target, EventArgs.Empty}
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Windows.Forms.Form In OpenForms()
                                   If f.GetType.Name.Contains("MessageBox") Then
                                       Messages.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Windows.Forms.Control).Select(Function(c) c.Text)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Return m.Invoke(target, args)
        Finally
            t.Stop()
        End Try
    End Function

End Module
