' Printing and billing through the program's own forms.
Public Class PrintingTests

    ''' <summary>
    ''' The program's assembly; the connection and command types are looked up in it by full name
    ''' and created through Activator rather than referenced directly.
    ''' </summary>
    Private Shared ReadOnly Asm As System.Reflection.Assembly = GetType(TowAdmin.PRINT_VIEW).Assembly

    ' A new database folder for the program's MDE connection; returns an open stand-in connection to it.
    Private Shared Function NewDatabase() As System.Data.Common.DbConnection
        ' A GUID in the folder name gives each call an empty folder of its own, so runs never
        ' share a database.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "taprint" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' These globals are set before SetConnectionString is called, and they stay set for the
        ' print view that the test opens later.
        TowAdmin.TowAdminGlobal.SQL_DatabaseType = "MDE"
        TowAdmin.TowAdminGlobal.DBLocation = dir
        Dim cn = CType(Activator.CreateInstance(Asm.GetType("System.Data.OleDb.OleDbConnection"),
            TowAdmin.TowAdminGlobal.SetConnectionString("MDE", "", "", False)), System.Data.Common.DbConnection)
        cn.Open()
        Return cn
    End Function

    Private Shared Sub Execute(ByVal cn As System.Data.Common.DbConnection, ByVal sql As String)
        ' Runs one statement and returns no result; the command is built from the SQL and the open
        ' connection passed as constructor arguments.
        Dim cmd = CType(Activator.CreateInstance(Asm.GetType("System.Data.OleDb.OleDbCommand"), sql, cn), System.Data.Common.DbCommand)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>A report the print view prints straight to a PDF file lists the records it was given.</summary>
    <Fact>
    Public Sub PrintViewWritesTheReportOfTheSelectedRecords()
        Using cn = NewDatabase()
            ' Only one billing row is inserted, so the report heading should count exactly 1 row;
            ' Using closes the connection before the view opens.
            Execute(cn, "INSERT INTO tbl_BILLING (BILLING_CODE, BILLING_NAME, BILLING_ADDRESS, BILLING_CITY) VALUES ('ACME', 'ACME MOTORS', '12 MAIN ST', 'SALEM')")
        End Using
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "PrintingTests" & Guid.NewGuid.ToString("N") & ".pdf")
        ' These globals choose the data set, report and SELECT that PRINT_VIEW runs; with
        ' PrintPrev False and ExportPDF True, the report goes to the named file instead of a
        ' preview.
        TowAdmin.TowAdminGlobal.PrintDS = "CAMDS"
        TowAdmin.TowAdminGlobal.ReportType = "CR_XI_BILLING_ADDRESS_BOOK"
        TowAdmin.TowAdminGlobal.SQLSelectClause = "SELECT BILLING_CODE, BILLING_NAME, BILLING_ADDRESS, BILLING_CITY FROM tbl_BILLING"
        TowAdmin.TowAdminGlobal.PrintPrev = False
        TowAdmin.TowAdminGlobal.ExportPDF = True
        TowAdmin.TowAdminGlobal.ExportPDFFileName = file
        Try
            Using pv As New TowAdmin.PRINT_VIEW
                pv.ShowDialog()
            End Using
        Finally
            ' ExportPDF is shared state, and resetting it in Finally keeps later code from
            ' exporting even if ShowDialog throws.
            TowAdmin.TowAdminGlobal.ExportPDF = False
        End Try
        Dim pdf As String = IO.File.ReadAllText(file)
        ' The parentheses are escaped as in a PDF string literal, so the heading is matched
        ' exactly as it is written in the content stream.
        Assert.Contains("(== tbl_BILLING: 1 row\(s\)) Tj", pdf)
        Assert.Contains("ACME MOTORS", pdf)
    End Sub

End Class
