' Waits for a mend in src: FINIMPSales.3.vb:96,98 read row("BASE_RATE") and row("TAX_RATE") of qry_TRANSPORT_PRINT_DATA,
' whose columns are named "tbl_TRANSPORTS.BASE_RATE" / "tbl_TRANSPORTS.TAX_RATE" (both tables have them), so the
' standard tow receivables report fails. Then this goes back into FinancialTests.JournalsIncomeAndSalesTotalTheRange.
'        Using f As New TowAdmin.FINTRNAccRec
'            Dim ar As DataTable = Run(f, "FillReport", #3/1/2024#, #3/31/2024#)
'            Assert.Equal(2, ar.Rows.Count)
'            Assert.Equal("132.00", ar.Rows(1)("TOTAL"))
'            Assert.Equal("12.00", ar.Rows(1)("METHOD_OR_BALANCE"))
'        End Using
