' Every class whose designer reads its resources (ComponentResourceManager) is made with the program started,
' and each key that its source reads gives a value: an image or string from its resources, or a command text.
Public Class ResourceTests

    ''' <summary>
    ''' This is a field so that Make, invoked through Run, can hand the instance it builds back to
    ''' the loop.
    ''' </summary>
    Private Made As Object

    Private Sub Make(ByVal t As Type)
        ' Calls the first public constructor with "" for each String parameter and a default
        ' instance for every other parameter type; a type with no public constructor throws at the
        ' index, and the loop records that as a fault.
        Made = t.GetConstructors()(0).Invoke(t.GetConstructors()(0).GetParameters.Select(Function(p) If(p.ParameterType Is GetType(String), "", Activator.CreateInstance(p.ParameterType))).ToArray)
    End Sub

    <Fact>
    Public Sub EveryFormOpensWithTheResourcesItReads()
        Dim w As TowAdmin.MainWindow = StartProgram()
        ' The source folder is found five levels above the folder of the test assembly.
        Dim src As String = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(ResourceTests).Assembly.CodeBase).LocalPath), "../../../../../src")
        Dim keys As New Dictionary(Of String, List(Of String))
        For Each f As String In IO.Directory.GetFiles(src, "*.vb", IO.SearchOption.AllDirectories)
            Dim s As String = IO.File.ReadAllText(f)
            ' Only the first ComponentResourceManager(GetType(X)) in a file names its class, and
            ' files without one are skipped; keys from several files of one class are merged under
            ' that class name.
            Dim c As String = Text.RegularExpressions.Regex.Match(s, "ResourceManager\(GetType\((\w+)\)\)").Groups(1).Value
            If c = "" Then Continue For
            If Not keys.ContainsKey(c) Then keys(c) = New List(Of String)
            keys(c).AddRange(Text.RegularExpressions.Regex.Matches(s, "resources\.Get\w+\(""([^""]+)""").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value))
        Next
        Dim faults As New List(Of String)
        For Each c As String In keys.Keys
            ' MainWindow and MDIRoot are taken from the running program instead of being made
            ' anew, and they are not disposed afterwards.
            Dim t As Type = GetType(TowAdmin.MainWindow).Assembly.GetType("TowAdmin." & c)
            Made = If(t Is GetType(TowAdmin.MainWindow), w, If(t Is GetType(TowAdmin.MDIRoot), w.MdiParent, Nothing))
            Try
                If Made Is Nothing Then Run(Me, "Make", t)
            Catch ex As Exception
                faults.Add(c & ": " & ex.GetBaseException.GetType.Name & " " & ex.GetBaseException.Message)
                Continue For
            End Try
            Dim rm As New System.ComponentModel.ComponentResourceManager(t)
            For Each k As String In keys(c)
                Dim m As Reflection.PropertyInfo = t.GetProperty(k.Split("."c)(0), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
                ' A key ending in ".CommandText" is read from the CommandText of the member named
                ' before the dot on the made instance; any other key is looked up in the class's
                ' resources; a Nothing result counts as a fault.
                If If(k.EndsWith(".CommandText"), m.GetValue(Made).CommandText, rm.GetObject(k)) Is Nothing Then faults.Add(c & ": " & k)
            Next
            If Not TypeOf Made Is TowAdmin.MainWindow AndAlso Not TypeOf Made Is TowAdmin.MDIRoot Then Made.Dispose()
        Next
        w.MdiParent.Close()
        ' This guards against a wrong source path, which would find no files and would otherwise
        ' pass with no faults.
        Assert.NotEmpty(keys)
        Assert.Empty(faults)
    End Sub

End Class
