' Liens and state forms (J21-J26), each job run from the main window on an impound of the test's own.
Public Class LienJobTests

    ' An impound as the program keeps one: every column of tbl_IMPOUNDS set (text "", numbers 0, dates
    ' 1/1/1901, flags False, as NULLCleanup leaves them), then the values given.
    Private Shared Sub NewImpound(ByVal invoice As String, ParamArray values() As Object)
        Using c As Object = Db()
            Dim t As New DataTable
            Dim cmd As Object = c.CreateCommand()
            cmd.CommandText = "SELECT * FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ''"
            t.Load(cmd.ExecuteReader())
            Dim r As DataRow = t.NewRow
            For Each col As DataColumn In t.Columns
                r(col) = If(col.DataType Is GetType(String), "", If(col.DataType Is GetType(Date), CObj(#1/1/1901#), If(col.DataType Is GetType(Boolean), CObj(False), CObj(0))))
            Next
            r("INVOICE_NUMBER") = invoice
            r("IMPOUND_START") = Today.AddDays(-30)
            For i As Integer = 0 To values.Length - 1 Step 2
                r(values(i)) = values(i + 1)
            Next
            Dim cols = t.Columns.Cast(Of DataColumn)
            cmd = c.CreateCommand()
            cmd.CommandText = "INSERT INTO tbl_IMPOUNDS (" & String.Join(", ", cols.Select(Function(x) x.ColumnName)) & ") VALUES (" & String.Join(", ", cols.Select(Function(x) "?")) & ")"
            For Each col As DataColumn In cols
                cmd.Parameters.AddWithValue(col.ColumnName, r(col))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' An open connection of the program's OleDb (this project sees two OleDb namespaces: the framework's and the
    ' program's stand-in).
    Private Shared Function Db() As IDisposable
        Dim c As Object = Activator.CreateInstance(GetType(TowAdmin.MainWindow).Assembly.GetType("System.Data.OleDb.OleDbConnection"), Connection())
        c.Open()
        Return c
    End Function

    Private Shared Function Scalar(ByVal sql As String, ParamArray args() As Object) As Object
        Using c As Object = Db()
            Dim cmd As Object = c.CreateCommand()
            cmd.CommandText = sql
            For Each a As Object In args
                cmd.Parameters.AddWithValue("p", a)
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' DEBUG
    Private Shared Sub Dbg(ByVal a As Action)
        Try
            a()
        Catch ex As Exception
            Dim f As String = IO.Path.Combine(CurDir(), "EventLog.txt")
            Throw New Exception(ex.ToString & vbLf & "MESSAGES: " & String.Join(vbLf, Messages) & vbLf & "LOG: " & If(IO.File.Exists(f), IO.File.ReadAllText(f), ""))
        End Try
    End Sub

    Private Shared Function Start(ByVal state As String) As TowAdmin.MainWindow
        Dim w As TowAdmin.MainWindow = StartProgram()
        TowAdmin.TowAdminWA.StateName = state
        Messages.Clear()
        Return w
    End Function

    ' J21: the Lien Management Console loads the inventory, and a bulk update sets the auction date of the
    ' impound checked.
    <Fact>
    Public Sub LienConsoleSetsTheAuctionDateOfTheImpoundsChecked()
        Dbg(Sub()
        Dim w As TowAdmin.MainWindow = Start("CA")
        NewImpound("L21", "VEHICLE_LICENSE_NUMBER", "7ABC123", "VEHICLE_MAKE", "FORD")
        Run(w.mnuLienManagement, "PerformClick")
        Dim lm As TowAdmin.LienManagement = Windows.Forms.Application.OpenForms.OfType(Of TowAdmin.LienManagement).Single
        Run(lm.INVbtnLoad, "PerformClick")
        Messages.Add(String.Format("vis {0} en {1} cs {2} items {3} count {4}", lm.Visible, lm.INVbtnLoad.Enabled, lm.INVbtnLoad.CanSelect, lm.INVlvwImpoundList.Items.Count, lm.INVlblCount.Text))
        Dim item As Windows.Forms.ListViewItem = lm.INVlvwImpoundList.Items.Cast(Of Windows.Forms.ListViewItem).Single(Function(x) x.SubItems(1).Text = "L21")
        item.Checked = True
        lm.INVcboBUList.Text = "Auction Date"
        lm.INVdtpBUUpdate.Value = #3/10/2027#
        Run(lm.INVbtnBUExecute, "PerformClick")
        Assert.Equal(#3/10/2027#, CDate(Scalar("SELECT AUCTION_DATE FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?", "L21")).Date)
        lm.Close()
        w.MdiParent.Close()
        End Sub)
    End Sub

End Class
