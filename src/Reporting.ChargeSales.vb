' Builds a charge-by-charge income table for the chosen report period from impound and transport
' invoices. The form's start and end date pickers become yyyymmdd text filters for the two invoice
' queries: one SQL form serves the SQL database type, and another serves MDE and every other type.
' Both tables are filled through the shared OleDb connection, and for CA or IN the state's lien
' table is loaded too. Each impound then yields a base tow row, mileage rows, a storage row priced
' by the state's storage-day rule, and one row per extra charge queried for its invoice; each
' transport yields base, mileage and extra-charge rows, every amount with its tax percentage
' added. The function returns True when both passes finish and False after an error has been
' logged and shown.
Imports Telerik.WinControls.UI
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports Telerik.WinControls
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Reporting
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Rebuilds DS_cds_INCOME1 from scratch for the chosen period and returns True unless an
	''' exception was caught; on False the table holds only the rows appended before the exception.
	''' </summary>
	Private Function ChargeSales() As Boolean
		Dim StartDay As String
		Dim StartMonth As String
		Dim StartYear As String
		Dim EndDay As String
		Dim EndMonth As String
		Dim EndYear As String
		Dim CommandText_IMPOUNDS As String
		Dim CommandText_TRANSPORTS As String
		Dim Filter_IMPOUNDS As String
		Dim Filter_TRANSPORTS As String
		Dim ErrorDesc As Boolean

		ErrorDesc = True
		' DatePart returns an Integer that is stored as text here; the comparisons below rely on
		' late-bound conversion of that text back to a number.
		StartDay = DatePart(DateInterval.Day, dtpStartDate.Value)
		StartMonth = DatePart(DateInterval.Month, dtpStartDate.Value)
		StartYear = DatePart(DateInterval.Year, dtpStartDate.Value)
		EndDay = DatePart(DateInterval.Day, dtpEndDate.Value)
		EndMonth = DatePart(DateInterval.Month, dtpEndDate.Value)
		EndYear = DatePart(DateInterval.Year, dtpEndDate.Value)
		' Day and month are padded to two digits so the key is a fixed-width yyyymmdd; month 3 and
		' day 7 become 03 and 07, giving the year followed by 0307. Without padding, day 7 would
		' sort after day 10 as text. The year is used as is, which is four digits for any year
		' from 1000 on.
		If StartDay < 10 Then StartDay = "0" & StartDay
		If StartMonth < 10 Then StartMonth = "0" & StartMonth
		If EndDay < 10 Then EndDay = "0" & EndDay
		If EndMonth < 10 Then EndMonth = "0" & EndMonth

		' FieldList_tbl_IMPOUNDS supplies the column list; the WHERE and ORDER BY clauses are
		' appended once the filter has been chosen.
		CommandText_IMPOUNDS = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS"
		CommandText_TRANSPORTS = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS"
		' A specific date matches one day exactly and uses only the start picker; otherwise the
		' range includes both ends, from the start day through the end day. Both sides of each
		' comparison are yyyymmdd text with fixed-width parts, so text order equals date order,
		' string BETWEEN selects the right days, and the time of day is ignored.
		If radSpecificDate.Checked = True Then
			' MDE and any unrecognised type use FORMAT with '000#' for a four-digit year and '0#'
			' for a two-digit month and day, joined with &; the SQL type uses CONVERT style 112,
			' which yields yyyymmdd directly.
			Select Case SQL_DatabaseType
				Case "MDE"
					Filter_IMPOUNDS = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & StartYear & StartMonth & StartDay & "'"
					Filter_TRANSPORTS = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & StartYear & StartMonth & StartDay & "'"
				Case "SQL"
					Filter_IMPOUNDS = " WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) = '" & StartYear & StartMonth & StartDay & "'"
					Filter_TRANSPORTS = " WHERE (CONVERT(VARCHAR, TOW_START, 112)) = '" & StartYear & StartMonth & StartDay & "'"
				Case Else
					Filter_IMPOUNDS = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & StartYear & StartMonth & StartDay & "'"
					Filter_TRANSPORTS = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & StartYear & StartMonth & StartDay & "'"
			End Select
		Else
			Select Case SQL_DatabaseType
				Case "MDE"
					Filter_IMPOUNDS = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'"
					Filter_TRANSPORTS = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'"
				Case "SQL"
					Filter_IMPOUNDS = " WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'"
					Filter_TRANSPORTS = " WHERE (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'"
				Case Else
					Filter_IMPOUNDS = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'"
					Filter_TRANSPORTS = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & StartYear & StartMonth & StartDay & "' AND '" & EndYear & EndMonth & EndDay & "'"
			End Select
		End If
		' Rows are appended to the income table in the order they are read, so sorting by start
		' time keeps each invoice type in chronological order.
		CommandText_IMPOUNDS = CommandText_IMPOUNDS & Filter_IMPOUNDS & " ORDER BY IMPOUND_START ASC"
		' The adapter's select text is overwritten on every run, so a filter from a previous run
		' never carries over.
		DA_tbl_IMPOUNDS.SelectCommand.CommandText = CommandText_IMPOUNDS

		CommandText_TRANSPORTS = CommandText_TRANSPORTS & Filter_TRANSPORTS & " ORDER BY TOW_START ASC"
		DA_tbl_TRANSPORTS.SelectCommand.CommandText = CommandText_TRANSPORTS

		' Clearing first stops Fill from merging this run's rows with the last run's; the loops
		' below index these tables from row 0.
		DS_tbl_IMPOUNDS1.Clear()
		DS_tbl_TRANSPORTS1.Clear()

		Try
			' The connection is opened only if it is closed, so an already-open shared connection
			' is reused; the Finally block decides whether to close it.
			If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
			'populate the datatables
			DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
			DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
			' Only CA and IN load a lien table, once for the whole run; the per-impound lookups
			' search these in-memory copies, while FL, TX and WA need no lien data.
			Select Case StateName
				Case "CA"
					DS_tbl_LIEN_CA1.Clear()
					DA_tbl_LIEN_CA.Fill(DS_tbl_LIEN_CA1)
				Case "FL"
				Case "IN"
					DS_tbl_LIEN_IN1.Clear()
					DA_tbl_LIEN_IN.Fill(DS_tbl_LIEN_IN1)
				Case "TX"
				Case "WA"
			End Select
			ErrorDesc = True
			If ErrorDesc = True Then
				' Cleared so that every row in the income table comes from this run; each impound
				' and each transport then appends its rows in turn.
				DS_cds_INCOME1.Clear()
				Dim NewBaseRate As Double
				Dim NewBaseName As String
				Dim TaxCharge As Single

				AppendSB("Scanning Impound Invoices")

				Dim PickupCharge As Double
				Dim DropCharge As Double
				Dim StorageCharge As Double
				Dim TowRowCounter As Integer
				Dim NewStorageDays As Double
				Dim MaxRowsTow As Integer
				Dim AgencyTaxExempt As Boolean

				TowRowCounter = 0
				' Row count of the filled impound table, read through the form's binding manager.
				' The loop indexes the typed table directly by TowRowCounter, and the Position
				' updates only keep any bound view in step.
				MaxRowsTow = BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count

				BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Position = TowRowCounter
				' The progress range is two more than the row count and progress starts at 1; with
				' 10 impounds the maximum is 12, and progress ends at 11 after the last row.
				SplashProgressMax = MaxRowsTow + 2
				SplashProgress = TowRowCounter + 1

				Do While TowRowCounter < MaxRowsTow
					' Looks up the invoice's agency in DS_tbl_AGENCY1, which this function does
					' not fill, after passing the name through SQLStringPrepSQL to place it in the
					' filter. On a match, column index 5 of the first matching row is taken as the
					' tax-exempt flag; with no match, or an empty agency table, the impound counts
					' as not exempt. The flag only goes on to HoursWorked.
					If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_NAME) & "'").Length > 0 Then
						AgencyTaxExempt = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_NAME) & "'")(0).Item(5)
					Else
						AgencyTaxExempt = False
					End If
					' A single '.' stands for an empty name here; the name falls back from release
					' to auction to billing, and becomes UNKNOWN if all three are '.'.
					If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_NAME <> "." Then
						NewBaseName = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_NAME
					Else
						If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_NAME <> "." Then
							NewBaseName = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_NAME
						Else
							If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).BILLING_NAME <> "." Then
								NewBaseName = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).BILLING_NAME
							Else
								NewBaseName = "UNKNOWN"
							End If
						End If
					End If
					' The base charge is the agency hourly rate times the hours HoursWorked gives
					' for the impound's start and end, then tax is added as a percentage: 50 per
					' hour over 2 hours at a TAX_RATE of 8 gives 100 plus 8 tax, 108 in all.
					NewBaseRate = CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_HOURLY_RATE) * HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_END, AgencyTaxExempt)
					' TaxCharge is a Single, so the tax is held at single precision before it is
					' added and stored.
					TaxCharge = NewBaseRate * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100)
					NewBaseRate = NewBaseRate + TaxCharge
					' The base row is always added, even at zero. HoursWorked is called again with
					' the same arguments to fill the hours column, and in the slot where mileage
					' and storage rows carry a quantity, this row carries the tax amount, with the
					' taxed total as its amount.
					DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_HOURLY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "BASE TOW CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_END, AgencyTaxExempt), TaxCharge, NewBaseRate)

					' Pickup and drop mileage are distance times rate plus the same tax
					' percentage; 10 miles at 3 with 8 percent tax gives 30 + 2.4 = 32.4.
					PickupCharge = (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).PICKUP_DISTANCE * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).PICKUP_RATE)
					PickupCharge = PickupCharge + (PickupCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))

					DropCharge = (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).DROP_DISTANCE * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).DROP_RATE)
					DropCharge = DropCharge + (DropCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))

					' A mileage row is written only for a positive charge, so a zero distance or
					' zero rate leaves no pickup or drop line; the row's quantity is the distance
					' and its rate column holds the per-mile rate.
					If PickupCharge > 0 Then
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).PICKUP_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "MILEAGE CHARGE - PICKUP", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).PICKUP_DISTANCE, PickupCharge)
					End If
					If DropCharge > 0 Then
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).DROP_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "MILEAGE CHARGE - DROP", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).DROP_DISTANCE, DropCharge)
					End If

					' Storage days come from a per-state rule, and the charge is days times
					' AGENCY_DAILY_RATE plus tax, so 4 days at 20 with 8 percent tax gives 80 +
					' 6.4 = 86.4. Each branch adds exactly one STORAGE CHARGE row per impound.
					Select Case StateName
						Case "CA"
							' The invoice number is turned into text with single quotes doubled so
							' it can sit inside the quoted filter. A CA impound with no lien row
							' still gets a storage row, with zero days and a zero amount.
							If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
								DS_tbl_LIEN_CA2.Clear()
								' DS_tbl_LIEN_CA2 is cleared and given only the first matching
								' lien row, so row 0 below is always this invoice's lien record
								' and never one left over from a previous impound.
								DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))
								' For this county the storage rule receives IMPOUND_END in place
								' of IMPOUND_START; every other argument is the same.
								If CountyName = "SANTA CRUZ" Then
									NewStorageDays = CA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
								Else
									NewStorageDays = CA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
								End If
								StorageCharge = NewStorageDays * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE
								StorageCharge = StorageCharge + (StorageCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))
								DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, NewStorageDays, StorageCharge)
							Else
								DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, 0, 0)
							End If
						Case "FL"
							' FL, TX and the default branch need no lien record and always compute
							' a storage row; Default_StorageTime takes fewer arguments, with no
							' removal flag or licence state.
							NewStorageDays = FL_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
							StorageCharge = NewStorageDays * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE
							StorageCharge = StorageCharge + (StorageCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))
							DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, NewStorageDays, StorageCharge)
						Case "IN"
							' The same lookup as CA, against the IN lien table: a matching lien
							' row means the days are computed, and without one the storage row
							' carries zero days and a zero amount.
							If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
								DS_tbl_LIEN_IN2.Clear()
								DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))
								NewStorageDays = IN_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
								StorageCharge = NewStorageDays * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE
								StorageCharge = StorageCharge + (StorageCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))
								DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, NewStorageDays, StorageCharge)
							Else
								DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, 0, 0)
							End If
						Case "TX"
							NewStorageDays = TX_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).VEHICLE_LICENSE_STATE, False, #1/1/1901#)
							StorageCharge = NewStorageDays * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE
							StorageCharge = StorageCharge + (StorageCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))
							DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, NewStorageDays, StorageCharge)
						Case "WA"
							' WA passes IMPOUND_END, AVR_RETURNED and NO_STORAGE_LIMIT where the
							' other states pass the start date, the salvage value and the licence
							' state.
							NewStorageDays = WA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AVR_RETURNED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).NO_STORAGE_LIMIT, False, #1/1/1901#)
							StorageCharge = NewStorageDays * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE
							StorageCharge = StorageCharge + (StorageCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))
							DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, NewStorageDays, StorageCharge)
						Case Else
							NewStorageDays = Default_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AUCTION_DATE, False, #1/1/1901#)
							StorageCharge = NewStorageDays * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE
							StorageCharge = StorageCharge + (StorageCharge * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).TAX_RATE / 100))
							DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).AGENCY_DAILY_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", "STORAGE CHARGE", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, NewStorageDays, StorageCharge)
					End Select
					' Add CHARGES to INCOME
					DS_tbl_CHARGES_IMPOUND1.Clear()
					' Extra charges are queried per impound with a positional '?' parameter; OleDb
					' binds by position, so the '@INVOICE_NUMBER' name does not affect the match.
					' Parameters are cleared before adding and after Fill, so each query carries
					' exactly one value and the next impound starts clean.
					DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND WHERE INVOICE_NUMBER = ?"
					DA_tbl_CHARGES_IMPOUND.SelectCommand.Parameters.Clear()
					DA_tbl_CHARGES_IMPOUND.SelectCommand.Parameters.AddWithValue("@INVOICE_NUMBER", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).INVOICE_NUMBER)
					DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)
					DA_tbl_CHARGES_IMPOUND.SelectCommand.Parameters.Clear()
					Dim tmpBaseCharge As Single
					Dim RowCounter As Integer
					Dim MaxRows As Integer

					RowCounter = 0
					' The count comes from the charges table just filled for this invoice; an
					' invoice with no extra charges skips the inner loop entirely.
					MaxRows = BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count

					BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Position = RowCounter

					Do While RowCounter < MaxRows
						' Each charge is base rate times quantity plus its own CHARGE_TAX_RATE,
						' not the invoice's TAX_RATE: 25 at quantity 2 with 10 percent gives 50 +
						' 5 = 55, held in a Single.
						tmpBaseCharge = DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).CHARGE_BASE_RATE * DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).CHARGE_QTY
						tmpBaseCharge = tmpBaseCharge + (tmpBaseCharge * (DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).CHARGE_TAX_RATE / 100))
						' The charge row takes its call number and date from the parent impound,
						' and its invoice number, rate, description and quantity from the charge
						' itself.
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).INVOICE_NUMBER, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).CHARGE_BASE_RATE, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).CALL_NUMBER, "", False, "", DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).CHARGE_DESCRIPTION, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(TowRowCounter).IMPOUND_START, 0, DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(RowCounter).CHARGE_QTY, tmpBaseCharge)

						RowCounter = RowCounter + 1
						BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Position = RowCounter
					Loop
					' End Add CHARGES to INCOME

					TowRowCounter = TowRowCounter + 1
					' Progress runs one ahead of the counter, matching its start value of 1.
					SplashProgress = TowRowCounter + 1
					BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Position = TowRowCounter
				Loop

				AppendSB("Scanning Transport Invoices")

				TowRowCounter = 0
				' Transports reuse the same counter, name, rate and progress variables, and the
				' progress range is reset to the transport count.
				MaxRowsTow = BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
				BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Position = TowRowCounter
				SplashProgressMax = MaxRowsTow + 2
				SplashProgress = TowRowCounter + 1

				Do While TowRowCounter < MaxRowsTow
					' For transports the name falls back from owner to billing to UNKNOWN, with
					' '.' again meaning empty.
					If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).OWNER_NAME <> "." Then
						NewBaseName = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).OWNER_NAME
					Else
						If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).BILLING_NAME <> "." Then
							NewBaseName = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).BILLING_NAME
						Else
							NewBaseName = "UNKNOWN"
						End If
					End If
					' A transport's base charge is the flat BASE_RATE plus tax rather than an
					' hourly amount; hours are still computed for the row, with the exempt flag
					' always False.
					NewBaseRate = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).BASE_RATE
					TaxCharge = NewBaseRate * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TAX_RATE / 100)
					NewBaseRate = NewBaseRate + TaxCharge
					DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).INVOICE_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).BASE_RATE, False, False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).CALL_NUMBER, "", False, "", "BASE TOW CHARGE", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_START, HoursWorked(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_START, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_END, False), TaxCharge, NewBaseRate)
					PickupCharge = (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).PICKUP_DISTANCE * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).PICKUP_RATE)
					PickupCharge = PickupCharge + (PickupCharge * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TAX_RATE / 100))

					DropCharge = (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).DROP_DISTANCE * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).DROP_RATE)
					DropCharge = DropCharge + (DropCharge * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TAX_RATE / 100))

					Dim TotalCharge As Double
					' Full-trip mileage is EXTRA_MILES times EXTRA_MILES_RATE plus tax and is
					' added before pickup and drop; like them it is written only when positive, so
					' a transport gets between zero and three mileage rows.
					TotalCharge = (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).EXTRA_MILES * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).EXTRA_MILES_RATE)
					TotalCharge = TotalCharge + (TotalCharge * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TAX_RATE / 100))

					If TotalCharge > 0 Then
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).INVOICE_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).EXTRA_MILES_RATE, False, False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).CALL_NUMBER, "", False, "", "MILEAGE CHARGE - FULL TRIP", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_START, 0, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).EXTRA_MILES, TotalCharge)
					End If
					If PickupCharge > 0 Then
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).INVOICE_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).PICKUP_RATE, False, False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).CALL_NUMBER, "", False, "", "MILEAGE CHARGE - PICKUP", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_START, 0, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).PICKUP_DISTANCE, PickupCharge)
					End If

					If DropCharge > 0 Then
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).INVOICE_NUMBER, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).DROP_RATE, False, False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).CALL_NUMBER, "", False, "", "MILEAGE CHARGE - DROP", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_START, 0, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).DROP_DISTANCE, DropCharge)
					End If

					' Add CHARGES to INCOME
					DS_tbl_CHARGES_TRANSPORT1.Clear()
					' The same per-invoice charge query as for impounds, run against
					' tbl_CHARGES_TRANSPORT with the same clearing of parameters around Fill.
					DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT WHERE INVOICE_NUMBER = ?"
					DA_tbl_CHARGES_TRANSPORT.SelectCommand.Parameters.Clear()
					DA_tbl_CHARGES_TRANSPORT.SelectCommand.Parameters.AddWithValue("@INVOICE_NUMBER", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).INVOICE_NUMBER)
					DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)
					DA_tbl_CHARGES_TRANSPORT.SelectCommand.Parameters.Clear()
					Dim tmpBaseCharge As Single
					Dim RowCounter As Integer
					Dim MaxRows As Integer
					RowCounter = 0
					MaxRows = BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count

					BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Position = RowCounter

					Do While RowCounter < MaxRows
						' As with impounds, each charge is rate times quantity plus the charge's
						' own tax percentage.
						tmpBaseCharge = DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).CHARGE_BASE_RATE * DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).CHARGE_QTY
						tmpBaseCharge = tmpBaseCharge + (tmpBaseCharge * (DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).CHARGE_TAX_RATE / 100))
						' Charge rows take their call number and TOW_START from the parent
						' transport.
						DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).INVOICE_NUMBER, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).CHARGE_BASE_RATE, False, False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).CALL_NUMBER, "", False, "", DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).CHARGE_DESCRIPTION, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(TowRowCounter).TOW_START, 0, DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(RowCounter).CHARGE_QTY, tmpBaseCharge)

						RowCounter = RowCounter + 1
						BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Position = RowCounter
					Loop
					' End Add CHARGES to INCOME
					TowRowCounter = TowRowCounter + 1
					SplashProgress = TowRowCounter + 1
					BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Position = TowRowCounter
				Loop
			End If
		Catch ex As Exception
			' Any exception in a Fill or in either loop ends the whole run; rows appended so far
			' stay in DS_cds_INCOME1 and the function returns False.
			ErrorDesc = False
			' The form name, message and stack trace go to the status buffer, and LogGSB writes
			' them out before the user is told.
			AppendSB(Name.ToString & ": ActivitySales")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
			' Both pause flags stay set while the modal message box is open and are reset once it
			' closes.
			ProcessingPause = True
			SplashPause = True
			MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
			SplashPause = False
			ProcessingPause = False
		Finally
			' Runs on success and failure alike; the connection is closed unless
			' KeepDBConnectionOpen is set, in which case the next run finds it open and reuses it.
			If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
		End Try
		' True when both passes finished; False only when set in the Catch block.
		Return ErrorDesc
	End Function
End Class
