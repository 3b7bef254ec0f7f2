' Tests of the database stand-in (stubs/OleDb) used as the program uses it. In this assembly the name
' System.Data.OleDb.OleDbConnection is ambiguous (System.Data.dll has one too), so the stand-in's types are
' taken from TowAdmin.exe by name and used through their System.Data.Common bases.
Public Class DatabaseTests

    ''' <summary>
    ''' The assembly that holds the typed DataSet; the types that Jet and JetType look up by name
    ''' are resolved from it.
    ''' </summary>
    Private Shared ReadOnly Asm As System.Reflection.Assembly = GetType(TowAdmin.DS_IMP_Tow_Info).Assembly

    ''' <summary>
    ''' Makes an instance of the named type in the System.Data.OleDb namespace of Asm. Activator
    ''' picks the constructor that fits the number and types of args. An unknown name makes GetType
    ''' return Nothing, and CreateInstance then throws.
    ''' </summary>
    Private Shared Function Jet(ByVal typeName As String, ParamArray args() As Object) As Object
        Return Activator.CreateInstance(Asm.GetType("System.Data.OleDb." & typeName), args)
    End Function

    ''' <summary>
    ''' Turns a member name such as "VarWChar" into the OleDbType value of that assembly. A name
    ''' that isn't a member throws.
    ''' </summary>
    Private Shared Function JetType(ByVal name As String) As Object
        Return [Enum].Parse(Asm.GetType("System.Data.OleDb.OleDbType"), name)
    End Function

    ' A new database file in a new folder, named the way SetConnectionString names it.
    Private Shared Function NewConnection() As System.Data.Common.DbConnection
        ' A GUID in "N" form gives every call its own folder, so no two tests share a database
        ' file even though the file name is fixed.
        Dim dir As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "tadb" & Guid.NewGuid.ToString("N"))
        System.IO.Directory.CreateDirectory(dir)
        Return CType(Jet("OleDbConnection", "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=" & dir & "\TowAdmin.mde;Mode=ReadWrite;Jet OLEDB:Engine Type=5"), System.Data.Common.DbConnection)
    End Function

    ''' <summary>
    ''' The SQL uses positional ? markers, so the parameters must be passed in the order their
    ''' markers appear.
    ''' </summary>
    Private Shared Function Command(ByVal sql As String, ByVal cn As System.Data.Common.DbConnection, ParamArray parameters() As Object) As System.Data.Common.DbCommand
        Dim cmd As System.Data.Common.DbCommand = CType(Jet("OleDbCommand", sql, cn), System.Data.Common.DbCommand)
        cmd.Parameters.AddRange(parameters)
        Return cmd
    End Function

    <Fact>
    Public Sub TypedDataSetFillAndUpdateRoundTrip()
        Dim cn As System.Data.Common.DbConnection = NewConnection()
        ' The first result of Fill is named "Table", so this mapping makes Fill and
        ' Update(DataSet) use the typed tbl_IMPOUNDS table rather than a new table called "Table".
        Dim da As System.Data.Common.DbDataAdapter = CType(Jet("OleDbDataAdapter"), System.Data.Common.DbDataAdapter)
        da.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_IMPOUNDS")})
        da.SelectCommand = Command("SELECT INVOICE_NUMBER, IMPOUND_START, AGENCY_HOURLY_RATE, PRIVATE_TOW, TAX_RATE FROM tbl_IMPOUNDS WHERE (INVOICE_NUMBER = ?)", cn)
        ' Each parameter takes its value from the column named last. The five parameters follow
        ' the five VALUES markers in order.
        da.InsertCommand = Command("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, IMPOUND_START, AGENCY_HOURLY_RATE, PRIVATE_TOW, TAX_RATE) VALUES (?, ?, ?, ?, ?)", cn,
            Jet("OleDbParameter", "INVOICE_NUMBER", JetType("VarWChar"), 50, "INVOICE_NUMBER"),
            Jet("OleDbParameter", "IMPOUND_START", JetType("DBTimeStamp"), 0, "IMPOUND_START"),
            Jet("OleDbParameter", "AGENCY_HOURLY_RATE", JetType("Currency"), 0, "AGENCY_HOURLY_RATE"),
            Jet("OleDbParameter", "PRIVATE_TOW", JetType("Boolean"), 2, "PRIVATE_TOW"),
            Jet("OleDbParameter", "TAX_RATE", JetType("Single"), 0, "TAX_RATE"))
        ' The key parameter reads DataRowVersion.Original, so the WHERE clause matches the key as
        ' it was filled even if the row's key was edited.
        da.UpdateCommand = Command("UPDATE tbl_IMPOUNDS SET PRIVATE_TOW = ?, TAX_RATE = ? WHERE (INVOICE_NUMBER = ?)", cn,
            Jet("OleDbParameter", "PRIVATE_TOW", JetType("Boolean"), 2, "PRIVATE_TOW"),
            Jet("OleDbParameter", "TAX_RATE", JetType("Single"), 0, "TAX_RATE"),
            Jet("OleDbParameter", "Original_INVOICE_NUMBER", JetType("VarWChar"), 50, ParameterDirection.Input, False, CByte(0), CByte(0), "INVOICE_NUMBER", DataRowVersion.Original, Nothing))

        Dim ds As New TowAdmin.DS_IMP_Tow_Info
        Dim row As DataRow = ds.Tables("tbl_IMPOUNDS").NewRow
        row("INVOICE_NUMBER") = "INV-1"
        row("IMPOUND_START") = #1/5/2024 2:05:00 PM#
        row("AGENCY_HOURLY_RATE") = 12.5D
        row("PRIVATE_TOW") = True
        row("TAX_RATE") = 8.25F
        ds.Tables("tbl_IMPOUNDS").Rows.Add(row)
        ' The new row is in the Added state, so Update runs only the InsertCommand. Afterwards the
        ' row is accepted as Unchanged.
        da.Update(ds)

        ' Text compares without case, as in Jet; the values come back as the DataSet's column types.
        Dim back As New TowAdmin.DS_IMP_Tow_Info
        ' The SelectCommand was built with no parameters. Its single ? needs one before Fill can
        ' run.
        da.SelectCommand.Parameters.Add(Jet("OleDbParameter", "INVOICE_NUMBER", JetType("VarWChar"), 50, "INVOICE_NUMBER"))
        da.SelectCommand.Parameters(0).Value = "inv-1"
        da.Fill(back)
        Dim rows As DataRowCollection = back.Tables("tbl_IMPOUNDS").Rows
        ' Assert.Equal compares boxed values with Equals. So 12.5D passes only if the column gives
        ' back a Decimal, and 8.25F only if it gives back a Single.
        Assert.Equal(1, rows.Count)
        Assert.Equal(#1/5/2024 2:05:00 PM#, rows(0)("IMPOUND_START"))
        Assert.Equal(12.5D, rows(0)("AGENCY_HOURLY_RATE"))
        Assert.Equal(True, rows(0)("PRIVATE_TOW"))
        Assert.Equal(8.25F, rows(0)("TAX_RATE"))

        ' Fill left the row Unchanged, so these edits mark it Modified, and the next Update runs
        ' only the UpdateCommand.
        rows(0)("PRIVATE_TOW") = False
        rows(0)("TAX_RATE") = 7.5F
        da.Update(back)
        back.Clear()
        ' Clear empties the same table that the rows variable points at, so after the refill
        ' rows(0) is the freshly read row.
        da.Fill(back)
        Assert.Equal(False, rows(0)("PRIVATE_TOW"))
        Assert.Equal(7.5F, rows(0)("TAX_RATE"))

        ' A second row with the same key (in other case) fails with the Jet text that the code tests.
        Dim again As New TowAdmin.DS_IMP_Tow_Info
        ' A new DataSet makes this row Added again, so Update tries an INSERT. Its other columns
        ' are left as DBNull.
        Dim twin As DataRow = again.Tables("tbl_IMPOUNDS").NewRow
        twin("INVOICE_NUMBER") = "inv-1"
        again.Tables("tbl_IMPOUNDS").Rows.Add(twin)
        Dim dup As Exception = Assert.ThrowsAny(Of Exception)(Sub() da.Update(again))
        Assert.True(dup.Message Like "*primary key*", dup.Message)
        ' The adapter opened the connection it found closed and closed it again, even though the
        ' insert failed.
        Assert.Equal(ConnectionState.Closed, cn.State)
    End Sub

    <Fact>
    Public Sub JetDialectDatesBooleansKeysAndViews()
        Dim cn As System.Data.Common.DbConnection = NewConnection()
        ' Commands run directly need an open connection; unlike the adapter, they don't open one
        ' themselves.
        cn.Open()
        Command("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, IMPOUND_START, PRIVATE_TOW) VALUES ('A', #1/5/2024#, TRUE)", cn).ExecuteNonQuery()
        Command("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER, IMPOUND_START, PRIVATE_TOW) VALUES ('B', #" & #2/1/2024 3:00:00 PM# & "#, FALSE)", cn).ExecuteNonQuery()
        ' Builds sortable text from the date: the year padded to four digits, then the month and
        ' day padded to two, joined with &. Text ranges and equality can then be tested on it.
        Dim key As String = "(FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#'))"
        Assert.Equal(1L, CLng(Command("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE " & key & " BETWEEN '20240101' AND '20240131'", cn).ExecuteScalar()))
        ' Here the text key is compared with a number literal rather than quoted text; the
        ' assertion expects exactly one row to match.
        Assert.Equal(1L, CLng(Command("SELECT COUNT(*) FROM tbl_IMPOUNDS WHERE " & key & " = 20240201", cn).ExecuteScalar()))
        ' ExecuteScalar returns the first column of the first row, so one matching row per query
        ' is expected.
        Assert.Equal("A", Command("SELECT INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE PRIVATE_TOW = TRUE AND IMPOUND_START < #1/2/2025#", cn).ExecuteScalar())
        Assert.Equal("B", Command("SELECT INVOICE_NUMBER FROM tbl_IMPOUNDS WHERE PRIVATE_TOW = FALSE AND IMPOUND_START > #2/1/2024 2:59:00 PM#", cn).ExecuteScalar())

        ' CDBL of a text that is no number fails as in Jet (the new-invoice forms test for it).
        Dim mismatch As Exception = Assert.ThrowsAny(Of Exception)(Sub() Command("SELECT MAX(CDBL(INVOICE_NUMBER)) AS max_INVOICE_NUMBER FROM tbl_IMPOUNDS", cn).ExecuteScalar())
        Assert.True(mismatch.Message Like "*Data type mismatch*", mismatch.Message)

        ' The program's view text (SplashScreen.17 CreateViews) with its reused aliases, and a Jet ALTER COLUMN.
        Command("INSERT INTO tbl_CHARGES_IMPOUND (INVOICE_NUMBER, CHARGE_BASE_RATE, CHARGE_QTY, CHARGE_TAX_RATE) VALUES ('A', 100, 2, 10)", cn).ExecuteNonQuery()
        ' TOTAL_ALL adds two aliases defined earlier in the same SELECT, TOTAL_CHARGE and
        ' TOTAL_TAX.
        Command("CREATE VIEW qry_CHARGES_IMPOUND_TOTAL AS SELECT tbl_CHARGES_IMPOUND.CHARGE_ID, tbl_CHARGES_IMPOUND.INVOICE_NUMBER, tbl_CHARGES_IMPOUND.CHARGE_DESCRIPTION, tbl_CHARGES_IMPOUND.CHARGE_BASE_RATE, tbl_CHARGES_IMPOUND.CHARGE_QTY, tbl_CHARGES_IMPOUND.CHARGE_TAX_RATE, [CHARGE_BASE_RATE]*[CHARGE_QTY] AS TOTAL_CHARGE, [CHARGE_BASE_RATE]*[CHARGE_QTY]*(([CHARGE_TAX_RATE]/100)) AS TOTAL_TAX, [TOTAL_CHARGE]+[TOTAL_TAX] AS TOTAL_ALL FROM tbl_CHARGES_IMPOUND;", cn).ExecuteNonQuery()
        ' 100 * 2 gives 200, the tax is 200 * (10 / 100) = 20, and the total is 220. The
        ' lower-case 'a' still finds invoice 'A'.
        Assert.Equal(220.0, CDbl(Command("SELECT TOTAL_ALL FROM qry_CHARGES_IMPOUND_TOTAL WHERE INVOICE_NUMBER = 'a'", cn).ExecuteScalar()))
        ' The doubled quotes in VB leave DEFAULT "." in the SQL.
        Command("ALTER TABLE tbl_IMPOUNDS ALTER COLUMN COMMENTS TEXT(255) DEFAULT "".""", cn).ExecuteNonQuery()
        ' COMMENTS isn't given, so the new default fills it.
        Command("INSERT INTO tbl_IMPOUNDS (INVOICE_NUMBER) VALUES ('C')", cn).ExecuteNonQuery()
        Assert.Equal(".", Command("SELECT COMMENTS FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = 'C'", cn).ExecuteScalar())
        cn.Close()
    End Sub

    <Fact>
    Public Sub ViewColumnsNamedAsJetNamesThem()
        Dim cn As System.Data.Common.DbConnection = NewConnection()
        cn.Open()
        Command("INSERT INTO tbl_COMPANY_INFO (COMPANY_NAME, BASE_RATE, TAX_RATE) VALUES ('Co', 50, 8)", cn).ExecuteNonQuery()
        ' COMPANY_NAME 'Co' links this transport to the company row in the LEFT JOIN below.
        Command("INSERT INTO tbl_TRANSPORTS (INVOICE_NUMBER, COMPANY_NAME, BASE_RATE, TAX_RATE) VALUES ('T1', 'Co', 120, 10)", cn).ExecuteNonQuery()
        ' Parts of the program's qry_TRANSPORT / qry_TRANSPORT_INFO_CALC / qry_TRANSPORT_PRINT_DATA (SplashScreen.17).
        Command("CREATE VIEW qry_TRANSPORT AS SELECT tbl_TRANSPORTS.INVOICE_NUMBER, tbl_TRANSPORTS.TAX_RATE, tbl_TRANSPORTS.BASE_RATE FROM tbl_TRANSPORTS", cn).ExecuteNonQuery()
        ' 120 + 120 * (10 / 100) gives 132, the COMBINED_CHARGES that is asserted below.
        Command("CREATE VIEW qry_TRANSPORT_INFO_CALC AS SELECT qry_TRANSPORT.INVOICE_NUMBER, [tbl_TRANSPORTS.BASE_RATE]+([tbl_TRANSPORTS.BASE_RATE]*([tbl_TRANSPORTS.TAX_RATE]/100)) AS COMBINED_CHARGES FROM qry_TRANSPORT", cn).ExecuteNonQuery()
        ' TAX_RATE and BASE_RATE each appear twice with no alias, so the view has to tell the
        ' pairs apart by table-qualified names.
        Command("CREATE VIEW qry_TRANSPORT_PRINT_DATA AS SELECT tbl_TRANSPORTS.INVOICE_NUMBER, tbl_TRANSPORTS.TAX_RATE, tbl_TRANSPORTS.BASE_RATE, ([tbl_TRANSPORTS.BASE_RATE]*([tbl_TRANSPORTS.TAX_RATE]/100)) AS TAX, tbl_COMPANY_INFO.TAX_RATE, tbl_COMPANY_INFO.BASE_RATE FROM tbl_TRANSPORTS LEFT JOIN tbl_COMPANY_INFO ON tbl_TRANSPORTS.COMPANY_NAME = tbl_COMPANY_INFO.COMPANY_NAME", cn).ExecuteNonQuery()
        Assert.Equal(132.0, CDbl(Command("SELECT COMBINED_CHARGES FROM qry_TRANSPORT_INFO_CALC", cn).ExecuteScalar()))
        ' MainWindow.70 OverDueSTDInvoices and TowAdminGlobal.10 FieldList_qry_TRANSPORT_PRINT_DATA.
        Using r As System.Data.Common.DbDataReader = Command("SELECT qry_TRANSPORT_PRINT_DATA.[tbl_COMPANY_INFO.BASE_RATE], qry_TRANSPORT_PRINT_DATA.[tbl_TRANSPORTS.BASE_RATE], TAX, [tbl_COMPANY_INFO.TAX_RATE] AS COMPANY_TAX_RATE FROM qry_TRANSPORT_PRINT_DATA", cn).ExecuteReader()
            ' The LEFT JOIN yields exactly one row, for transport T1.
            Assert.True(r.Read())
            ' The unaliased duplicate column is named with its table prefix, and the query reaches
            ' it as one bracketed name.
            Assert.Equal("tbl_COMPANY_INFO.BASE_RATE", r.GetName(0))
            Assert.Equal(50.0, CDbl(r(0)))
            Assert.Equal(120.0, CDbl(r(1)))
            ' TAX is 120 * (10 / 100) = 12; column 3 is the company's rate of 8.
            Assert.Equal(12.0, CDbl(r(2)))
            Assert.Equal(8.0, CDbl(r(3)))
        End Using
        cn.Close()
    End Sub

End Class
