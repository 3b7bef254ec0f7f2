' Holds the file names of the state PDF form templates and the shared OleDb objects for the
' security-log and ZIP-code tables. GConnInit must run before GlobalInitialize_tbl_SECLOG, because
' the adapter binds to whatever connection object GConn holds at that moment. GlobalAdd_tbl_SECLOG
' then adds rows only to the in-memory GDS_tbl_SECLOG, which is Nothing until that initializer has
' run. GlobalLoad_tbl_ZIP is independent: it builds its own connection, fills GDS_tbl_ZIP, and
' falls back to a single hard-coded row if loading fails.
Imports System.Data.OleDb

Module TowAdminData

	'All name assigned to Report (CA) PDFs REG's
	Friend CA_REG168 As String = "PDF_CA_REG168_R0119.pdf"
	Friend CA_REG168_LB As String = "PDF_CA_REG168_R0119_LB.pdf"
	Friend CA_REG168A As String = "PDF_CA_REG168A_R0119.pdf"
	Friend CA_REG256 As String = "PDF_CA_REG256_R0808.pdf"
	Friend CA_REG280 As String = "PDF_CA_REG280_R0119.pdf"
	Friend CA_REG656 As String = "PDF_CA_REG656_R0119.pdf"
	Friend CA_REG659 As String = "PDF_CA_REG659_R0119.pdf"
	Friend CA_REG668 As String = "PDF_CA_REG668_R0119.pdf"
	Friend CA_REG684 As String = "PDF_CA_REG684_R0119.pdf"
	Friend CA_REG686 As String = "PDF_CA_REG686_R0119.pdf"

	'All name assigned to Report (WA) PDFs REG's
	Friend WA_DLR420550 As String = "PDF_WA_DLR420550_R1118.pdf"
	''' <summary>
	''' Resolves to the same file name as WA_DLR420550, so both fields open the same template.
	''' </summary>
	Friend WA_DLR420550_v2 As String = "PDF_WA_DLR420550_R1118.pdf"
	Friend WA_DLR430078 As String = "PDF_WA_DLR430078_R113.pdf"
	Friend WA_DLR430503 As String = "PDF_WA_DLR430503_R1114.pdf"	                       'Vehicle Impound Form
	Friend WA_DLR430504 As String = "PDF_WA_DLR430504_R0816.pdf"                 'Total loss form
	Friend WA_DLR430505 As String = "PDF_WA_DLR430505_R0719.pdf"	                       '1 Per Vehicle	(Damage Report I. And Release Of Liability)
	Friend WA_DLR430506 As String = "PDF_WA_DLR430506_R0815_v2.pdf"	                       'For Combined (Light/Heavy) (Certification Of Safety Inspect Of Motor Vehicles)
	Friend WA_DLR430508 As String = "PDF_WA_DLR430508_R0719.pdf"	                       'Custodial Inventory	(Non-IVHR Shopping Cart)
	Friend WA_DLR430508_v2 As String = "PDF_WA_DLR430508_R0719_v2.pdf"	                   'Custodial Inventory v2 (IVHR Impound)
	Friend WA_DLR430509 As String = "PDF_WA_DLR430509_R0819.pdf"	                       'Damage Report	I (Stolen Vehicle Report Form uses this doc as well)
	Friend WA_DLR430510 As String = "PDF_WA_DLR430510_R0719.pdf"	                       'Tow Clause	Agreement	I
	Friend WA_DLR430531 As String = "PDF_WA_DLR430531_R0814.pdf"	                       'Outdoor Lighting Pre-Inspect Request
	Friend WA_DLR430539 As String = "PDF_WA_DLR430539_R0717.pdf"
	Friend WA_TD420040 As String = "PDF_WA_TD420040_R0318.pdf"                   ' WSP Pre-Tow Notice (Sign)
	Friend WA_CO_KING_IVHR As String = "PDF_WA_CO_KING_IVHR_R0326.pdf"           ' IVHR King County

	''' <summary>
	''' Shared main connection; it is created by GConnInit and referenced by the SECLOG select
	''' command.
	''' </summary>
	Friend GConn As OleDbConnection
	Friend GDA_tbl_SECLOG As OleDbDataAdapter
	Friend GDS_tbl_SECLOG As DS_tbl_SECLOG

	''' <summary>
	''' Kept apart from GConn because its connection string is fixed in GlobalLoad_tbl_ZIP rather
	''' than taken from SetConnectionString.
	''' </summary>
	Friend GConnZIP As OleDbConnection
	Friend GDA_tbl_ZIP As OleDbDataAdapter
	Friend GDS_tbl_ZIP As DS_tbl_ZIP

	Friend Sub GConnInit()

		' Each call replaces GConn with a new unopened object, and any adapter already bound keeps
		' the old one, so call this before GlobalInitialize_tbl_SECLOG.
		GConn = New OleDbConnection
		GConn.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

	End Sub
	Friend Sub GlobalInitialize_tbl_SECLOG()

		'Instantiate Global Datasource objects.
		GDA_tbl_SECLOG = New OleDbDataAdapter
		GDA_tbl_SECLOG.SelectCommand = New OleDbCommand
		GDS_tbl_SECLOG = New DS_tbl_SECLOG

		'Map the database Tables to the Datasource objects.
		GDA_tbl_SECLOG.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_SECLOG", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SECLOG_ALIAS", "SECLOG_ALIAS"), New System.Data.Common.DataColumnMapping("SECLOG_DATE", "SECLOG_DATE"), New System.Data.Common.DataColumnMapping("SECLOG_FIELD", "SECLOG_FIELD"), New System.Data.Common.DataColumnMapping("SECLOG_ID", "SECLOG_ID"), New System.Data.Common.DataColumnMapping("SECLOG_NEWVALUE", "SECLOG_NEWVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_OLDVALUE", "SECLOG_OLDVALUE"), New System.Data.Common.DataColumnMapping("SECLOG_TABLE", "SECLOG_TABLE"), New System.Data.Common.DataColumnMapping("SECLOG_ROWID", "SECLOG_ROWID"), New System.Data.Common.DataColumnMapping("SECLOG_DID", "SECLOG_DID"), New System.Data.Common.DataColumnMapping("SECLOG_TID", "SECLOG_TID"), New System.Data.Common.DataColumnMapping("SECLOG_CLEAR", "SECLOG_CLEAR")})})
		GDA_tbl_SECLOG.SelectCommand.Connection = GConn
		GDA_tbl_SECLOG.SelectCommand.CommandText = "SELECT SECLOG_ALIAS, SECLOG_DATE, SECLOG_FIELD, SECLOG_ID, SECLOG_NEWVALUE, SECLOG_OLDVALUE, SECLOG_ROWID, SECLOG_TABLE, SECLOG_DID, SECLOG_TID, SECLOG_CLEAR FROM tbl_SECLOG"

	End Sub
	''' <summary>
	''' Rows go only into the in-memory tbl_SECLOG; GlobalInitialize_tbl_SECLOG must have run first
	''' or GDS_tbl_SECLOG is Nothing.
	''' </summary>
	Friend Sub GlobalAdd_tbl_SECLOG(parAlias As String, parDate As Date, parField As String, parNewValue As String, parOldValue As String, parTable As String, parRowID As String)
		'THIS PROCEDURE ADDS A RECORD TO THE SECLOG TABLE.

		Dim Alias_ As String
		Dim Date_ As String
		Dim Field_ As String
		Dim NewValue_ As String
		Dim OldValue_ As String
		Dim Table_ As String
		Dim RowID_ As String
		Dim Day_ As String
		Dim Month_ As String
		Dim Year_ As String
		Dim DID_ As String
		Dim TID_ As String
		Dim Date2_ As String

		If Security_Activate = False Then Exit Sub
		If Security_Alias = "TALVETIA" Then Exit Sub	                                    'Exit if DEVELOPER

		' The date parts are built from parDate; an unset date is logged as "NOTHING" below.
		Day_ = CStr(DatePart(DateInterval.Day, parDate))
		Month_ = CStr(DatePart(DateInterval.Month, parDate))
		Year_ = CStr(DatePart(DateInterval.Year, parDate))
		' The string is compared numerically here, so only single-digit values get a leading zero.
		If Day_ < 10 Then Day_ = "0" & Day_
		If Month_ < 10 Then Month_ = "0" & Month_
		Date2_ = Year_ & Month_ & Day_

		If parAlias = vbNullString Then
			parAlias = "NOTHING"
		Else
			' Over-long text keeps its first 80 characters plus "...", giving 83 characters; the
			' same limit applies to every text field below.
			If parAlias.Length > 80 Then parAlias = parAlias.Remove(80) & "..."
		End If
		If parDate = Nothing Then
			Date_ = "NOTHING"
		End If
		If parField = vbNullString Then
			parField = "NOTHING"
		Else
			If parField.Length > 80 Then parField = parField.Remove(80) & "..."
		End If
		If parNewValue = vbNullString Then
			parNewValue = "NOTHING"
		Else
			If parNewValue.Length > 80 Then parNewValue = parNewValue.Remove(80) & "..."
		End If
		If parOldValue = vbNullString Then
			parOldValue = "NOTHING"
		Else
			If parOldValue.Length > 80 Then parOldValue = parOldValue.Remove(80) & "..."
		End If
		If parTable = vbNullString Then
			parTable = "NOTHING"
		Else
			If parTable.Length > 80 Then parTable = parTable.Remove(80) & "..."
		End If
		If parRowID = vbNullString Then
			parRowID = "NOTHING"
		Else
			If parRowID.Length > 80 Then parRowID = parRowID.Remove(80) & "..."
		End If

		Alias_ = parAlias
		' Assigning the Date to a String uses the current culture's general date format.
		If parDate <> Nothing Then Date_ = parDate
		Field_ = parField
		NewValue_ = parNewValue
		OldValue_ = parOldValue
		Table_ = parTable
		RowID_ = parRowID

		' DID_ carries the yyyymmdd text and TID_ the 24-hour hours and minutes, so entries can be
		' sorted or filtered by day and time as text.
		DID_ = Date2_
		TID_ = FormatDateTime(parDate, DateFormat.ShortTime)

		' Arguments follow the typed row method's order, with RowID_ ahead of Table_, and the
		' final value True.
		GDS_tbl_SECLOG.tbl_SECLOG.Addtbl_SECLOGRow(Alias_, Date_, Field_, NewValue_, OldValue_, RowID_, Table_, DID_, TID_, True)

	End Sub
	''' <summary>
	''' Returns the number of rows Fill reported; on failure this stays 0 even when the fallback row
	''' was added.
	''' </summary>
	Friend Function GlobalLoad_tbl_ZIP() As Integer

		Dim RowsLoaded As Integer
		Dim Cst As New Text.StringBuilder

		GConnZIP = New OleDbConnection
		GDA_tbl_ZIP = New OleDbDataAdapter
		GDA_tbl_ZIP.SelectCommand = New OleDbCommand
		GDS_tbl_ZIP = New DS_tbl_ZIP

		GDA_tbl_ZIP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_ZIP", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ZIP_CITY", "ZIP_CITY"), New System.Data.Common.DataColumnMapping("ZIP_COUNTY", "ZIP_COUNTY"), New System.Data.Common.DataColumnMapping("ZIP_STATE", "ZIP_STATE"), New System.Data.Common.DataColumnMapping("ZIP_ZIPCODE", "ZIP_ZIPCODE")})})
		' The Jet provider opens TowAdmin.mde with System.mdw as its workgroup file, both resolved
		' from the working directory at call time.
		Cst.Insert(0, "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & ";User ID=Admin;Data Source=")
		Cst.Append(CurDir().ToString)
		Cst.Append("\TowAdmin.mde")
		Cst.Append(";Mode=ReadWrite;Extended Properties="""";Jet OLEDB:System database=")
		Cst.Append(CurDir().ToString)
		Cst.Append("\System.mdw")
		Cst.Append(";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False")

		GConnZIP.ConnectionString = Cst.ToString

		GDA_tbl_ZIP.SelectCommand.Connection = GConnZIP
		GDA_tbl_ZIP.SelectCommand.CommandText = "SELECT ZIP_CITY, ZIP_COUNTY, ZIP_STATE, ZIP_ZIPCODE FROM tbl_ZIP"

		' Opening explicitly makes Fill leave the connection open, so the Finally block is what
		' closes it.
		Try
			GConnZIP.Open()
			RowsLoaded = GDA_tbl_ZIP.Fill(GDS_tbl_ZIP)
		Catch ex As Exception
			AppendSB("*** Failed to load ZIP ***")
			AppendSB("Message: " & ex.Message)
			'ONE LINE OF EMERGECNY DATA INSERT
			Try
				' A single known row keeps ZIP lookups from facing an empty table; its own Try
				' means a failure here is only logged.
				GDS_tbl_ZIP.tbl_ZIP.Addtbl_ZIPRow("REDMOND", "KING", "WA", "98052")
			Catch ex2 As Exception
				AppendSB("*** Failed to load ZIP Backup ***")
			End Try
		Finally
			' Close runs even if Open failed, and closing a connection that never opened raises no
			' error.
			GConnZIP.Close()
		End Try

		Return RowsLoaded

	End Function

End Module
