' Builds the income rows for the activity sales report from impound and transport invoices that
' started on one chosen day, or within a chosen day range. The start and end picker dates become
' yyyymmdd strings, and each table is filtered by its start date in the SQL dialect picked by
' SQL_DatabaseType. Impounds, transports and the CA or IN lien tables are filled first. The loops
' then price each invoice by adding taxed hourly or base, mileage, storage and itemised charges,
' and append one cds_INCOME row per invoice. The shared OleDbConnection1 is opened only if it is
' closed, and it is closed afterwards unless KeepDBConnectionOpen is set.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.Windows.Documents.Fixed
Imports Telerik.WinControls.PdfViewer

Partial Public Class Reporting
	Inherits System.Windows.Forms.Form

#Region " Business Functions "

	''' <summary>
	''' Returns True unless an exception is caught. The caller reads the result from DS_cds_INCOME1,
	''' which this function empties and refills each run.
	''' </summary>
	Private Function ActivitySales() As Boolean

		Dim RetVal As Boolean = True

		' DatePart gives the day, month and year as integers, and they are stored as text. The
		' week arguments have no effect for these intervals.
		Dim sd_dd As String = DatePart(DateInterval.Day, dtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
		Dim sd_mm As String = DatePart(DateInterval.Month, dtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
		Dim sd_yy As String = DatePart(DateInterval.Year, dtpStartDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

		Dim ed_dd As String = DatePart(DateInterval.Day, dtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
		Dim ed_mm As String = DatePart(DateInterval.Month, dtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
		Dim ed_yy As String = DatePart(DateInterval.Year, dtpEndDate.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

		' Pads the day and month to two digits so the pieces join into a fixed-width yyyymmdd key.
		' For example, day 5 and month 3 become "05" and "03", giving year & "0305". The year is
		' not padded and is assumed to have four digits.
		If CDbl(sd_dd) < 10.0 Then sd_dd = "0" & sd_dd
		If CDbl(sd_mm) < 10.0 Then sd_mm = "0" & sd_mm

		If CDbl(ed_dd) < 10.0 Then ed_dd = "0" & ed_dd
		If CDbl(ed_mm) < 10.0 Then ed_mm = "0" & ed_mm


		Dim SQL_Impounds As String = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS"
		Dim SQL_Transports As String = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS"

		Dim Wh As String
		Dim Wt As String

		' With a specific date only the start picker is used, and the match is exact. Otherwise
		' the range covers the start date through the end date.
		If radSpecificDate.Checked Then

			Select Case SQL_DatabaseType
				Case "MDE"
					' Access FORMAT pads year, month and day the same way the picker values were
					' padded. This lets the stored date be compared as text, with its time of day
					' ignored.
					Wh = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & sd_yy & sd_mm & sd_dd & "'"
					Wt = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & sd_yy & sd_mm & sd_dd & "'"
				Case "SQL"
					' CONVERT style 112 renders the column as yyyymmdd, which matches the key
					' built from the pickers.
					Wh = " WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) = '" & sd_yy & sd_mm & sd_dd & "'"
					Wt = " WHERE (CONVERT(VARCHAR, TOW_START, 112)) = '" & sd_yy & sd_mm & sd_dd & "'"
				' Any other database type falls back to the Access syntax.
				Case Else
					Wh = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) = '" & sd_yy & sd_mm & sd_dd & "'"
					Wt = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) = '" & sd_yy & sd_mm & sd_dd & "'"
			End Select

		Else

			Select Case SQL_DatabaseType
				Case "MDE"
					' BETWEEN includes both ends. String order matches date order because every
					' key has the same width.
					Wh = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sd_yy & sd_mm & sd_dd & "' AND '" & ed_yy & ed_mm & ed_dd & "'"
					Wt = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & sd_yy & sd_mm & sd_dd & "' AND '" & ed_yy & ed_mm & ed_dd & "'"
				Case "SQL"
					' If the end date is before the start date, this BETWEEN matches no rows.
					Wh = " WHERE (CONVERT(VARCHAR, IMPOUND_START, 112)) BETWEEN '" & sd_yy & sd_mm & sd_dd & "' AND '" & ed_yy & ed_mm & ed_dd & "'"
					Wt = " WHERE (CONVERT(VARCHAR, TOW_START, 112)) BETWEEN '" & sd_yy & sd_mm & sd_dd & "' AND '" & ed_yy & ed_mm & ed_dd & "'"
				Case Else
					Wh = " WHERE (FORMAT(YEAR(IMPOUND_START), '000#') & FORMAT(MONTH(IMPOUND_START), '0#') & FORMAT(DAY(IMPOUND_START), '0#')) BETWEEN '" & sd_yy & sd_mm & sd_dd & "' AND '" & ed_yy & ed_mm & ed_dd & "'"
					Wt = " WHERE (FORMAT(YEAR(TOW_START), '000#') & FORMAT(MONTH(TOW_START), '0#') & FORMAT(DAY(TOW_START), '0#')) BETWEEN '" & sd_yy & sd_mm & sd_dd & "' AND '" & ed_yy & ed_mm & ed_dd & "'"
			End Select

		End If

		' Finish Impounds SQL.
		SQL_Impounds = SQL_Impounds & Wh
		' Sorting by start date keeps the income rows in chronological order, since rows are
		' appended in fill order.
		SQL_Impounds = SQL_Impounds & " ORDER BY IMPOUND_START ASC, INVOICE_NUMBER ASC"
		' The shared adapter's select text is replaced on every run, so it always reflects the
		' current filter.
		DA_tbl_IMPOUNDS.SelectCommand.CommandText = SQL_Impounds

		' Finish Transports SQL.
		SQL_Transports = SQL_Transports & Wt
		SQL_Transports = SQL_Transports & " ORDER BY TOW_START ASC, INVOICE_NUMBER ASC"
		DA_tbl_TRANSPORTS.SelectCommand.CommandText = SQL_Transports

		' Clear existing tables...
		Me.DS_tbl_IMPOUNDS1.Clear()
		' Clearing first stops Fill from adding this run's rows on top of a previous run's rows.
		Me.DS_tbl_TRANSPORTS1.Clear()

		Try

			' Open the database connection.
			If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

			' Get the common data.
			Me.DA_tbl_IMPOUNDS.Fill(Me.DS_tbl_IMPOUNDS1)
			Me.DA_tbl_TRANSPORTS.Fill(Me.DS_tbl_TRANSPORTS1)

			' Get the state specific data.
			Select Case StateName
				' The CA and IN lien tables are filled without an invoice filter. Each impound is
				' looked up in them later, during the storage calculation.
				Case "CA"
					Me.DS_tbl_LIEN_CA1.Clear()
					Me.DA_tbl_LIEN_CA.Fill(Me.DS_tbl_LIEN_CA1)
				' FL, TX and WA load no lien table here.
				Case "FL"
				Case "IN"
					Me.DS_tbl_LIEN_IN1.Clear()
					Me.DA_tbl_LIEN_IN.Fill(Me.DS_tbl_LIEN_IN1)
				Case "TX"
				Case "WA"
			End Select
			' RetVal is already True at this point, so the processing block always runs once the
			' fills succeed.
			RetVal = True

			' Move the data into a Cumulative Activity Table for faster and more reliable processing.
			If RetVal Then

				' We empty the Activity Table and loop though the Impounds and Transports filling it in.
				Me.DS_cds_INCOME1.Clear()

				' Process Impounds
				Dim i, j, c1 As Integer
				' Serv and Tp are Single. This means charge totals are summed at single precision
				' before being stored.
				Dim Serv As Single
				Dim Tp As Single
				Dim Name As String

				Dim billed As Double
				Dim stor As Double
				Dim pick As Double
				Dim dlvr As Double
				Dim extr As Double
				Dim stp As Integer
				Dim wc As Boolean

				AppendSB("Scanning Impound Invoices")
				i = 0
				' The row count comes from the binding manager. Moving Position keeps bound
				' controls in step, but the rows themselves are read by index i.
				c1 = Me.BindingContext(Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count
				Me.BindingContext(Me.DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Position = i
				' The splash maximum is the row count plus 2, and progress starts at 1.
				SplashProgressMax = c1 + 2
				SplashProgress = i + 1
				While i < c1

					' Looks up the impound's agency, with quotes in the name escaped. Column index
					' 5 of the first matching row sets wc, which is passed to HoursWorked. An
					' unknown agency gives False.
					If DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_NAME) & "'").Length > 0 Then
						wc = DS_tbl_AGENCY1.tbl_AGENCY.Select("AGENCY_NAME = '" & SQLStringPrepSQL(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_NAME) & "'")(0).Item(5)
					Else
						wc = False
					End If

					' "." marks an empty name. The release name is used first, then the auction
					' name, then the billing name, and "UNKNOWN" if all three are empty.
					If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_NAME <> "." Then
						Name = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_NAME
					Else
						If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_NAME <> "." Then
							Name = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_NAME
						Else
							If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).BILLING_NAME <> "." Then
								Name = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).BILLING_NAME
							Else
								Name = "UNKNOWN"
							End If
						End If
					End If


					' ============================================================
					'	Get the basic charges in Total Dollars.
					' ============================================================

					' Hourly Rate.
					billed = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_HOURLY_RATE * HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_END, wc)
					' TAX_RATE is a percentage added on top of the amount. For example, 2 hours at
					' 50 with TAX_RATE 8 gives 100 + 8 = 108.
					billed += billed * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).TAX_RATE / 100)

					' Mileage.
					pick = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).PICKUP_DISTANCE * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).PICKUP_RATE
					pick += pick * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).TAX_RATE / 100)

					' Drop Distance.
					dlvr = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).DROP_DISTANCE * DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).DROP_RATE
					dlvr += dlvr * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).TAX_RATE / 100)

					' Now get the Storage Days and Rate to use according to the State and Date Applicable Rates Tables.
					Select Case StateName
						Case "CA"
							' California storage needs the invoice's lien row. Without a lien row,
							' the storage charge is zero.
							If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then

								DS_tbl_LIEN_CA2.Clear()
								' The matching lien row is copied into a one-row table, so that
								' row 0 can supply CA_INF1126_PRINT.
								DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))

								' For SANTA CRUZ, storage time is measured from IMPOUND_END. Other
								' counties measure it from IMPOUND_START.
								If CountyName = "SANTA CRUZ" Then
									stor = CA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).VEHICLE_LICENSE_STATE, False, FooBarDate)
								Else
									stor = CA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).SALVAGE_VALUE, DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).VEHICLE_LICENSE_STATE, False, FooBarDate)
								End If
								' The storage time result is multiplied by the agency daily rate
								' to give dollars. For example, 4 at a rate of 30 gives 120 before
								' tax.
								stor = stor * CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_DAILY_RATE)

							Else
								stor = 0.0
							End If
						Case "FL"
							stor = FL_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).VEHICLE_LICENSE_STATE, False, FooBarDate)
							stor = stor * CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_DAILY_RATE)
						Case "IN"
							' Indiana, like California, charges storage only when a lien row
							' exists for the invoice. The copied row sits in DS_tbl_LIEN_IN2.
							If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER.ToString, "'", "''") & "'").Length > 0 Then
								DS_tbl_LIEN_IN2.Clear()
								DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER.ToString, "'", "''") & "'")(0))
								stor = IN_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).VEHICLE_LICENSE_STATE, False, FooBarDate)
								stor = stor * CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_DAILY_RATE)
							Else
								stor = 0.0
							End If
						Case "TX"
							stor = TX_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_START, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).SALVAGE_VALUE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).VEHICLE_LICENSE_STATE, False, FooBarDate)
							stor = stor * CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_DAILY_RATE)
						Case "WA"
							' Washington storage is measured from IMPOUND_END. It also passes
							' AVR_RETURNED and NO_STORAGE_LIMIT instead of salvage value and plate
							' state.
							stor = WA_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AVR_RETURNED, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).NO_STORAGE_LIMIT, False, FooBarDate)
							stor = stor * CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_DAILY_RATE)
						Case Else
							' Any state not listed uses the default calculation from IMPOUND_END.
							stor = Default_StorageTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_END, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).REMOVE_STORAGE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).RELEASE_DATE, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AUCTION_DATE, False, FooBarDate)
							stor = stor * CDbl(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).AGENCY_DAILY_RATE)
					End Select
					' Tax on storage is applied once here, after the state branch, for every
					' state.
					stor += stor * (DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).TAX_RATE / 100)


					DS_tbl_CHARGES_IMPOUND1.Clear()
					' Extra charges are fetched with one query per impound, and quotes in the
					' invoice number are doubled.
					DA_tbl_CHARGES_IMPOUND.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_IMPOUND() & " FROM tbl_CHARGES_IMPOUND WHERE INVOICE_NUMBER = '" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER.Replace("'", "''") & "'"
					DA_tbl_CHARGES_IMPOUND.Fill(DS_tbl_CHARGES_IMPOUND1)       ' Get the data.
					j = 0
					' stp holds the number of extra charge rows for this invoice. Zero rows leaves
					' Serv at 0.
					stp = Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Count
					Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Position = j

					Serv = 0.0
					While j < stp
						' Each charge line is its base rate times its quantity, plus its own tax
						' rate. For example, 25 × 2 with CHARGE_TAX_RATE 10 gives 50 + 5 = 55.
						Tp = DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(j).CHARGE_BASE_RATE * DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(j).CHARGE_QTY
						Tp += Tp * (DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(j).CHARGE_TAX_RATE / 100)
						Serv += Tp
						j += 1
						Me.BindingContext(DS_tbl_CHARGES_IMPOUND1, "tbl_CHARGES_IMPOUND").Position = j
					End While

					' The impound total is the itemised charges plus taxed hours, pickup and drop
					' mileage, and storage.
					Serv = Serv + billed + pick + dlvr + stor

					' Add the impound to the activity table...
					DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).INVOICE_NUMBER, 0, False, False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).CALL_NUMBER, "", False, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).TRUCK_NUMBER & " / " & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).EMPLOYEE_NAME, Name, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(i).IMPOUND_START, 0, 0, Serv)

					' Progress is updated before the position moves, so the splash shows i + 1 of
					' c1 + 2.
					i += 1
					SplashProgress = i + 1
					Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Position = i
				End While


				AppendSB("Scanning Transport Invoices")
				' Transports reuse the same counters, progress and scratch variables. Every amount
				' is reassigned for each row, so no value carries over from the impound pass.
				i = 0
				c1 = Me.BindingContext(Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count
				Me.BindingContext(Me.DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Position = i
				SplashProgressMax = c1 + 2
				SplashProgress = i + 1
				While i < c1

					' Transports have no agency or auction name. The owner name is tried first,
					' then the billing name, and "UNKNOWN" if both are empty.
					If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).OWNER_NAME <> "." Then
						Name = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).OWNER_NAME
					Else
						If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).BILLING_NAME <> "." Then
							Name = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).BILLING_NAME
						Else
							Name = "UNKNOWN"
						End If
					End If

					' ============================================================
					'	Get the basic charges in Total Dollars.
					' ============================================================

					' Hooking the car
					billed = CDbl(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).BASE_RATE)
					' Transports charge a flat base rate instead of hours worked, taxed at the
					' invoice TAX_RATE.
					billed += billed * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).TAX_RATE / 100)

					' Mileage.
					pick = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).PICKUP_DISTANCE * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).PICKUP_RATE
					pick += pick * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).TAX_RATE / 100)

					dlvr = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).DROP_DISTANCE * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).DROP_RATE
					dlvr += dlvr * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).TAX_RATE / 100)

					' Extra miles apply only to transports and are taxed like the other mileage.
					extr = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).EXTRA_MILES * DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).EXTRA_MILES_RATE
					extr += extr * (DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).TAX_RATE / 100)

					DS_tbl_CHARGES_TRANSPORT1.Clear()
					' Transport charges are fetched per invoice from their own table, with quotes
					' in the invoice number escaped.
					DA_tbl_CHARGES_TRANSPORT.SelectCommand.CommandText = "SELECT " & FieldList_tbl_CHARGES_TRANSPORT() & " FROM tbl_CHARGES_TRANSPORT WHERE INVOICE_NUMBER = '" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).INVOICE_NUMBER.Replace("'", "''") & "'"
					DA_tbl_CHARGES_TRANSPORT.Fill(DS_tbl_CHARGES_TRANSPORT1)       ' Get the data.
					j = 0
					stp = Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
					Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Position = j

					Serv = 0.0
					While j < stp
						' Each transport charge is priced the same way as an impound charge: rate
						' times quantity plus its own tax.
						Tp = DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(j).CHARGE_BASE_RATE * DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(j).CHARGE_QTY
						Tp += Tp * (DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(j).CHARGE_TAX_RATE / 100)
						Serv += Tp
						j += 1
						Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Position = j
					End While

					' Transports carry no storage, so their total is the charges plus base,
					' pickup, drop and extra miles.
					Serv = Serv + billed + pick + dlvr + extr

					' Add the transport to the activity table...
					DS_cds_INCOME1.cds_INCOME.Addcds_INCOMERow(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).INVOICE_NUMBER, 0, False, False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).CALL_NUMBER, "", False, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).TRUCK_NUMBER & " / " & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).EMPLOYEE_CODE, Name, DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(i).TOW_START, 0, 0, Serv)
					i += 1
					' The splash progress is reset for the transport pass, so its counter restarts
					' at 1.
					SplashProgress = i + 1
					Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Position = i
				End While

			End If

		Catch ex As Exception
			' Any failure during the fills or the loops returns False. Rows already added to
			' DS_cds_INCOME1 stay in place.
			RetVal = False
			AppendSB(Me.Name.ToString & ": ActivitySales")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			' The error details are written to the status buffer and logged before the message is
			' shown.
			LogGSB()
			' Both pause flags are held while the message box is open and are released after it
			' closes.
			ProcessingPause = True
			SplashPause = True
			MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
			SplashPause = False
			ProcessingPause = False
		Finally
			' Close the database connection.
			If KeepDBConnectionOpen = False Then OleDbConnection1.Close()
		End Try

		' The connection is handled in Finally, so it is closed on both success and failure
		' whenever KeepDBConnectionOpen is False.
		Return RetVal


	End Function


#End Region

End Class
