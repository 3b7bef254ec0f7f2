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
            Template = dir
        End If
        Dim copy As String = NewFolder()
        IO.File.Copy(IO.Path.Combine(Template, "TowAdmin.mde"), IO.Path.Combine(copy, "TowAdmin.mde"))
        TowAdmin.TowAdminGlobal.DBLocation = copy
        ChDir(copy)
        Return copy
    End Function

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
                               For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).ToArray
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
