Option Compare Text

Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI

Module TowAdminWA
    ''' <summary>
    ''' Two-letter state code read by HoursWorked, StorageDue, CalculatorStorageTime,
    ''' HoldNotification and pcal_CoreInitialization to pick state rules. A value other than the
    ''' codes those functions test falls to their Case Else or default path. Under Option Compare
    ''' Text a lower-case code such as "wa" matches "WA" as well.
    ''' </summary>
    Friend StateName As String
    Friend CountyName As String
    Friend CompanyZipCode As String

    ''' <summary>
    ''' Returns True when CompanyName equals one of the shared CompanyName1 through CompanyName5
    ''' values and False otherwise. The text comparison mode makes the match ignore case, so a
    ''' lower-case spelling of a stored name still counts as a match.
    ''' </summary>
    Friend Function CheckCompanyNames(ByVal CompanyName As String) As Boolean
        Dim TempBoolean As Boolean = False

        If CompanyName = CompanyName1 Then
            TempBoolean = True
        ElseIf CompanyName = CompanyName2 Then
            TempBoolean = True
        ElseIf CompanyName = CompanyName3 Then
            TempBoolean = True
        ElseIf CompanyName = CompanyName4 Then
            TempBoolean = True
        ElseIf CompanyName = CompanyName5 Then
            TempBoolean = True
        Else
            TempBoolean = False
        End If

        Return TempBoolean
    End Function

    ''' <summary>
    ''' Builds the company heading for display. With CompanyCount 1 it is CompanyName1, with 2 it is
    ''' CompanyName1 and CompanyName2 on two lines, and above 2 it falls back to PrimaryName. A
    ''' count of zero or below matches no branch, so the builder stays empty and an empty string is
    ''' returned.
    ''' </summary>
    Friend Function DisplayName() As String
        Dim TempString As New StringBuilder

        If CompanyCount = 1 Then
            TempString.Insert(0, CompanyName1)
        ElseIf CompanyCount = 2 Then
            TempString.Insert(0, CompanyName1)
            ' Carriage return plus line feed, so the two names render as two separate lines
            ' wherever this text is shown.
            TempString.Append(Chr(13) & Chr(10))
            TempString.Append(CompanyName2)
        ElseIf CompanyCount > 2 Then
            TempString.Insert(0, PrimaryName)
        End If

        Return TempString.ToString
    End Function

    ''' <summary>
    ''' Uses the same name selection as DisplayName but keeps it on one line, with " - " between the
    ''' two names, so it can serve as a window or page title. A mode banner is then appended after
    ''' the names.
    ''' </summary>
    Friend Function DisplayTitleName() As String
        Dim TempString As New StringBuilder

        If CompanyCount = 1 Then
            TempString.Insert(0, CompanyName1)
        ElseIf CompanyCount = 2 Then
            TempString.Insert(0, CompanyName1)
            TempString.Append(" - ")
            TempString.Append(CompanyName2)
        ElseIf CompanyCount > 2 Then
            TempString.Insert(0, PrimaryName)
        End If

        ' The test-mode banner takes precedence: when TestMode and gvUseArchive are both set, only
        ' the test-mode text is appended and the archive notice is not shown.
        If TestMode Then
            TempString.Append("  *** TEST MODE *** TEST MODE *** TEST MODE *** TEST MODE *** TEST MODE ***")
        ElseIf gvUseArchive Then
            TempString.Append("  *** CONNECTED TO THE ARCHIVE DATABASE ***")
        End If

        Return TempString.ToString
    End Function

    ''' <summary>
    ''' Returns billable hours for a tow. In WA a True SwapAgencyRateType gives a flat 1 hour;
    ''' otherwise elapsed minutes are charged with a one-hour minimum and the leftover minutes
    ''' rounded up to the next quarter hour. For every other state the flag works the opposite way:
    ''' True charges exact elapsed hours with a one-hour minimum, and False gives a flat 1.
    ''' </summary>
    Friend Function HoursWorked(ByVal StartTime As Date, ByVal EndTime As Date, ByVal SwapAgencyRateType As Boolean) As Double
        Dim dblHoursWorked As Single, sglMinutesLeftOverFromHoursWorked As Single

        Select Case StateName
            Case Is = "WA"
                If SwapAgencyRateType Then
                    dblHoursWorked = 1
                Else
                    ' DateDiff counts whole minutes from StartTime to EndTime; the
                    ' first-day-of-week and first-week arguments have no effect on a minute
                    ' interval.
                    dblHoursWorked = DateDiff(DateInterval.Minute, StartTime, EndTime, vbSunday, FirstWeekOfYear.Jan1)

                    ' Anything under an hour bills as a full hour, including a negative span when
                    ' EndTime is earlier than StartTime.
                    If dblHoursWorked < 60 Then
                        dblHoursWorked = 1
                    Else
                        ' Splits the span into whole hours and leftover minutes: 135 minutes gives
                        ' 2 hours with 15 minutes left over, which the Select below turns into
                        ' 2.25.
                        sglMinutesLeftOverFromHoursWorked = dblHoursWorked Mod 60
                        dblHoursWorked = CDbl(dblHoursWorked \ 60)

                        ' Mod 60 yields 0 to 59, so the 46 To 60 case covers 46 to 59 and rounds
                        ' up to the next whole hour. A leftover of 0 adds nothing: 120 minutes
                        ' stays at 2.0, while 121 minutes becomes 2.25 and 166 minutes becomes 3.
                        Select Case sglMinutesLeftOverFromHoursWorked
                            Case 1 To 15
                                dblHoursWorked += 0.25
                            Case 16 To 30
                                dblHoursWorked += 0.5
                            Case 31 To 45
                                dblHoursWorked += 0.75
                            Case 46 To 60
                                dblHoursWorked += 1
                        End Select
                    End If
                End If

            Case Else
                If SwapAgencyRateType Then
                    ' Exact fractional hours with no quarter-hour rounding: 90 minutes gives 1.5,
                    ' and a 20-minute tow is raised to the 1-hour minimum by the check below.
                    dblHoursWorked = DateDiff(DateInterval.Minute, StartTime, EndTime, vbSunday, FirstWeekOfYear.Jan1) / 60

                    If dblHoursWorked < 1 Then
                        dblHoursWorked = 1
                    End If
                Else
                    dblHoursWorked = 1
                End If
        End Select

        Return dblHoursWorked
    End Function

    ''' <summary>
    ''' Storage charge is days times the daily rate. For IN only, the charge is capped by the
    ''' impound date: 2500 after the later cutoff, 2000 after the earlier cutoff up to the later
    ''' one, and 1500 on or before the earlier cutoff or when ImpoundDate cannot be parsed. Other
    ''' states are not capped here. Example: 40 days at 60 per day is 2400, which stays 2400 after
    ''' the later cutoff but drops to 2000 between the cutoffs.
    ''' </summary>
    Friend Function StorageDue(ByVal StorageTime As Double, ByVal StorageRate As Double, ByVal ImpoundDate As String) As Double
        Dim TempDouble As Double

        TempDouble = StorageTime * StorageRate

        Select Case StateName
            Case Is = "IN"
                Dim dtmImpoundDate As Date

                ' ImpoundDate arrives as text and TryParse reads it with the current culture. Text
                ' that fails to parse skips both cutoffs and takes the lowest cap at the Else
                ' branch.
                If Date.TryParse(ImpoundDate, dtmImpoundDate) Then
                    ' Both cutoffs are fixed literals parsed with the current culture, and the
                    ' tests are strict greater-than, so an impound timestamp exactly equal to a
                    ' cutoff takes the tier below it.
                    If dtmImpoundDate > Date.Parse("7/1/2021") Then
                        If dtmImpoundDate > Date.Parse("9/1/2025") Then
                            ' 1 Cap
                            If TempDouble > 2500 Then
                                TempDouble = 2500
                            End If
                        Else
                            ' 2 Cap
                            If TempDouble > 2000 Then
                                TempDouble = 2000
                            End If
                        End If
                    Else
                        ' 3 Cap
                        If TempDouble > 1500 Then
                            TempDouble = 1500
                        End If
                    End If
                Else
                    If TempDouble > 1500 Then
                        TempDouble = 1500
                    End If
                End If
        End Select

        Return TempDouble
    End Function

    ''' <summary>
    ''' Sum of misc charges, tax, base tow charge, storage and mileage. Tax arrives already computed
    ''' in the Tax argument: pcal_CoreInitialization builds it from TOTAL_TAX plus the tax rate
    ''' applied to tow, storage and mileage.
    ''' </summary>
    Friend Function AmountOfLien(ByVal Charges As Double, ByVal Tax As Double, ByVal BaseCharge As Double, ByVal Storage As Double, ByVal Mileage As Double, ByVal TaxRate As Double) As Double
        Return Charges + Tax + BaseCharge + Storage + Mileage
    End Function

    ''' <summary>
    ''' Same total as AmountOfLien with the tax term left out; pcal_CoreInitialization uses it for
    ''' LienNoTax, the untaxed balance and the surplus-funds comparison.
    ''' </summary>
    Friend Function AmountOfLienNoTax(ByVal MiscCharges As Double, ByVal BaseCharge As Double, ByVal Storage As Double, ByVal Mileage As Double, ByVal TaxRate As Double) As Double
        Return MiscCharges + BaseCharge + Storage + Mileage
    End Function

    ''' <summary>
    ''' Each amount is rounded to currency precision first, by formatting it with the current
    ''' culture and parsing it back with NumberStyles.Currency, and only then subtracted. So 250.456
    ''' owed with 50 paid and 0 discount yields about 200.46 rather than 200.456. The result stays a
    ''' Single, so small binary rounding remains in the returned value.
    ''' </summary>
    Friend Function BalanceDue(ByVal AmountOfLien As Single, ByVal Payments As Single, ByVal Discount As Single) As Single
        Dim TempSingle As Single, f_AmountOfLien As Single, f_Payments As Single, f_Discount As Single

        ' Formatting and parsing both use the current culture, so the currency symbol, grouping
        ' and decimal separators written by FormatCurrency are accepted again on the way back in.
        f_AmountOfLien = Single.Parse(FormatCurrency(AmountOfLien), System.Globalization.NumberStyles.Currency)
        f_Payments = Single.Parse(FormatCurrency(Payments), System.Globalization.NumberStyles.Currency)
        f_Discount = Single.Parse(FormatCurrency(Discount), System.Globalization.NumberStyles.Currency)
        ' A negative result means payments and discount exceed the lien; nothing clamps the
        ' balance at zero, so callers see the overpayment as a negative amount.
        TempSingle = f_AmountOfLien - (f_Payments + f_Discount)

        Return TempSingle
    End Function

    ''' <summary>
    ''' Storage time from start to end of impound with RemoveStorage days taken off. WA bills in
    ''' half days from the exact minutes between the two timestamps. Every other state counts
    ''' calendar days inclusively, so one day is charged even when start and end fall on the same
    ''' date.
    ''' </summary>
    Friend Function CalculatorStorageTime(ByVal EndImpound As Date, ByVal StartImpound As Date, RemoveStorage As Double) As Double
        Dim sglHoursAfterDays As Single, dblStorageTime As Double
        ' Formatting to a date-only string and converting back drops the time of day, leaving
        ' midnight of each date for the calendar-day counts below.
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dtmEndImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")

        Select Case StateName
            Case "CA", "FL", "IN", "TX"
                ' RemoveStorage is scaled to minutes here and divided back to days in the next
                ' line, so for these states it subtracts whole or fractional days unchanged.
                RemoveStorage = RemoveStorage * 1440

                ' Inclusive calendar-day count: start on the 3rd and end on the 5th with 1 removed
                ' day gives 2 - 1 + 1 = 2 days.
                dblStorageTime = DateDiff(DateInterval.Day, dtmStartImpoundDate, dtmEndImpoundDate, vbSunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
            Case "WA"
                RemoveStorage = RemoveStorage * 1440

                ' WA works from the full timestamps, not the date-only copies, so the time of day
                ' at start and end changes the result.
                dblStorageTime = DateDiff(DateInterval.Minute, StartImpound, EndImpound, vbSunday, FirstWeekOfYear.Jan1) - RemoveStorage
                ' Whole days plus a half-day step: 2000 minutes is 1 day with 560 left, charged
                ' 1.5; 2200 minutes is 1 day with 760 left, charged 2; exactly 1440 minutes leaves
                ' 0 and charges 1.
                sglHoursAfterDays = dblStorageTime Mod 1440
                dblStorageTime = dblStorageTime \ 1440

                ' A negative remainder, which occurs when removed time exceeds elapsed time,
                ' matches neither case and adds nothing to the whole-day part.
                Select Case sglHoursAfterDays
                    Case 1 To 720
                        dblStorageTime += 0.5
                    Case 721 To 1440
                        dblStorageTime += 1
                End Select
            Case Else
                RemoveStorage = RemoveStorage * 1440
                dblStorageTime = DateDiff(DateInterval.Day, dtmStartImpoundDate, dtmEndImpoundDate, vbSunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End Select

        Return dblStorageTime
    End Function

    ''' <summary>
    ''' Storage days for states without a specific rule, counted from the impound end, as WA does,
    ''' where CA, FL, IN and TX count from the impound start. The effective end is the release date
    ''' if recorded and not in the future, else the auction date under the same test, else now. The
    ''' count runs inclusively from the impound end date to that effective date, less RemoveStorage
    ''' days, and the chosen date is handed back through parEffectiveReleaseDate.
    ''' </summary>
    Friend Function Default_StorageTime(ByVal InvoiceNumber As String _
    , ByVal EndImpound As Date _
    , ByVal RemoveStorage As Double _
    , ByVal ReleaseDate As Date _
    , ByVal AuctionDate As Date _
    , ByVal ShowError As Boolean _
    , ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder
        Dim TempDouble As Double
        ' A round trip through a minute-precision string drops the seconds from EndImpound before
        ' it is used.
        Date.TryParse(Format(EndImpound, "MM/dd/yyyy HH:mm"), EndImpound)
        ' Date-only copy of the impound end, midnight of that day, used as the start of the day
        ' count.
        Dim dtmEndImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")

        ' Converted to minutes here and back to days in the final formula, so the net effect is
        ' subtracting RemoveStorage days.
        RemoveStorage = RemoveStorage * 1440

        Dim dateEffective As Date
        'Defect 181134 - needed to use Date version
        If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                ' Neither a release date nor an auction date is recorded, so storage keeps running
                ' up to the current moment and the result grows each day.
                dateEffective = Now
            Else
                'If auctionDate is later than Now, then return Now
                'Else, return auction date
                If "" + AuctionDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = AuctionDate
                End If
            End If
        Else
            'below: does the same thing as the snippet above with Auction Date.
            'If ReleaseDate is later than Now(/NowDate), then return Now
            'Else, return ReleaseDate
            If "" + ReleaseDate.ToString > Now Then
                dateEffective = Now
            Else
                dateEffective = ReleaseDate
            End If
        End If

        ' DateValue strips the time, so the day difference is taken between two midnights. Impound
        ' end on the 10th and an effective date on the 14th at 18:00 give 4 + 1 = 5 days with
        ' nothing removed.
        Dim modifiedDate As Date = DateValue(dateEffective)
        ' Callers receive the effective date with its time of day intact, not the midnight used
        ' for counting.
        parEffectiveReleaseDate = dateEffective
        TempDouble = DateDiff(DateInterval.Day, dtmEndImpoundDate, modifiedDate _
                              , FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        Return TempDouble
    End Function

    ''' <summary>
    ''' Auction-time variant of Default_StorageTime. The effective end is the later of AuctionDate
    ''' and EndImpound, and an unset auction date falls back to EndImpound. The release date and the
    ''' clock are not consulted, so the value does not grow from one day to the next.
    ''' </summary>
    Friend Function Default_StorageTime_Auction(ByVal InvoiceNumber As String, ByVal EndImpound As Date, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        Date.TryParse(Format(EndImpound, "MM/dd/yyyy HH:mm"), EndImpound)
        Dim dtmEndImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440
        'Defect 181167
        If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
            ' No auction date: the span is zero days, and the +1 in the final formula still bills
            ' one day, less any removed days.
            dateEffective = EndImpound
        Else
            ' An auction date earlier than the impound end would give a negative span, so
            ' EndImpound is used instead, which again yields 1 day.
            If AuctionDate > EndImpound Then
                dateEffective = AuctionDate
            Else
                dateEffective = EndImpound
            End If
        End If
        modifiedDate = DateValue(dateEffective)
        parEffectiveReleaseDate = dateEffective
        ' Inclusive day count from the impound end date to the auction date: impound end on the
        ' 1st and auction on the 21st give 20 + 1 = 21 days with nothing removed.
        TempDouble = DateDiff(DateInterval.Day, dtmEndImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1

        Return TempDouble
    End Function

    ''' <summary>
    ''' Fixed status code for states without a lien workflow; Default_LienStatusText turns it into
    ''' the "not defined" message.
    ''' </summary>
    Friend Function Default_LienStatus() As Integer
        Return 101
    End Function

    ''' <summary>
    ''' Returns the same not-defined message whatever the status code, chosen only by VerboseLevel 1
    ''' to 3, and level 1 includes StateName in the text. Any other verbosity level leaves the text
    ''' empty, which produces "*Error 4".
    ''' </summary>
    Friend Function Default_LienStatusText(ByVal LienStatus As Integer, ByVal VerboseLevel As Integer) As String
        Dim TempString As String = ""

        Select Case LienStatus
            Case 101
                Select Case VerboseLevel
                    Case Is = 1
                        TempString = "Not Defined for " & StateName
                    Case Is = 2
                        TempString = "Lien Processing Status Not Defined for your State."
                    Case Is = 3
                        TempString = "The Lien Processing Status Rules have not been defined for your specific state."
                End Select
            Case Else
                Select Case VerboseLevel
                    Case Is = 1
                        TempString = "Not Defined for " & StateName
                    Case Is = 2
                        TempString = "Lien Processing Status Not Defined for your State."
                    Case Is = 3
                        TempString = "The Lien Processing Status Rules have not been defined for your specific state."
                End Select
        End Select

        ' Marker text returned when no message matched; the other LienStatusText functions return
        ' the same marker.
        If TempString = "" Then Return "*Error 4"

        Return TempString
    End Function

    ''' <summary>
    ''' California storage days from the impound start. The effective end follows the same release,
    ''' auction, now rule as Default_StorageTime. Under a full day of net minutes the charge is 1
    ''' day; otherwise it is the inclusive calendar-day count less removed days, capped according to
    ''' vehicle value, plate state and whether an INF1128 print date is recorded.
    ''' </summary>
    Friend Function CA_StorageTime(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal INF1128PrintDate As Date, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        ' Assigning the formatted string back into a Date drops the seconds from StartImpound.
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440
        'Defect 181134 - needed to use Date version
        If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                dateEffective = Now
            Else
                'If auctionDate is later than Now, then return Now
                'Else, return auction date
                If "" + AuctionDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = AuctionDate
                End If
            End If
        Else
            'below: does the same thing as the snippet above with Auction Date.
            'If ReleaseDate is later than Now(/NowDate), then return Now
            'Else, return ReleaseDate
            If "" + ReleaseDate.ToString > Now Then
                dateEffective = Now
            Else
                dateEffective = ReleaseDate
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        ' Unlike the other states, modifiedDate keeps its time of day here. Because the start is
        ' midnight of the impound date, the day count still measures from the start of that date.
        modifiedDate = dateEffective
        ' Net minutes decide between the 1-day minimum and the day count. Start at 08:00 on day 1
        ' and an effective time of 07:00 on day 3 give 2820 minutes, at least 1440, so the count
        ' becomes 2 + 1 = 3 days before caps.
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        If TempDouble >= 1440 Then
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1

            ' Caps by case. For a value of 500 or less with CA plates, the cap is 60 days with an
            ' INF1128 print date past the sentinel and 15 without. For 500 or less with other
            ' plates, it is 120 and 15. For a value above 500, it is 120 and 60. Example: a 90-day
            ' count for a 300-value CA-plated vehicle with no print date becomes 15.
            If VehicleValue <= 500 Then
                Select Case VehicleState
                    Case "CA"
                        ' A date later than the sentinel counts as recorded.
                        ' pcal_CoreInitialization passes a fixed later date literal, so report
                        ' totals built there take the 60 or 120 caps.
                        If INF1128PrintDate > #1/1/1901# Then
                            If TempDouble > 60 Then TempDouble = 60
                        Else
                            If TempDouble > 15 Then TempDouble = 15
                        End If
                    Case Else
                        If INF1128PrintDate > #1/1/1901# Then
                            If TempDouble > 120 Then TempDouble = 120
                        Else
                            If TempDouble > 15 Then TempDouble = 15
                        End If
                End Select
            Else
                If INF1128PrintDate > #1/1/1901# Then
                    If TempDouble > 120 Then TempDouble = 120
                Else
                    If TempDouble > 60 Then TempDouble = 60
                End If
            End If
        Else
            'NOTE - RETURN IS 1 DAY IF LESS THAN 1440 MINUTES
            TempDouble = 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Auction-time variant of CA_StorageTime. The span ends at the later of AuctionDate and
    ''' StartImpound, and an unset auction date means StartImpound. The same 1-day minimum and
    ''' value-based caps then apply.
    ''' </summary>
    Friend Function CA_StorageTime_Auction(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal INF1128PrintDate As Date, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440
        'Defect 181167
        If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
            ' With no auction date the span is zero minutes, below 1440, so the result is the
            ' 1-day minimum.
            dateEffective = StartImpound
        Else
            If AuctionDate > StartImpound Then
                dateEffective = AuctionDate
            Else
                dateEffective = StartImpound
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        modifiedDate = dateEffective
        ' An auction 2 days and 4 hours after the start gives 3120 minutes, above 1440, so the
        ' inclusive day count 2 + 1 = 3 applies before the caps.
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        If TempDouble >= 1440 Then
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1

            If VehicleValue <= 500 Then
                Select Case VehicleState
                    Case "CA"
                        If INF1128PrintDate > #1/1/1901# Then
                            If TempDouble > 60 Then TempDouble = 60
                        Else
                            If TempDouble > 15 Then TempDouble = 15
                        End If
                    Case Else
                        If INF1128PrintDate > #1/1/1901# Then
                            If TempDouble > 120 Then TempDouble = 120
                        Else
                            If TempDouble > 15 Then TempDouble = 15
                        End If
                End Select
            Else
                If INF1128PrintDate > #1/1/1901# Then
                    If TempDouble > 120 Then TempDouble = 120
                Else
                    If TempDouble > 60 Then TempDouble = 60
                End If
            End If
        Else
            'NOTE - RETURN IS 1 DAY IF LESS THAN 1440 MINUTES
            TempDouble = 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Works out the next California lien step as a numeric code: 1xx for a salvage value up to
    ''' 500, 3xx above 4000 and 2xx in between. Checks run in a fixed order and return at the first
    ''' step not yet done, so a form date left at the sentinel stops the walk at that form's code
    ''' even if later dates are filled in. Time-based steps compare date offsets with Now, so the
    ''' code can change without any data changing; CA_LienStatusText turns the code into text.
    ''' </summary>
    Friend Function CA_LienStatus(
                  ByVal SalvageValue As Double, ByVal InvoiceNumber As String, ByVal INF1126Print As Date, ByVal INF1126Return As Date, ByVal DMVStop As Boolean, ByVal LSUContacted As Boolean,
                  ByVal DMVStopCleared As Date, ByVal NoDMVRecord As Boolean, ByVal REG6xxPrint As Date, ByVal LSA As Boolean, ByVal LSA_Date As Date, ByVal AdvertiseDate As Date, ByVal Opposition As Boolean,
                  ByVal OppositionDate As Date, ByVal CourtActionFiled As Boolean, ByVal CourtFileDate As Date, ByVal OppositionCleared As Boolean, ByVal OppClearDate As Date, ByVal OppClearRelease As Boolean,
                  ByVal OppClearCourt As Boolean, ByVal OppClearCVC22851 As Boolean, ByVal OppRequestLS As Boolean, ByVal OppRequestLSDate As Date, ByVal AuctionDate As Date) As Integer

        ' Resolution type for a cleared opposition. If several flags are set, release wins over
        ' court and court wins over CVC22851. NONE routes to the "specify resolution" codes 110,
        ' 212 and 307.
        Dim strOppClearType As String

        ' Lien Statuses
        ' 1xx = Under $500, 2xx = $500 to $4,000, 3xx = Over $4,000

        If OppClearRelease Then
            strOppClearType = "RELEASE"
        ElseIf OppClearCourt Then
            strOppClearType = "COURT"
        ElseIf OppClearCVC22851 Then
            strOppClearType = "CVC22851"
        Else
            strOppClearType = "NONE"
        End If

        ' Value bands: exactly 500 belongs to the low band, and exactly 4000 falls to the middle
        ' band under Case Else.
        Select Case SalvageValue
            Case Is <= 500 ' Under $500
                '--------------------------------------------------
                If INF1126Print = #1/1/1901# Then Return 101 '101 = 'Print INF1126'
                If IsNothing(INF1126Print) Then Return 101
                '--------------------------------------------------
                If INF1126Return = #1/1/1901# Then Return 102
                If IsNothing(INF1126Return) Then Return 102
                '--------------------------------------------------
                If NoDMVRecord Then
                    ' No DMV record: once the REG 6xx form is printed the vehicle goes straight to
                    ' 104, with no waiting period and no opposition check.
                    If REG6xxPrint = #1/1/1901# Then Return 103
                    If IsNothing(REG6xxPrint) Then Return 103
                    Return 104
                Else
                    '--------------------------------------------------
                    If REG6xxPrint = #1/1/1901# Then Return 105
                    If IsNothing(REG6xxPrint) Then Return 105
                    '--------------------------------------------------
                    If Not Opposition Then
                        ' Disposal waits 15 days after the REG 6xx print. With a print date on the
                        ' 1st, the status is 106 until the same time on the 16th and 107 after
                        ' that.
                        If DateAdd(DateInterval.Day, 15, REG6xxPrint) <= Now Then
                            Return 107 ' Ready to Dispose
                        Else
                            Return 106 ' Pending Disposal Date
                        End If
                    Else
                        ' With an opposition recorded, a set LSA flag short-circuits the remaining
                        ' opposition checks and returns 116.
                        If LSA Then Return 116 ' Opposition file cleared
                        '--------------------------------------------------
                        If OppClearDate = #1/1/1901# Then
                            ' The opposition is not yet cleared: 108 until a court file date is
                            ' recorded, then 109.
                            If CourtFileDate = #1/1/1901# Then Return 108
                            If IsNothing(CourtFileDate) Then Return 108
                            Return 109
                        ElseIf IsNothing(OppClearDate) Then
                            If CourtFileDate = #1/1/1901# Then Return 108
                            If IsNothing(CourtFileDate) Then Return 108
                            Return 109
                        Else
                            ' Once the opposition is cleared, a recorded LS request flag jumps
                            ' straight to 115; otherwise the resolution type decides the step.
                            If OppRequestLS Then Return 115
                            Select Case strOppClearType
                                Case Is = "RELEASE"
                                    If OppRequestLSDate = #1/1/1901# Then Return 111
                                    If IsNothing(OppRequestLSDate) Then Return 111
                                    Return 115
                                Case Is = "CVC22851"
                                    If OppRequestLSDate = #1/1/1901# Then Return 112
                                    If IsNothing(OppRequestLSDate) Then Return 112
                                    Return 115
                                Case Is = "COURT"
                                    ' A court resolution waits 35 days from the clear date.
                                    ' Cleared on the 1st, the status is 113 until the same time on
                                    ' the 36th has passed, then 114 until the request date is
                                    ' recorded, then 115.
                                    If DateAdd(DateInterval.Day, 35, OppClearDate) < Now Then
                                        If OppRequestLSDate = #1/1/1901# Then Return 114
                                        If IsNothing(OppRequestLSDate) Then Return 114
                                        Return 115
                                    Else
                                        Return 113
                                    End If
                                Case Else
                                    Return 110
                            End Select
                        End If
                        '--------------------------------------------------
                    End If
                End If

            ' Over 4000 with no opposition, the REG 656 response must be recorded as LSA before
            ' the auction steps start; until then the status is 303.
            Case Is > 4000 '----------------------------------------------------------------------------
                ' Over $4000
                '--------------------------------------------------
                If INF1126Print = #1/1/1901# Then Return 301 '301 = 'Print REG656'
                If IsNothing(INF1126Print) Then Return 301
                '--------------------------------------------------
                If INF1126Return = #1/1/1901# Then Return 302
                If IsNothing(INF1126Return) Then Return 302
                '--------------------------------------------------
                If Not Opposition Then
                    If Not LSA Then Return 303 ' 303 = 'Record REG656 Response'
                    '--------------------------------------------------
                    If AuctionDate = #1/1/1901# Then Return 304 '304 = 'Set Auction Date'
                    If IsNothing(AuctionDate) Then Return 304
                    '--------------------------------------------------
                    If REG6xxPrint = #1/1/1901# Then Return 314
                    If IsNothing(REG6xxPrint) Then Return 314
                    ' Advertising window with no advertise date: 316 once the auction is less than
                    ' 20 days away and 315 before that. For an auction on the 30th, the status is
                    ' 315 until the 10th and 316 after it.
                    If AdvertiseDate = #1/1/1901# Then
                        If DateAdd(DateInterval.Day, -20, AuctionDate) < Now Then
                            Return 316 ' Print Advertisement
                        Else
                            Return 315 ' Pending REG280 Notices
                        End If
                    ElseIf IsNothing(AdvertiseDate) Then
                        If DateAdd(DateInterval.Day, -20, AuctionDate) < Now Then
                            Return 316 ' Print Advertisement
                        Else
                            Return 315 ' Pending REG280 Notices
                        End If
                    Else
                        ' After advertising: 317 before the auction, 318 during the 10 days after
                        ' it, and 319 once those 10 days have passed.
                        If AuctionDate < Now Then
                            If DateAdd(DateInterval.Day, 10, AuctionDate) < Now Then
                                Return 319 ' Auction Date Passed 2nd
                            Else
                                Return 318 ' Pending Sale (After Auction Date)
                            End If
                        Else
                            Return 317 ' Pending Auction Date
                        End If
                    End If
                Else
                    ' An opposition followed by LSA rejoins the auction path, but reports 313
                    ' instead of 304 when the auction date is missing.
                    If LSA Then
                        '--------------------------------------------------
                        If AuctionDate = #1/1/1901# Then Return 313
                        If IsNothing(AuctionDate) Then Return 313
                        '--------------------------------------------------
                        If REG6xxPrint = #1/1/1901# Then Return 314
                        If IsNothing(REG6xxPrint) Then Return 314
                        If AdvertiseDate = #1/1/1901# Then
                            If DateAdd(DateInterval.Day, -20, AuctionDate) < Now Then
                                Return 316 ' Print Advertisement
                            Else
                                Return 315 ' Pending REG280 Notices
                            End If
                        ElseIf IsNothing(AdvertiseDate) Then
                            If DateAdd(DateInterval.Day, -20, AuctionDate) < Now Then
                                Return 316 ' Print Advertisement
                            Else
                                Return 315 ' Pending REG280 Notices
                            End If
                        Else
                            If AuctionDate < Now Then
                                If DateAdd(DateInterval.Day, 10, AuctionDate) < Now Then
                                    Return 319 ' Auction Date Passed 2nd
                                Else
                                    Return 318 ' Pending Sale (After Auction Date)
                                End If
                            Else
                                Return 317 ' Pending Auction Date
                            End If
                        End If
                    Else
                        ' Same opposition handling as the low band with 3xx codes: 305 or 306
                        ' before clearing, then 312 on a recorded request, else 308, 309, 310 or
                        ' 311, or 307 according to resolution type.
                        If OppClearDate = #1/1/1901# Then
                            If CourtFileDate = #1/1/1901# Then Return 305
                            If IsNothing(CourtFileDate) Then Return 305
                            Return 306
                        ElseIf IsNothing(OppClearDate) Then
                            If CourtFileDate = #1/1/1901# Then Return 305
                            If IsNothing(CourtFileDate) Then Return 305
                            Return 306
                        Else
                            If OppRequestLS Then Return 312
                            Select Case strOppClearType
                                Case Is = "RELEASE"
                                    If OppRequestLSDate = #1/1/1901# Then Return 308
                                    If IsNothing(OppRequestLSDate) Then Return 308
                                    Return 312
                                Case Is = "CVC22851"
                                    If OppRequestLSDate = #1/1/1901# Then Return 309
                                    If IsNothing(OppRequestLSDate) Then Return 309
                                    Return 312
                                Case Is = "COURT"
                                    If DateAdd(DateInterval.Day, 35, OppClearDate) < Now Then
                                        If OppRequestLSDate = #1/1/1901# Then Return 311
                                        If IsNothing(OppRequestLSDate) Then Return 311
                                        Return 312
                                    Else
                                        Return 310
                                    End If
                                Case Else
                                    Return 307
                            End Select
                        End If
                    End If
                End If

            ' Middle band. A DMV stop must go through the LSU first, giving 203 until contacted
            ' and 204 until cleared. After that the auction path matches the no-stop branch below
            ' except for the missing-auction code, 205 here and 206 there.
            Case Else '----------------------------------------------------------------------------
                ' Over $500 and up to $4,000
                '--------------------------------------------------
                If INF1126Print = #1/1/1901# Then Return 201 '201 = 'Print INF1126'
                If IsNothing(INF1126Print) Then Return 201
                '--------------------------------------------------
                If INF1126Return = #1/1/1901# Then Return 202
                If IsNothing(INF1126Return) Then Return 202
                '--------------------------------------------------
                If DMVStop Then
                    If LSUContacted Then
                        '--------------------------------------------------
                        If DMVStopCleared = #1/1/1901# Then Return 204
                        If IsNothing(DMVStopCleared) Then Return 204
                        '--------------------------------------------------
                        If Not Opposition Then
                            '--------------------------------------------------
                            If AuctionDate = #1/1/1901# Then Return 205 '205 = 'Set Auction Date'
                            If IsNothing(AuctionDate) Then Return 205
                            '--------------------------------------------------
                            If DateAdd(DateInterval.Day, -41, AuctionDate) <= Now Then
                                If REG6xxPrint = #1/1/1901# Then Return 208
                                If IsNothing(REG6xxPrint) Then Return 208

                                ' Within 20 days of the auction the REG 668 posting date is
                                ' required: 219 until it is recorded, then 220 before the auction
                                ' and 221 after it. Outside that window a printed notice gives
                                ' 209.
                                If DateAdd(DateInterval.Day, -20, AuctionDate) < Now Then
                                    If AdvertiseDate = #1/1/1901# Then Return 219
                                    If IsNothing(AdvertiseDate) Then Return 219
                                    If AuctionDate < Now Then
                                        Return 221 ' Auction Date
                                    Else
                                        Return 220 ' Pending Auction  Date
                                    End If
                                Else
                                    Return 209 ' REG6xx Sent
                                End If
                            Else
                                Return 207 ' = 'Pending REG6xx Notices'
                            End If
                        Else
                            '--------------------------------------------------
                            If LSA Then
                                '--------------------------------------------------
                                If AuctionDate = #1/1/1901# Then Return 218
                                If IsNothing(AuctionDate) Then Return 218
                                ' After an opposition resolved by LSA the notice timing checks are
                                ' skipped; once an auction date exists, only the posting and
                                ' auction-date tests remain.
                                If AdvertiseDate = #1/1/1901# Then Return 219
                                If IsNothing(AdvertiseDate) Then Return 219
                                If AuctionDate < Now Then
                                    Return 221 ' Pending Auction Passed
                                Else
                                    Return 220 ' Pending Auction
                                End If
                                '--------------------------------------------------
                            Else
                                ' Unresolved opposition: 210 until a court action is filed, then
                                ' 211.
                                If OppClearDate = #1/1/1901# Then
                                    If CourtFileDate = #1/1/1901# Then Return 210
                                    If IsNothing(CourtFileDate) Then Return 210
                                    Return 211
                                ElseIf IsNothing(OppClearDate) Then
                                    If CourtFileDate = #1/1/1901# Then Return 210
                                    If IsNothing(CourtFileDate) Then Return 210
                                    Return 211
                                Else
                                    ' A cleared opposition mirrors the low band with 2xx codes:
                                    ' 217 on a recorded request, else 213, 214, 215 or 216, or 212
                                    ' according to resolution type.
                                    If OppRequestLS Then Return 217 ' Pending Authorization
                                    Select Case strOppClearType
                                        Case Is = "RELEASE"
                                            If OppRequestLSDate = #1/1/1901# Then Return 213
                                            If IsNothing(OppRequestLSDate) Then Return 213
                                            Return 217
                                        Case Is = "CVC22851"
                                            If OppRequestLSDate = #1/1/1901# Then Return 214
                                            If IsNothing(OppRequestLSDate) Then Return 214
                                            Return 217
                                        Case Is = "COURT"
                                            If DateAdd(DateInterval.Day, 35, OppClearDate) < Now Then
                                                If OppRequestLSDate = #1/1/1901# Then Return 216
                                                If IsNothing(OppRequestLSDate) Then Return 216
                                                Return 217
                                            Else
                                                Return 215
                                            End If
                                        Case Else
                                            Return 212
                                    End Select
                                End If
                            End If
                        End If
                    Else
                        ' DMV stop recorded but the LSU has not been contacted yet.
                        Return 203 ' = 'Contact LSU'
                    End If
                Else
                    ' No DMV stop: the same steps as the cleared-stop branch above, reached
                    ' without the LSU checks.
                    If Not Opposition Then
                        ' No DMV Stop, pending auction
                        '--------------------------------------------------
                        If AuctionDate = #1/1/1901# Then Return 206 '206 = 'Set Auction Date'
                        If IsNothing(AuctionDate) Then Return 206
                        '--------------------------------------------------
                        If DateAdd(DateInterval.Day, -41, AuctionDate) <= Now Then
                            If REG6xxPrint = #1/1/1901# Then Return 208
                            If IsNothing(REG6xxPrint) Then Return 208
                            If DateAdd(DateInterval.Day, -20, AuctionDate) < Now Then
                                If AdvertiseDate = #1/1/1901# Then Return 219
                                If IsNothing(AdvertiseDate) Then Return 219
                                If AuctionDate < Now Then
                                    Return 221 ' Auction Date
                                Else
                                    Return 220 ' Pending Auction  Date
                                End If
                            Else
                                Return 209 ' = 'Pending Auction'
                            End If
                        Else
                            Return 207 ' = 'Pending REG6xx Notices'
                        End If
                    Else
                        If LSA Then
                            '--------------------------------------------------
                            If AuctionDate = #1/1/1901# Then Return 218
                            If IsNothing(AuctionDate) Then Return 218
                            If AdvertiseDate = #1/1/1901# Then Return 219
                            If IsNothing(AdvertiseDate) Then Return 219
                            If AuctionDate < Now Then
                                Return 221 ' Pending Auction Passed
                            Else
                                Return 220 ' Pending Auction
                            End If
                        Else
                            If OppClearDate = #1/1/1901# Then
                                If CourtFileDate = #1/1/1901# Then Return 210
                                If IsNothing(CourtFileDate) Then Return 210
                                Return 211
                            ElseIf IsNothing(OppClearDate) Then
                                If CourtFileDate = #1/1/1901# Then Return 210
                                If IsNothing(CourtFileDate) Then Return 210
                                Return 211
                            Else
                                If OppRequestLS Then Return 217 ' Pending Authorization
                                Select Case strOppClearType
                                    Case Is = "RELEASE"
                                        If OppRequestLSDate = #1/1/1901# Then Return 213
                                        If IsNothing(OppRequestLSDate) Then Return 213
                                        Return 217
                                    Case Is = "CVC22851"
                                        If OppRequestLSDate = #1/1/1901# Then Return 214
                                        If IsNothing(OppRequestLSDate) Then Return 214
                                        Return 217
                                    Case Is = "COURT"
                                        If DateAdd(DateInterval.Day, 35, OppClearDate) < Now Then
                                            If OppRequestLSDate = #1/1/1901# Then Return 216
                                            If IsNothing(OppRequestLSDate) Then Return 216
                                            Return 217
                                        Else
                                            Return 215
                                        End If
                                    Case Else
                                        Return 212
                                End Select
                            End If
                        End If
                    End If
                End If
                '--------------------------------------------------
        End Select

    End Function

    ''' <summary>
    ''' Maps a CA_LienStatus code and a verbosity level (1 short, 2 medium, 3 long) to display text.
    ''' Some messages compute dates from the passed AuctionDate, REG6xxDate or OppClearDate, or from
    ''' Now. Codes or levels without an entry produce "*Error 4", and code 0 is the starting state
    ''' before any lien step exists.
    ''' </summary>
    Friend Function CA_LienStatusText(ByVal LienStatus As Integer, ByVal VerboseLevel As Integer, ByVal AuctionDate As Date, ByVal REG6xxDate As Date, ByVal NoDMVRecord As Boolean, ByVal OppClearDate As Date) As String

        Dim TempString As String = ""

        If IsNothing(AuctionDate) Then LienStatus = 0
        If IsNothing(REG6xxDate) Then LienStatus = 0
        If IsNothing(NoDMVRecord) Then LienStatus = 0

        '****************************************
        ' 0xx = All
        ' 1xx = Under $500, 2xx = $500 to $4,000, 3xx = Over $4,000
        Select Case LienStatus
            Case Is = 0     ' No status set
                Select Case VerboseLevel
                    ' Level 1 texts with a leading * name an action to take, and those without it
                    ' name a waiting state.
                    Case 1 : TempString = "*New"
                    Case 2 : TempString = "No Lien History, click the Lien Processing Status link to start one."
                    Case 3 : TempString = "No Lien History, click the Lien Processing Status link to start one."
                End Select

                '****************************************
            Case Is = 101   ' = "Print INF1126
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print INF 1126"
                    Case 2 : TempString = "The INF 1126 (or INF 70) form needs to be printed."
                    Case 3 : TempString = "The INF 1126 form needs to be printed, completed and sent to the DMV. Use the INF 70 form for out of state vehicles."
                End Select

                '****************************************
            Case Is = 102   ' = "Pending DMV/LSU Response"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending DMV/LSU"
                    Case 2 : TempString = "Waiting for INF 1126 (or INF 70) response from DMV."
                    Case 3 : TempString = "The INF 1126 form has been sent to the DMV. Waiting for their response."
                End Select

                '****************************************
            Case Is = 103 ' = "Print REG 684/686"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 684/686"
                    Case 2 : TempString = "Need to print REG 684 and REG 686"
                    Case 3 : TempString = "The INF 1126 form has been returned from the DMV and there is no record on file. Print and complete the REG 684 and REG 686 forms and provide them to the licensed dismantler or scrap iron processor, along with both the CLETS print out and the impound report."
                End Select

                '****************************************
            Case Is = 104 ' = "Ready to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Ready to Dispose"
                    Case 2 : TempString = "Vehicle is ready to be disposed."
                    Case 3 : TempString = "The INF 1126 form has been returned from the DMV and there is no record on file. The REG 684 and REG 686 forms have been printed. Provide them to the licensed dismantler or scrap iron processor, along with both the CLETS print out and the impound report."
                End Select

                '****************************************
            Case Is = 105 ' = "Print REG 684"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 684"
                    Case 2 : TempString = "Need to print a REG 684 form."
                    Case 3 : TempString = "The INF 1126 form has been returned from the DMV. Print and complete the REG 684 form and send a copy to the Registered Owner and all other Interested Parties."
                End Select

                '****************************************
            Case Is = 106 ' = "Pending Disposal Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Disposal Date"
                    ' Shows the disposal date 15 days after the REG 6xx date, the same offset
                    ' CA_LienStatus tests; the long form adds the opposition postmark deadline 10
                    ' days after that date.
                    Case 2 : TempString = "Waiting for the disposal date: " & FormatDateTime(DateAdd(DateInterval.Day, 15, REG6xxDate), DateFormat.GeneralDate)
                    Case 3 : TempString = "The REG 684 form has been sent to the Registered Owner and all other Interested Parties. Now waiting for the disposal date (" & FormatDateTime(DateAdd(DateInterval.Day, 15, REG6xxDate), DateFormat.GeneralDate) & ") or an opposition to the disposal postmarked by " & FormatDateTime(DateAdd(DateInterval.Day, 10, REG6xxDate), DateFormat.GeneralDate) & "."
                End Select

                '****************************************
            Case Is = 107 ' = "Ready to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Ready to Dispose"
                    Case 2 : TempString = "Vehicle is ready to be disposed."
                    Case 3 : TempString = "There are no oppositions filed against this vehicle disposal. Dispose of the vehicle by providing the licensed dismantler or scrap iron processor with a completed copy of forms REG 256, REG 686, the impound report and the REG 684 sent with postal receipts."
                End Select

                '****************************************
            Case Is = 108 ' = "Opposition Received, Need to File Court Action"
                Select Case VerboseLevel
                    Case 1 : TempString = "*File Court Action"
                    Case 2 : TempString = "Opposition received - need to file a court action or secure a release."
                    Case 3 : TempString = "An opposition has been filed to the disposal of this vehicle. Either secure a release from the opposing party or file a court action to proceed with the disposal."
                End Select

                '****************************************
            Case Is = 109 ' = "Pending Court Judgement"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Court"
                    Case 2 : TempString = "Opposition received, court action filed - Pending Judgement."
                    Case 3 : TempString = "An opposition has been filed to the disposal of this vehicle and a court action has been filed with the court. Now waiting for a court judgement or an unopened, unclaimed summons. You can still pursue a voluntary release by the opposing party."
                End Select

                '****************************************
            Case Is = 110 ' = "Pending Oppostion Resolution"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Specify Resolution"
                    Case 2 : TempString = "Need to specify the type of resolution that was received."
                    Case 3 : TempString = "A possible resolution to the opposition has been received! Please select if you either 1) Received a written release of interest from the opposing party, or 2) Received a court judgment in your favor, or 3) Received evidence that an attempt to serve the opposing party was unsuccessful."
                End Select

                '****************************************
            Case Is = 111 ' = "Send Release - Notify LSU"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Notify LSU"
                    Case 2 : TempString = "Send release of interest to Lien Sale Unit."
                    Case 3 : TempString = "A release of interest was received from the opposing party. Please send a copy of the release to the Lien Sales Unit with a request to resume the lien sale process for this vehicle."
                End Select

                '****************************************
            Case Is = 112 ' = "Print REG 659 - Proof of Failure to Serve"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 659"
                    Case 2 : TempString = "Need to print a REG 659 form."
                    Case 3 : TempString = "An attempt to serve the opposing party was unsuccessful. Print the REG 659 form stating that you were unable to serve the court papers and send it in to the Lien Sale Unit."
                End Select

                '****************************************
            Case Is = 113 ' = "Pending 35 days After Judgement"
                Select Case VerboseLevel
                    ' The date shown is 35 days after the opposition clear date, the same offset
                    ' CA_LienStatus uses to move from 113 to 114.
                    Case 1 : TempString = "Pending " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                    Case 2 : TempString = "Court judgment received - submit a Statement of Facts after " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                    Case 3 : TempString = "A court judgment was received in your favor! However, you should wait 35 days for payment or a possible appeal by the opposing party. You can submit a Statement of Facts to the Lien Sale Unit after " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                End Select

                '****************************************
            Case Is = 114 ' = "Print REG 256 - Request Authorization to Dispose of Vehicle
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 256"
                    Case 2 : TempString = "Print and submit a REG 256 form to the Lien Sale Unit"
                    Case 3 : TempString = "A court judgment was received in your favor! If you have not received a payment for the last 35 days you can print and submit a REG 256 form to the Lien Sale Unit requesting authorization to dispose of this vehicle."
                End Select

                '****************************************
            Case Is = 115 ' = "Pending LSU Authorization to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Authorization"
                    Case 2 : TempString = "LSU has been contacted, waiting for their response."
                    Case 3 : TempString = "A request to resume the disposal of this vehicle has been sent to the LSU. Now waiting for their response."
                End Select

                '****************************************
            Case Is = 116 ' = "Ready to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Ready to Dispose"
                    Case 2 : TempString = "Vehicle is ready to be disposed."
                    Case 3 : TempString = "The opposition has been cleared and an authorization to dispose has been received from the LSU, you can now dispose of the vehicle. Provide the licensed dismantler or scrap iron processor with a copy of any court judgment, or a copy of DMV's authorization to continue the disposal."
                End Select

                '****************************************
            Case Is = 201   ' = "Print INF1126
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print INF 1126"
                    Case 2 : TempString = "The INF 1126 (or INF 70) form needs to be printed."
                    Case 3 : TempString = "The INF 1126 form needs to be printed, completed and sent to the DMV. Use the INF 70 form for out of state vehicles."
                End Select

                '****************************************
            Case Is = 202   ' = "Pending DMV/LSU Response"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending DMV/LSU"
                    Case 2 : TempString = "Waiting for INF 1126 (or INF 70) response from DMV."
                    Case 3 : TempString = "The INF 1126 form has been sent to the DMV. Waiting for their response."
                End Select

                '****************************************
            Case Is = 203   ' = "Contact the Lien Sale Unit"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Contact LSU"
                    Case 2 : TempString = "DMV Stop placed on this lien - Contact Lien Sale Unit."
                    Case 3 : TempString = "The INF 1126 form has been returned from the DMV and there is a DMV Stop placed on this lien. Send a copy of the printout to the Lien Sale Unit with the possession date and your name and address. The Lien Sale Unit will review the DMV Stop to determine if the lien sale can be processed."
                End Select

                '****************************************
            Case Is = 204   ' = "Pending DMV/LSU Response"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending DMV/LSU"
                    Case 2 : TempString = "DMV Stop placed on this lien - Pending LSU response."
                    Case 3 : TempString = "The INF 1126 form has been returned from the DMV and there is a DMV Stop placed on this lien. The Lien Sale Unit has been contacted and will review the DMV Stop to determine if the lien sale can be processed. Now waiting for their response."
                End Select

                '****************************************
            Case Is = 205   ' = "Set the Auction Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    ' The suggested earliest auction date is 31 days from today, so this text
                    ' changes from day to day.
                    Case 2 : TempString = "Need to select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, Now), DateFormat.ShortDate) & "."
                    Case 3 : TempString = "The DMV Stop has been removed and an auction date can now be scheduled. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, Now), DateFormat.ShortDate) & " (more than 31 days from today)."
                End Select

                '****************************************
            Case Is = 206   ' = "Set the Auction Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    Case 2 : TempString = "Need to select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, Now), DateFormat.ShortDate) & "."
                    Case 3 : TempString = "The INF 1126 form has been returned from the DMV and an auction date can now be scheduled. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, Now), DateFormat.ShortDate) & " (more than 31 days from today)."
                End Select

                '****************************************
            Case Is = 207   ' = "Pending REG6xx Notices"
                Select Case VerboseLevel
                    ' Shows 40 days before the auction as the date when action is next needed.
                    Case 1 : TempString = "Pending " & FormatDateTime(DateAdd(DateInterval.Day, -40, AuctionDate), DateFormat.ShortDate)
                    Case 2 : TempString = "Auction Date has been set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate) & ". No action is required until " & FormatDateTime(DateAdd(DateInterval.Day, -40, AuctionDate), DateFormat.ShortDate) & "."
                End Select

                '****************************************
            Case Is = 208   ' = "Print REG6xx&REG6xxa Notices"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 668"
                    Case 2 : TempString = "The REG 668 form needs to be printed."
                    ' The long text depends on NoDMVRecord: with a DMV record the notice goes to
                    ' the owners and the DMV, without one it goes to interested parties and the
                    ' Lien Sale Unit.
                    Case 3 : If Not NoDMVRecord Then
                                 TempString = "Auction Date has been set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate) & ". The REG 668 form needs to be printed, completed and sent the Registered Owner, Legal Owner, any Interested Parties known to you and to the DMV via certified mail."
                             Else
                                 TempString = "Auction Date has been set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate) & ". The REG 668 form needs to be printed, completed and sent to any Interested Parties known to you and the Lien Sale Unit via certified mail."
                             End If
                End Select

                '****************************************
            Case Is = 209   ' = "Pending AuctionDate"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Waiting for the auction date: " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "The REG 668 form has been printed and sent. Now waiting for the auction date or an opposition to the auction, which ever comes first."
                End Select

                '****************************************
            Case Is = 210 ' = "Opposition Received, Need to File Court Action"
                Select Case VerboseLevel
                    Case 1 : TempString = "*File Court Action"
                    Case 2 : TempString = "Opposition received - need to file a court action or secure a release."
                    Case 3 : TempString = "An opposition has been filed to the auction of this vehicle. Either secure a release from the opposing party or file a court action to proceed with the auction."
                End Select

                '****************************************
            Case Is = 211 ' = "Pending Court Judgement"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Court"
                    Case 2 : TempString = "Opposition received, court action filed - Pending Judgement."
                    Case 3 : TempString = "An opposition has been filed to the auction of this vehicle and a court action has been filed with the court. Now waiting for a court judgement or an unopened, unclaimed summons. You can still pursue a voluntary release by the opposing party."
                End Select

                '****************************************
            Case Is = 212 ' = "Pending Oppostion Resolution"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Specify Resolution"
                    Case 2 : TempString = "Need to specify the type of resolution that was received."
                    Case 3 : TempString = "A possible resolution to the opposition has been received! Please select if you either 1) Received a written release of interest from the opposing party, or 2) Received a court judgment in your favor, or 3) Received evidence that an attempt to serve the opposing party was unsuccessful."
                End Select

                '****************************************
            Case Is = 213 ' = "Send Release - Notify LSU"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Notify LSU"
                    Case 2 : TempString = "Send release of interest to Lien Sale Unit."
                    Case 3 : TempString = "A release of interest was received from the opposing party. Please send a copy of the release to the Lien Sales Unit with a request to resume the lien sale process for this vehicle."
                End Select

                '****************************************
            Case Is = 214 ' = "Print REG 659"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 659"
                    Case 2 : TempString = "Need to print a REG 659 form."
                    Case 3 : TempString = "An attempt to serve the opposing party was unsuccessful. Print the REG 659 form stating that you were unable to serve the court papers and send it in to the Lien Sale Unit."
                End Select

                '****************************************
            Case Is = 215 ' = "Pending 35 days After Judgement"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                    Case 2 : TempString = "Court judgment received - submit a Statement of Facts after " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate) & "."
                    Case 3 : TempString = "A court judgment was received in your favor! However, you should wait 35 days for payment or a possible appeal by the opposing party. You can submit a Statement of Facts to the Lien Sale Unit after " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                End Select

                '****************************************
            Case Is = 216 ' = "Print REG 256"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 256"
                    Case 2 : TempString = "Print and submit a REG 256 form to the Lien Sale Unit."
                    Case 3 : TempString = "A court judgment was received in your favor! If you have not received a payment for the last 35 days you can print and submit a REG 256 form to the Lien Sale Unit requesting authorization to dispose of this vehicle."
                End Select

                '****************************************
            Case Is = 217 ' = "Pending LSU Authorization to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Authorization"
                    Case 2 : TempString = "LSU has been contacted, waiting for their response."
                    Case 3 : TempString = "A request to resume the disposal of this vehicle has been sent to the LSU. Now waiting for their response."
                End Select

                '****************************************
            Case Is = 218   ' = "Set Auction Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    Case 2 : TempString = "An auction date must be set for this lien sale."
                    ' The earliest auction date here is 10 days from today, shorter than the
                    ' 31-day lead in 205 and 206.
                    Case 3 : TempString = "The Lien Sale Unit has authorized the continuation of this lien sale. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 10, Now), DateFormat.ShortDate) & " (more than 10 days from today)."
                End Select

                '****************************************
            Case Is = 219   ' = "Post REG 668 Notice"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Post REG 668"
                    Case 2 : TempString = "Need to post the REG 668 for this lien sale."
                    Case 3 : TempString = "Auction is set, a REG 668 must be posted in a conspicuous place at your business office. If the sale occurs at a place other than your business office, a REG 668 must be posted at the sale site."
                End Select

                '****************************************
            Case Is = 220 '= "PendingAuctionDate"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Waiting for the auction date: " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "Waiting for the auction date: " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                End Select

                '****************************************
            Case Is = 221   ' = "Auction Date Passed"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Auction Date Passed"
                    Case 2 : TempString = "The auction date for this vehicle has passed."
                    Case 3 : TempString = "The auction date for this vehicle has passed. Destroy the license plates, print and complete the REG 168A and REG 138 forms and send them with any postal receipts to the DMV within 5 days of the auction."
                End Select

                '****************************************
            Case Is = 301 ' = "Print REG656"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 656"
                    Case 2 : TempString = "The REG 656 form needs to be printed."
                    Case 3 : TempString = "The REG 656 form needs to be printed, completed and sent to the Lien Sale Unit."
                End Select

                '****************************************
            Case Is = 302 ' = "Lien Sale Unit contacted, pending LSU response"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending DMV/LSU"
                    Case 2 : TempString = "REG 656 sent to the Lien Sale Unit - Pending LSU response."
                    Case 3 : TempString = "The REG 656 form has been sent to the Lien Sale Unit. Waiting for their response."
                End Select

                '****************************************
            Case Is = 303 ' = "Record REG656 Response"
                Select Case VerboseLevel
                    Case 1 : TempString = "*REG 656 Returned"
                    Case 2 : TempString = "REG 656 form has been returned - Need to record their response."
                    Case 3 : TempString = "The REG 656 form has been returned from the Lien Sale Unit. Please indicate if the Lien Sale is approved or if an Opposition was filed."
                End Select

                '****************************************
            Case Is = 304 ' = "Set Auction Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    ' The over-4000 band uses a 20-day lead from today for the earliest auction
                    ' date.
                    Case 2 : TempString = "Need to select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 20, Now), DateFormat.ShortDate)
                    Case 3 : TempString = "The REG 656 form has been returned from the Lien Sale Unit and an auction date can now be scheduled. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 20, Now), DateFormat.ShortDate) & " (more than 20 days from today)."
                End Select

                '****************************************
            Case Is = 305 ' = "Opposition Received, Need to File Court Action"
                Select Case VerboseLevel
                    Case 1 : TempString = "*File Court Action"
                    Case 2 : TempString = "Opposition received - need to file a court action or secure a release."
                    Case 3 : TempString = "An opposition has been filed to the auction of this vehicle. Either secure a release from the opposing party or file a court action to proceed with the auction."
                End Select

                '****************************************
            Case Is = 306 ' = "Pending Court Judgement"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Court"
                    Case 2 : TempString = "Opposition received, court action filed - Pending Judgement."
                    Case 3 : TempString = "An opposition has been filed to the auction of this vehicle and a court action has been filed with the court. Now waiting for a court judgement or an unopened, unclaimed summons. You can still pursue a voluntary release by the opposing party."
                End Select

                '****************************************
            Case Is = 307 ' = "Pending Oppostion Resolution"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Specify Resolution"
                    Case 2 : TempString = "Need to specify the type of resolution that was received."
                    Case 3 : TempString = "A possible resolution to the opposition has been received! Please select if you either 1) Received a written release of interest from the opposing party, or 2) Received a court judgment in your favor, or 3) Received evidence that an attempt to serve the opposing party was unsuccessful."
                End Select

                '****************************************
            Case Is = 308 ' = "Send Release - Notify LSU"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Notify LSU"
                    Case 2 : TempString = "Send release of interest to Lien Sale Unit."
                    Case 3 : TempString = "A release of interest was received from the opposing party. Please send a copy of the release to the Lien Sales Unit with a request to resume the lien sale process for this vehicle."
                End Select

                '****************************************
            Case Is = 309 ' = "Print REG 659 - Proof of Failure to Serve"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 659"
                    Case 2 : TempString = "Need to print a REG 659 form."
                    Case 3 : TempString = "An attempt to serve the opposing party was unsuccessful. Print the REG 659 form stating that you were unable to serve the court papers and send it in to the Lien Sale Unit."
                End Select

                '****************************************
            Case Is = 310 ' = "Pending 35 days After Judgement"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                    Case 2 : TempString = "Court judgment received - submit a Statement of Facts after " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate) & "."
                    Case 3 : TempString = "A court judgment was received in your favor! However, you should wait 35 days for payment or a possible appeal by the opposing party. You can submit a Statement of Facts to the Lien Sale Unit after " & FormatDateTime(DateAdd(DateInterval.Day, 35, OppClearDate), DateFormat.ShortDate)
                End Select

                '****************************************
            Case Is = 311 ' = "Print REG 256"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 256"
                    Case 2 : TempString = "Print and submit a REG 256 form to the Lien Sale Unit."
                    Case 3 : TempString = "A court judgment was received in your favor! If you have not received a payment for the last 35 days you can print and submit a REG 256 form to the Lien Sale Unit requesting authorization to dispose of this vehicle."
                End Select

                '****************************************
            Case Is = 312 ' = "Pending LSU Authorization to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Authorization"
                    Case 2 : TempString = "LSU has been contacted, waiting for their response."
                    Case 3 : TempString = "A request to resume the disposal of this vehicle has been sent to the LSU. Now waiting for their response."
                End Select

                '****************************************
            Case Is = 313    ' = "Set Auction Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    Case 2 : TempString = "Need to select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 20, Now), DateFormat.ShortDate) & "."
                    Case 3 : TempString = "The Lien Sale Unit has authorized the continuation of this lien sale. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 20, Now), DateFormat.ShortDate) & " (more than 20 days from today)."
                End Select

                '****************************************
            Case Is = 314    ' = "Print REG 280"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print REG 280"
                    Case 2 : TempString = "The REG 280 form needs to be printed."
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate) & ". The REG 280 form needs to be printed, completed and sent to the RO, LO, any Interested Parties and the DMV via certified mail."
                End Select

                '****************************************
            Case Is = 315    ' = "Pending 20 days"
                Select Case VerboseLevel
                    ' The action date is 20 days before the auction, matching the advertising
                    ' window in CA_LienStatus.
                    Case 1 : TempString = "Pending " & FormatDateTime(DateAdd(DateInterval.Day, -20, AuctionDate), DateFormat.ShortDate)
                    Case 2 : TempString = "Auction Date set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate) & ". No action is required until " & FormatDateTime(DateAdd(DateInterval.Day, -20, AuctionDate), DateFormat.ShortDate) & "."
                End Select

                '****************************************
            Case Is = 316    ' = "Print Advertisement"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print Advertisement"
                    Case 2 : TempString = "Need to print and submit the newspaper advertisement."
                    Case 3 : TempString = "Auction is set, now you need to give notice of the sale by advertising the sale for one day in a newspaper of general circulation in the county in which the vehicle is located."
                End Select

                '****************************************
            Case Is = 317    ' = "Pending AuctionDate"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Waiting for the Auction Date: " & FormatDateTime(AuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "All steps for the Lien Sale are complete, now waiting for the Auction Date set for " & FormatDateTime(AuctionDate, DateFormat.ShortDate) & "."
                End Select

                '****************************************
            Case Is = 318    ' = "Pending Sale (After Auction Date)"
                Select Case VerboseLevel
                    ' End of the 10-day waiting period after the auction; level 2 shows it with
                    ' the time of day, the other levels as a short date.
                    Case 1 : TempString = "Pending " & FormatDateTime(DateAdd(DateInterval.Day, 10, AuctionDate), DateFormat.ShortDate)
                    Case 2 : TempString = "In the mandatory 10-day 'waiting' period until " & FormatDateTime(DateAdd(DateInterval.Day, 10, AuctionDate), DateFormat.GeneralDate)
                    Case 3 : TempString = "Destroy the license plates then print and complete the REG 138 form. This vehicle is now in a mandatory 10-day 'waiting' period until " & FormatDateTime(DateAdd(DateInterval.Day, 10, AuctionDate), DateFormat.ShortDate) & ", after which the purchaser can take possession of the vehicle and apply for a transfer of ownership."
                End Select

                '****************************************
            Case Is = 319    ' = "Auction Date Passed"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Auction Date Passed"
                    Case 2 : TempString = "Print and submit the REG 168 and REG 338 forms."
                    Case 3 : TempString = "Both the auction and mandatory 10-day 'waiting' period for this vehicle have passed. Print the REG 168 and REG 338 forms and send them with any postal receipts to the DMV."
                End Select

                '****************************************
        End Select

        ' Reached for an unmatched status code or verbosity level.
        If TempString = "" Then Return "*Error 4"

        Return TempString
    End Function

    ''' <summary>
    ''' Florida storage days from the impound start, using the release, auction, now effective-date
    ''' rule. Up to 360 net minutes (six hours) after removed time bills zero days; beyond that the
    ''' inclusive calendar-day count less removed days applies. Example: impound at 22:00 and
    ''' release at 05:00 the next day is 420 minutes, so the count is 1 + 1 = 2 days.
    ''' </summary>
    Friend Function FL_StorageTime(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440

        'Defect 181134 - needed to use Date version
        If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                dateEffective = Now
            Else
                'If auctionDate is later than Now, then return Now
                'Else, return auction date
                If "" + AuctionDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = AuctionDate
                End If
            End If
        Else
            'below: does the same thing as the snippet above with Auction Date.
            'If ReleaseDate is later than Now(/NowDate), then return Now
            'Else, return ReleaseDate
            If "" + ReleaseDate.ToString > Now Then
                dateEffective = Now
            Else
                dateEffective = ReleaseDate
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        ' Date-only copy of the effective date for the day count; the minute test below still uses
        ' the full times.
        modifiedDate = DateValue(dateEffective)
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        ' 360 minutes or less after removal is free. 361 or more switches to day counting, so a
        ' same-day release after seven hours bills 0 + 1 = 1 day.
        If TempDouble < 361 Then
            TempDouble = 0
        Else
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Auction-time variant of FL_StorageTime. The span ends at the later of AuctionDate and
    ''' StartImpound, or StartImpound if the auction date is unset. With no auction date the span is
    ''' zero minutes and the result is 0 days.
    ''' </summary>
    Friend Function FL_StorageTime_Auction(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440

        'Defect 181167
        If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
            dateEffective = StartImpound
        Else
            ' An auction earlier than the impound start is ignored in favour of StartImpound,
            ' which again gives 0 days.
            If AuctionDate > StartImpound Then
                dateEffective = AuctionDate
            Else
                dateEffective = StartImpound
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        modifiedDate = DateValue(dateEffective)
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        ' With the auction span, 360 minutes or less still bills 0 days, the same free window as
        ' FL_StorageTime.
        If TempDouble < 361 Then
            TempDouble = 0
        Else
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Indiana storage days: the release, auction, now effective date, a 1-day minimum below 1440
    ''' net minutes, and otherwise the inclusive calendar-day count less removed days. Impound at
    ''' 20:00 and release at 09:00 the next day is 780 minutes, so 1 day is billed even though the
    ''' calendar count would be 2.
    ''' </summary>
    Friend Function IN_StorageTime(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440

        'Defect 181134 - needed to use Date version
        If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                dateEffective = Now
            Else
                'If auctionDate is later than Now, then return Now
                'Else, return auction date
                If "" + AuctionDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = AuctionDate
                End If
            End If
        Else
            'below: does the same thing as the snippet above with Auction Date.
            'If ReleaseDate is later than Now(/NowDate), then return Now
            'Else, return ReleaseDate
            If "" + ReleaseDate.ToString > Now Then
                dateEffective = Now
            Else
                dateEffective = ReleaseDate
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        modifiedDate = DateValue(dateEffective)
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        If TempDouble < 1440 Then
            TempDouble = 1
        Else
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Auction-time variant of IN_StorageTime, ending at the later of AuctionDate and StartImpound;
    ''' an unset auction date gives the 1-day minimum.
    ''' </summary>
    Friend Function IN_StorageTime_Auction(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440

        'Defect 181167
        If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
            dateEffective = StartImpound
        Else
            If AuctionDate > StartImpound Then
                dateEffective = AuctionDate
            Else
                dateEffective = StartImpound
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        modifiedDate = DateValue(dateEffective)
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        ' Below a full day of net minutes the result is 1; from 1440 minutes on, the day count
        ' takes over.
        If TempDouble < 1440 Then
            TempDouble = 1
        Else
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Next Indiana lien step: 1xx for junk vehicles and 2xx otherwise, returned at the first
    ''' missing step. Non-junk vehicles enter by one of three routes: normal owner lookup, no
    ''' Indiana record with no expanded search yet, or expanded search done. Routes that have owner
    ''' data join the same notification and auction sequence, 203 to 209. A completed search that
    ''' found no owner skips owner notification and uses 212 to 215.
    ''' </summary>
    Friend Function IN_LienStatus(
                          ByVal parImpoundEnd As Date,
                          ByVal parAuctionDate As Date,
                          ByVal parAuctionAdDate As Date,
                          ByVal IsJunk As Boolean,
                          ByVal BMVOwnerInfoDate As Date,
                          ByVal BMVResponseDate As Date,
                          ByVal OwnerNotificationDate As Date,
                          ByVal AuctionNotificationDate As Date,
                          ByVal NoINRecord As Boolean,
                          ByVal ExternalSearchDate As Date,
                          ByVal NoExtRecord As Boolean) As Integer

        ' Lien Statuses
        '1xx = Junk Vehicle
        '2xx = Not Junk Vehicle

        '****************************************
        If IsJunk Then
            ' Junk path: once the 322B date is set, the vehicle waits 30 days from impound end.
            ' Impound end on the 1st gives 102 until 30 days later at the same time, then 103.
            If BMVOwnerInfoDate = #1/1/1901# Then Return 101 '101 = 'Send 322B'
            If DateAdd(DateInterval.Day, CLng(30), parImpoundEnd) >= Now Then
                Return 102    ' Waiting for Disposal
            Else
                Return 103    ' Ready for Disposal
            End If
        Else
            If NoINRecord Then
                ' No Indiana record and no expanded search date yet: 210 until a BMV response date
                ' exists, then the owner-notification sequence.
                If ExternalSearchDate = #1/1/1901# Then
                    If BMVResponseDate = #1/1/1901# Then Return 210

                    ' Send Owner Notifications (15 days)
                    If OwnerNotificationDate = #1/1/1901# Then Return 203
                    ' Owner notices start a 15-day wait: sent on the 1st, the status is 204
                    ' through the same time on the 16th, then the auction steps follow.
                    If DateAdd(DateInterval.Day, 15, OwnerNotificationDate) >= Now Then Return 204

                    ' Waiting for a Sale Date
                    If parAuctionDate = #1/1/1901# Then Return 205
                    If AuctionNotificationDate = #1/1/1901# Then Return 206
                    If parAuctionAdDate = #1/1/1901# Then Return 207
                    ' Auction order: set the date (205), send auction notices (206), advertise
                    ' (207), then 208 before the auction moment and 209 once it has passed.
                    If parAuctionDate < Now Then Return 209 Else Return 208
                Else
                    ' Expanded search completed. With no owner found, the owner notices are
                    ' skipped entirely; otherwise the status is 211 until the BMV response date is
                    ' set.
                    If NoExtRecord Then
                        If parAuctionDate = #1/1/1901# Then Return 212

                        ' Advertise & Waiting for an Auction
                        If parAuctionAdDate = #1/1/1901# Then Return 213
                        ' Without owner notices only the advertisement is required before the
                        ' auction: 213, then 214 before the auction and 215 after it.
                        If parAuctionDate < Now Then Return 215 Else Return 214
                    Else
                        If BMVResponseDate = #1/1/1901# Then Return 211

                        ' Send Owner Notifications (15 days)
                        If OwnerNotificationDate = #1/1/1901# Then Return 203
                        If DateAdd(DateInterval.Day, 15, OwnerNotificationDate) >= Now Then Return 204

                        ' Waiting for a Sale Date
                        If parAuctionDate = #1/1/1901# Then Return 205
                        If AuctionNotificationDate = #1/1/1901# Then Return 206
                        If parAuctionAdDate = #1/1/1901# Then Return 207
                        If parAuctionDate < Now Then Return 209 Else Return 208
                    End If
                End If
            Else
                ' Owner information request not sent
                If BMVOwnerInfoDate = #1/1/1901# Then Return 201

                ' Owner information not received
                If BMVResponseDate = #1/1/1901# Then Return 202

                ' Send Owner Notifications (15 days)
                If OwnerNotificationDate = #1/1/1901# Then Return 203
                ' Normal route: request owner info (201), await the BMV response (202), then the
                ' same 15-day notification wait as the other routes.
                If DateAdd(DateInterval.Day, 15, OwnerNotificationDate) >= Now Then Return 204

                ' Waiting for a Sale Date
                If parAuctionDate = #1/1/1901# Then Return 205
                If AuctionNotificationDate = #1/1/1901# Then Return 206
                If parAuctionAdDate = #1/1/1901# Then Return 207
                If parAuctionDate < Now Then Return 209 Else Return 208
            End If
        End If

    End Function

    ''' <summary>
    ''' Text for IN_LienStatus codes by verbosity 1 to 3. Dates are derived from impound end,
    ''' auction date and owner notification date, and unmatched codes or levels give "*Error 4".
    ''' </summary>
    Friend Function IN_LienStatusText(ByVal LienStatus As Integer, ByVal VerboseLevel As Integer, ByVal parImpoundEnd As Date, ByVal parAuctionDate As Date, ByVal parBMVOwnerInfoDate As Date, ByVal parOwnerNotificationDate As Date) As String

        Dim TempString As String = ""

        If IsNothing(parBMVOwnerInfoDate) Then LienStatus = 0

        '****************************************
        Select Case LienStatus
            Case Is = 0     ' No status set
                Select Case VerboseLevel
                    Case 1 : TempString = "*New"
                    Case 2 : TempString = "No Lien History, click the Lien Processing Status link to start one."
                    Case 3 : TempString = "No Lien History, click the Lien Processing Status link to start one."
                End Select

                '****************************************
            Case Is = 101   ' = "Send BMV Form 322B"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Send 322B"
                    Case 2 : TempString = "The 322B needs to be sent to the BMV."
                    Case 3 : TempString = "The 322B form needs to be completed and sent to the BMV."
                End Select

                '****************************************
            Case Is = 102   ' = "Pending Disposal"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Disposal Date"
                    ' Shows impound end plus 31 days as the disposal date, while IN_LienStatus
                    ' moves to 103 once 30 days from impound end have passed.
                    Case 2 : TempString = "Waiting for the disposal date: " & FormatDateTime(DateAdd(DateInterval.Day, 31, parImpoundEnd), DateFormat.ShortDate)
                    Case 3 : TempString = "Form 322B has been submitted to the BMV, Now waiting for the disposal date, (" & FormatDateTime(DateAdd(DateInterval.Day, 31, parImpoundEnd), DateFormat.ShortDate) & ")."
                End Select

                '****************************************
            Case Is = 103 ' = "Ready to Dispose"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Ready to Dispose"
                    Case 2 : TempString = "Vehicle is ready to be disposed"
                    Case 3 : TempString = "Form 322B has been submitted to the BMV and at least 30 days has passed. The vehicle can be disposed of at this time."
                End Select

                '****************************************
            Case Is = 201  ' = "Request Owner Info"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Request Owner Info"
                    Case 2 : TempString = "Owner information needs to be obtained."
                    Case 3 : TempString = "The owner information needs to be obtained from either the BMV or an authorized 3rd party."
                End Select

                '****************************************
            Case Is = 202   ' = "Pending Owner Info Response"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Response"
                    Case 2 : TempString = "Waiting for a response for owner information."
                    Case 3 : TempString = "Owner information has been requested. Now waiting for a response to be provided."
                End Select

                '****************************************
            Case Is = 203   ' = "Send Owner Notifications"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Notify Owners"
                    Case 2 : TempString = "Need to send Owner Notifications"
                    Case 3 : TempString = "Owner information has been received. Need to send Owner Notifications to each known owner."
                End Select

                '****************************************
            Case Is = 204   ' = "Owner Notifications Sent"
                Select Case VerboseLevel
                    Case 1 : TempString = "Notifications Sent"
                    Case 2 : TempString = "Owner Notifications Sent, action pending on " & FormatDateTime(DateAdd(DateInterval.Day, 15, parOwnerNotificationDate), DateFormat.ShortDate)
                    Case 3 : TempString = "Owner Notifications have been sent, no action required until " & FormatDateTime(DateAdd(DateInterval.Day, 15, parOwnerNotificationDate), DateFormat.ShortDate)
                End Select

                '****************************************
            Case Is = 205   ' = "Set Auction Date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    ' The suggested earliest auction date is 31 days after owner notification; the
                    ' level 3 text also warns that the advertisement needs at least 15 days before
                    ' the sale.
                    Case 2 : TempString = "Need to select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, parOwnerNotificationDate), DateFormat.ShortDate) & "."
                    Case 3 : TempString = "An auction date should now be scheduled. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, parOwnerNotificationDate), DateFormat.ShortDate) & " (NOTE: An advertisement must be placed at least 15 days before the vehicle can be sold at auction - Be sure to allow yourself enough time to run this ad)"
                End Select

                '****************************************
            Case Is = 206   ' = "Notify owner of sale"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Notify Owners"
                    Case 2 : TempString = "Need to send Auction Notices."
                    ' parAuctionDate is concatenated directly, so it appears in the default
                    ' date-and-time text rather than the short date used elsewhere.
                    Case 3 : TempString = "The owners have not responded in the last 15 days and an auction date has been scheduled for " & parAuctionDate & ". Need to send Auction Notices to each known owner."
                End Select

                '****************************************
            Case Is = 207   ' = "Advertisement Needed"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Pending " & FormatDateTime(parAuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Auction Date has been set for " & FormatDateTime(parAuctionDate, DateFormat.ShortDate) & ". Need to advertise the auction in a newspaper"
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(parAuctionDate, DateFormat.ShortDate) & ". The auction now needs to be advertised in your local government agencies' listings of public notice."
                End Select

                '****************************************
            Case Is = 208   ' = "HoldForAuctionDate"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(parAuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Waiting for the auction date: " & FormatDateTime(parAuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(parAuctionDate, DateFormat.ShortDate) & ". No action is required until this time."
                End Select

                '****************************************
            Case Is = 209   ' = "Auction"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Auction Date Passed"
                    Case 2 : TempString = "The auction date for this vehicle has passed."
                    Case 3 : TempString = "The auction date for this vehicle has passed. If sold, give the purchaser all required documents to complete the transfer. Otherwise, take all required documents to the license branch, apply for titles and then dispose of the vehicle accordingly."
                End Select

                '****************************************
            Case Is = 210 ' = "No Vehicle Record"
                Select Case VerboseLevel
                    Case 1 : TempString = "*No Record Found"
                    Case 2 : TempString = "No Indiana vehicle record could be found."
                    Case 3 : TempString = "No Indiana vehicle record could be found. Per Indiana code, you will need to conduct an expanded search which may include searching a national VIN database."
                End Select

                '****************************************
            Case Is = 211   ' = "Pending Search"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Search"
                    Case 2 : TempString = "Waiting for expanded search results."
                    Case 3 : TempString = "You have started an expanded search for the vehicle's owner(s). No action required until the search is complete."
                End Select

                '****************************************
            Case Is = 212 ' = "Set Auction Date Necessary"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Set Auction Date"
                    Case 2 : TempString = "No vehicle owner information could be found."
                    Case 3 : TempString = "No vehicle owner information could be found. An auction date should now be scheduled. Select an auction date anytime after " & FormatDateTime(DateAdd(DateInterval.Day, 31, parOwnerNotificationDate), DateFormat.ShortDate) & " (NOTE: An advertisement must be placed at least 15 days before the vehicle can be sold at auction - Be sure to allow yourself enough time to run this ad)"
                End Select

                '****************************************
            Case Is = 213 ' Advertise
                Select Case VerboseLevel
                    Case 1 : TempString = "*Pending " & FormatDateTime(parAuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Auction Date has been set for " & FormatDateTime(parAuctionDate, DateFormat.ShortDate) & ". Need to advertise the auction in a newspaper"
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(parAuctionDate, DateFormat.ShortDate) & ". The auction now needs to be advertised in your local government agencies' listings of public notice."
                End Select

                '****************************************
            Case Is = 214   ' Pending Auction
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending " & FormatDateTime(parAuctionDate, DateFormat.ShortDate)
                    Case 2 : TempString = "Waiting for the auction date: " & FormatDateTime(parAuctionDate, DateFormat.ShortDate)
                    Case 3 : TempString = "Auction Date has been set for " & FormatDateTime(parAuctionDate, DateFormat.ShortDate) & ". No action is required until this time."
                End Select

                '****************************************
            Case Is = 215   ' = "Auction"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Auction Date Passed"
                    Case 2 : TempString = "The auction date for this vehicle has passed."
                    Case 3 : TempString = "The auction date for this vehicle has passed. If sold, give the purchaser all required documents to complete the transfer. Otherwise, take all required documents to the license branch, apply for titles and then dispose of the vehicle accordingly."
                End Select

                '****************************************
        End Select

        If TempString = "" Then Return "*Error 4"
        Return TempString
    End Function

    ''' <summary>
    ''' Texas storage days: the release, auction, now effective date, a 1-day minimum under 720 net
    ''' minutes (12 hours), and otherwise the inclusive calendar-day count less removed days.
    ''' Impound at 18:00 and release at 07:00 the next day is 780 minutes, so the count is 1 + 1 = 2
    ''' days.
    ''' </summary>
    Friend Function TX_StorageTime(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440

        'Defect 181134 - needed to use Date version
        If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                dateEffective = Now
            Else
                'If auctionDate is later than Now, then return Now
                'Else, return auction date
                If "" + AuctionDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = AuctionDate
                End If
            End If
        Else
            'below: does the same thing as the snippet above with Auction Date.
            'If ReleaseDate is later than Now(/NowDate), then return Now
            'Else, return ReleaseDate
            If "" + ReleaseDate.ToString > Now Then
                dateEffective = Now
            Else
                dateEffective = ReleaseDate
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        modifiedDate = DateValue(dateEffective)
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        ' Exactly 720 minutes switches to day counting: 12 hours within one date still gives 0 + 1
        ' = 1 day, and 12 hours across midnight gives 2.
        If TempDouble < 720 Then
            TempDouble = 1
        Else
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Auction-time variant of TX_StorageTime, ending at the later of AuctionDate and StartImpound;
    ''' an unset auction date gives the 1-day minimum.
    ''' </summary>
    Friend Function TX_StorageTime_Auction(ByVal InvoiceNumber As String, ByVal StartImpound As Date, ByVal VehicleValue As Double, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal VehicleState As String, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim Messages As New StringBuilder, TempDouble As Double
        StartImpound = Format(StartImpound, "MM/dd/yyyy HH:mm")
        Dim dtmStartImpoundDate As Date = Format(StartImpound, "MM/dd/yyyy")
        Dim dateEffective As Date
        Dim modifiedDate As Date

        RemoveStorage = RemoveStorage * 1440

        'Defect 181167
        If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
            dateEffective = StartImpound
        Else
            If AuctionDate > StartImpound Then
                dateEffective = AuctionDate
            Else
                dateEffective = StartImpound
            End If
        End If
        parEffectiveReleaseDate = dateEffective
        modifiedDate = DateValue(dateEffective)
        TempDouble = DateDiff(DateInterval.Minute, StartImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage

        If TempDouble < 720 Then
            TempDouble = 1
        Else
            TempDouble = DateDiff(DateInterval.Day, dtmStartImpoundDate, modifiedDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - (RemoveStorage / 1440) + 1
        End If

        Return TempDouble
    End Function

    ''' <summary>
    ''' Date a WA vehicle counts as abandoned, returned as text. A negative HoldTime means an
    ''' indefinite hold and gives now plus one year, time included. Otherwise the period is 7200
    ''' minutes (5 days), plus HoldTime days when Deposit is set, added to EndImpound and cut to a
    ''' date. Impound end on the 10th at 15:00 with HoldTime 2 and a deposit gives 10080 minutes, 7
    ''' days, so the 17th.
    ''' </summary>
    Friend Function WA_AbandonedDate(ByVal EndImpound As Date, ByVal HoldTime As Double, ByVal Deposit As Boolean) As String

        Dim dateEffective As Date

        If HoldTime < 0 Then
            ' Indefinite hold.. Ignore holds
            dateEffective = DateAdd(DateInterval.Year, 1, Now)
        Else
            If Deposit Then
                HoldTime = HoldTime * 1440
                ' Deposit hold time on
            Else
                ' Without a deposit the hold does not extend the abandon date.
                HoldTime = 0
                ' Deposit hold time off
            End If

            'Changed to 7200 minutes from default 30 days     ' WA
            Dim dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned As Double

            If Deposit Then
                dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned = 7200 + HoldTime
            Else
                dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned = 7200
            End If

            ' Minutes become days here, and the next line turns days into hours for DateAdd, so a
            ' fractional HoldTime such as 0.5 adds 12 hours.
            dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned = dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned / 1440

            ' Formatting to a date-only string and converting back drops the time of day; the
            ' String return then turns that Date into text in the current culture.
            dateEffective = Format(DateAdd(DateInterval.Hour, dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned * 24, EndImpound), "MM/dd/yyyy")
        End If

        Return dateEffective

    End Function

    ''' <summary>
    ''' Builds the hold or abandonment message for a vehicle and returns its display colour through
    ''' TextColor. WA reports the abandon date, computed as in WA_AbandonedDate, against the release
    ''' or auction date. The other states report a plain hold of HoldTime days from EndImpound.
    ''' TextColor is set on each path: Maroon for a blocking state, DarkGreen for a clear one, and
    ''' Red for an auction before the abandon date.
    ''' </summary>
    Friend Function HoldNotification(ByVal EndImpound As Date, ByVal HoldTime As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByRef TextColor As System.Drawing.Color, ByVal Deposit As Boolean) As String
        Dim TempString As String
        Dim ReturnDate As Date

        Dim Messages As New StringBuilder

        Select Case StateName
            Case "CA", "FL", "IN", "TX"
                ' No hold gives an empty message. A negative HoldTime flags an indefinite hold,
                ' and a positive one ends at midnight of the day HoldTime days after EndImpound.
                If HoldTime = 0 Then
                    TempString = ""
                    TextColor = System.Drawing.Color.DarkGreen
                ElseIf HoldTime < 0 Then
                    TempString = "There is an indefinite hold on this vehicle"
                    TextColor = System.Drawing.Color.Maroon
                Else
                    ' Because the time is dropped, the hold counts as ended from midnight of that
                    ' day. Impound end on the 10th at 15:00 with HoldTime 2 gives the 12th, so
                    ' from 00:00 on the 12th the message says the vehicle can be released.
                    ReturnDate = Format(DateAdd(DateInterval.Hour, HoldTime * 24, EndImpound), "MM/dd/yyyy")
                    If ReturnDate < Now Then
                        TempString = "Vehicle can be released (Hold End: " & ReturnDate & ")"
                        TextColor = System.Drawing.Color.DarkGreen
                    Else
                        TempString = "Vehicle is on hold through " & ReturnDate
                        TextColor = System.Drawing.Color.Maroon
                    End If
                End If
            Case "WA"
                Dim ReturnDate2 As Date
                Dim dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned As Double
                Dim dateToday As Date

                If HoldTime < 0 Then
                    ' Messages is cleared before each insert so it holds exactly one message; the
                    ' same pattern repeats in the branches below.
                    Messages.Remove(0, Messages.Length)
                    Messages.Insert(0, "There is an indefinite hold on this vehicle")
                    TempString = Messages.ToString
                    TextColor = System.Drawing.Color.Maroon
                Else
                    If Deposit Then
                        HoldTime = HoldTime * 1440
                        ' Deposit hold time on
                    Else
                        HoldTime = 0
                        ' Deposit hold time off
                    End If

                    ' Same abandon arithmetic as WA_AbandonedDate: 7200 minutes plus the deposit
                    ' hold minutes, converted to days.
                    dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned = 7200 + HoldTime
                    dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned = dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned / 1440
                    ReturnDate2 = Format(DateAdd(DateInterval.Hour, dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned * 24, EndImpound), "MM/dd/yyyy")
                    ' Today and the impound end are cut to dates so the comparison below counts
                    ' calendar days, not elapsed hours.
                    dateToday = Format(Now, "MM/dd/yyyy")

                    Dim dtmEndImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")

                    ' With both release and auction dates unset, the vehicle counts as abandoned
                    ' once today is at least the abandon-day count past the impound end date. With
                    ' the 5-day period and impound on the 10th, that is from the 15th on.
                    If ReleaseDate.ToString = #1/1/1901# Then
                        'release Date is null
                        If AuctionDate.ToString = #1/1/1901# Then
                            If DateDiff(DateInterval.Day, dtmEndImpoundDate, dateToday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= dblDistanceFromEndOfImpoundDateToDateVehicleAbandoned Then
                                Messages.Remove(0, Messages.Length)
                                Messages.Insert(0, "Vehicle was abandoned on " & ReturnDate2)
                                TempString = Messages.ToString
                                TextColor = System.Drawing.Color.Maroon
                            Else
                                Messages.Remove(0, Messages.Length)
                                Messages.Insert(0, "Vehicle will be abandoned on " & ReturnDate2)
                                TempString = Messages.ToString
                                TextColor = System.Drawing.Color.DarkGreen
                            End If
                        Else
                            ' Auction date set: an auction after midnight of the abandon date
                            ' reports abandonment, and an auction at or before it is flagged in
                            ' red.
                            If AuctionDate > ReturnDate2 Then
                                Messages.Remove(0, Messages.Length)
                                Messages.Insert(0, "Vehicle was abandoned on " & ReturnDate2)
                                TempString = Messages.ToString
                                TextColor = System.Drawing.Color.Maroon
                            Else
                                Messages.Remove(0, Messages.Length)
                                Messages.Insert(0, "Auction Date is before the Abandon Date!")
                                TempString = Messages.ToString
                                TextColor = System.Drawing.Color.Red
                            End If
                        End If
                    Else
                        ' Release date set: a release after midnight of the abandon date still
                        ' reports abandonment, so a release at 10:00 on the abandon day itself
                        ' counts as after it.
                        If ReleaseDate > ReturnDate2 Then
                            Messages.Remove(0, Messages.Length)
                            Messages.Insert(0, "Vehicle was abandoned on " & ReturnDate2)
                            TempString = Messages.ToString
                            TextColor = System.Drawing.Color.Maroon
                        Else
                            Messages.Remove(0, Messages.Length)
                            Messages.Insert(0, "Storage was stopped before it was abandoned")
                            TempString = Messages.ToString
                            TextColor = System.Drawing.Color.DarkGreen
                        End If
                    End If
                End If
            ' States not listed above use the same hold message logic as CA, FL, IN and TX.
            Case Else
                If HoldTime = 0 Then
                    TempString = ""
                    TextColor = System.Drawing.Color.DarkGreen
                ElseIf HoldTime < 0 Then
                    TempString = "There is an indefinite hold on this vehicle"
                    TextColor = System.Drawing.Color.Maroon
                Else
                    ReturnDate = Format(DateAdd(DateInterval.Hour, HoldTime * 24, EndImpound), "MM/dd/yyyy")
                    If ReturnDate < Now Then
                        TempString = "Vehicle can be released (Hold End: " & ReturnDate & ")"
                        TextColor = System.Drawing.Color.DarkGreen
                    Else
                        TempString = "Vehicle is on hold through " & ReturnDate
                        TextColor = System.Drawing.Color.Maroon
                    End If
                End If
        End Select

        Return TempString

    End Function

    ''' <summary>
    ''' Washington storage in half-day units from the impound end, with the effective end from the
    ''' release, auction, now rule. When an AVR return date is recorded, storage counted after that
    ''' return is limited to 21600 minutes (15 days) unless NoTimeLimit is set. The minute total
    ''' less removed days is then turned into whole days plus a 0.5 or 1 step for the leftover
    ''' minutes.
    ''' </summary>
    Friend Function WA_StorageTime(ByVal InvoiceNumber As String, ByVal EndImpound As Date, ByVal AVRReturned As Date, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal NoTimeLimit As Boolean, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim dblTempDouble_1 As Double, dblTempDouble_2 As Double, sglHoursAfterDays As Single
        ' 15 days in minutes: the most storage time billed after the AVR return while NoTimeLimit
        ' is False.
        Dim Messages As New StringBuilder, lngLimitMinutes As Long = 21600

        '************************************************************************************************************************************
        'Impound Calcs.  Subtract the NOCAS response from the NOCASmailed.
        'AVR(Return minus the After number if not null) to NOCAS 20 days later + ((AVR Return - EndImpound Date) - AVR Return Date Time + EndImpound Date Time)

        EndImpound = Format(EndImpound, "MM/dd/yyyy HH:mm")

        ' Impound ends after v4_162_35Date use the newer method, which rebuilds the AVR return
        ' time; earlier impounds use the formula in the Else branch.
        If EndImpound > v4_162_35Date Then
            Dim dtmStartImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")
            ' Date-only copy of the AVR return, used below to attach the impound end's time of day
            ' to it.
            Dim dtmAVRReturnedDate As Date = Format(AVRReturned, "MM/dd/yyyy")
            Dim dateEffective As Date

            RemoveStorage = RemoveStorage * 1440

            'Defect 181134 - needed to use Date version
            If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
                ' Same effective-date rule as Default_StorageTime: the release date, else the
                ' auction date, else now, with a future date replaced by now.
                If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                    dateEffective = Now
                Else
                    'If auctionDate is later than Now, then return Now
                    'Else, return auction date
                    If "" + AuctionDate.ToString > Now Then
                        dateEffective = Now
                    Else
                        dateEffective = AuctionDate
                    End If
                End If
            Else
                'below: does the same thing as the snippet above with Auction Date.
                'If ReleaseDate is later than Now(/NowDate), then return Now
                'Else, return ReleaseDate
                If "" + ReleaseDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = ReleaseDate
                End If
            End If
            parEffectiveReleaseDate = dateEffective

            ' Unset AVR return: plain elapsed minutes from impound end to the effective date, less
            ' removed time, with no 15-day limit.
            If AVRReturned.ToString = #1/1/1901# Then
                dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
            Else
                ' The AVR return is rebuilt as its calendar date plus the impound end's time of
                ' day, so any time entered with the AVR return is ignored. Impound end at 14:30
                ' and an AVR return on the 20th give the 20th at 14:30.
                AVRReturned = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, dtmStartImpoundDate, EndImpound, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), dtmAVRReturnedDate)
                dblTempDouble_2 = DateDiff(DateInterval.Minute, AVRReturned, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                ' With the limit on, the post-AVR span is clamped to 21600, which then equals the
                ' limit and sends the calculation to the Else branch below.
                If NoTimeLimit = False Then
                    If dblTempDouble_2 > lngLimitMinutes Then
                        dblTempDouble_2 = lngLimitMinutes
                    End If
                End If

                ' Under 15 days since the AVR return, the full span from impound end is used. From
                ' 15 days on, the span is split into impound end to AVR return plus the post-AVR
                ' minutes. AVR returned 5 days after impound end and effective 30 days after it
                ' give 7200 + 21600 = 28800 minutes, 20 days, with the limit, and 7200 + 36000 =
                ' 43200, 30 days, with NoTimeLimit.
                If dblTempDouble_2 < lngLimitMinutes Then
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
                Else
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, AVRReturned, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + dblTempDouble_2 - RemoveStorage
                End If
            End If

            ' Half-day rounding as in the WA case of CalculatorStorageTime: 2000 minutes gives 1.5
            ' days and 2200 minutes gives 2.
            sglHoursAfterDays = dblTempDouble_1 Mod 1440
            dblTempDouble_1 = dblTempDouble_1 \ 1440

            Select Case sglHoursAfterDays
                Case 1 To 720
                    dblTempDouble_1 += 0.5
                Case 721 To 1440
                    dblTempDouble_1 += 1
            End Select

        Else

            ' Older method for impounds ending on or before v4_162_35Date.
            Dim dtmStartImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")
            Dim dateEffective As Date

            RemoveStorage = RemoveStorage * 1440

            'Defect 181134 - needed to use Date version
            If ("" + ReleaseDate.ToString) = #1/1/1901# Or ReleaseDate.ToString = "" Then
                If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                    dateEffective = Now
                Else
                    'If auctionDate is later than Now, then return Now
                    'Else, return auction date
                    If "" + AuctionDate.ToString > Now Then
                        dateEffective = Now
                    Else
                        dateEffective = AuctionDate
                    End If
                End If
            Else
                'below: does the same thing as the snippet above with Auction Date.
                'If ReleaseDate is later than Now(/NowDate), then return Now
                'Else, return ReleaseDate
                If "" + ReleaseDate.ToString > Now Then
                    dateEffective = Now
                Else
                    dateEffective = ReleaseDate
                End If
            End If
            parEffectiveReleaseDate = dateEffective

            If AVRReturned.ToString = #1/1/1901# Then
                dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
            Else
                ' Here the AVR return is used as passed, with its own time of day.
                dblTempDouble_2 = DateDiff(DateInterval.Minute, AVRReturned, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                If NoTimeLimit = False Then
                    If dblTempDouble_2 > lngLimitMinutes Then
                        dblTempDouble_2 = lngLimitMinutes
                    End If
                End If

                If dblTempDouble_2 < lngLimitMinutes Then
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
                Else
                    ' The older split starts from midnight of the impound end date instead of the
                    ' impound end time, and it ends at the AVR return's own time.
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, dtmStartImpoundDate, AVRReturned, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + dblTempDouble_2 - RemoveStorage
                End If
            End If

            sglHoursAfterDays = dblTempDouble_1 Mod 1440
            dblTempDouble_1 = dblTempDouble_1 \ 1440

            Select Case sglHoursAfterDays
                Case 1 To 720
                    dblTempDouble_1 += 0.5
                Case 721 To 1440
                    dblTempDouble_1 += 1
            End Select
        End If

        Return dblTempDouble_1
    End Function

    ''' <summary>
    ''' Auction-time variant of WA_StorageTime. The effective end is the later of AuctionDate and
    ''' EndImpound, or EndImpound if the auction date is unset, with the same AVR split, 15-day
    ''' limit and half-day rounding. Without an auction date and with nothing removed, the result is
    ''' 0 days.
    ''' </summary>
    Friend Function WA_StorageTime_Auction(ByVal InvoiceNumber As String, ByVal EndImpound As Date, ByVal AVRReturned As Date, ByVal RemoveStorage As Double, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal NoTimeLimit As Boolean, ByVal ShowError As Boolean, ByRef parEffectiveReleaseDate As Date) As Double
        Dim dblTempDouble_1 As Double, dblTempDouble_2 As Double, sglHoursAfterDays As Single
        Dim Messages As New StringBuilder, lngLimitMinutes As Long = 21600

        '************************************************************************************************************************************
        'Impound Calcs.  Subtract the NOCAS response from the NOCASmailed.
        'AVR(Return minus the After number if not null) to NOCAS 20 days later + ((AVR Return - EndImpound Date) - AVR Return Date Time + EndImpound Date Time)

        EndImpound = Format(EndImpound, "MM/dd/yyyy HH:mm")

        If EndImpound > v4_162_35Date Then
            Dim dtmStartImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")
            Dim dtmAVRReturnedDate As Date = Format(AVRReturned, "MM/dd/yyyy")
            Dim dateEffective As Date

            RemoveStorage = RemoveStorage * 1440

            'Defect 181167
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                ' No auction date: the span ends where it starts, so nothing accrues apart from
                ' the removed-time subtraction.
                dateEffective = EndImpound
            Else
                If AuctionDate > EndImpound Then
                    dateEffective = AuctionDate
                Else
                    dateEffective = EndImpound
                End If
            End If
            parEffectiveReleaseDate = dateEffective

            If AVRReturned.ToString = #1/1/1901# Then
                dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
            Else
                ' Same rebuild as in WA_StorageTime: the AVR return date takes the impound end's
                ' time of day.
                AVRReturned = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, dtmStartImpoundDate, EndImpound, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), dtmAVRReturnedDate)
                dblTempDouble_2 = DateDiff(DateInterval.Minute, AVRReturned, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                If NoTimeLimit = False Then
                    If dblTempDouble_2 > lngLimitMinutes Then
                        dblTempDouble_2 = lngLimitMinutes
                    End If
                End If

                ' The 15-day split works as in WA_StorageTime, with the auction date as the end of
                ' the post-AVR span.
                If dblTempDouble_2 < lngLimitMinutes Then
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
                Else
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, AVRReturned, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + dblTempDouble_2 - RemoveStorage
                End If
            End If

            sglHoursAfterDays = dblTempDouble_1 Mod 1440
            dblTempDouble_1 = dblTempDouble_1 \ 1440

            Select Case sglHoursAfterDays
                Case 1 To 720
                    dblTempDouble_1 += 0.5
                Case 721 To 1440
                    dblTempDouble_1 += 1
            End Select

        Else

            Dim dtmStartImpoundDate As Date = Format(EndImpound, "MM/dd/yyyy")
            Dim dateEffective As Date

            RemoveStorage = RemoveStorage * 1440

            'Defect 181167
            If ("" + AuctionDate.ToString) = #1/1/1901# Or AuctionDate.ToString = "" Then
                dateEffective = EndImpound
            Else
                If AuctionDate > EndImpound Then
                    dateEffective = AuctionDate
                Else
                    dateEffective = EndImpound
                End If
            End If
            parEffectiveReleaseDate = dateEffective

            If AVRReturned.ToString = #1/1/1901# Then
                dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
            Else
                dblTempDouble_2 = DateDiff(DateInterval.Minute, AVRReturned, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                If NoTimeLimit = False Then
                    If dblTempDouble_2 > lngLimitMinutes Then
                        dblTempDouble_2 = lngLimitMinutes
                    End If
                End If

                If dblTempDouble_2 < lngLimitMinutes Then
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, EndImpound, dateEffective, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - RemoveStorage
                Else
                    ' Older split from midnight of the impound end date to the AVR return as
                    ' passed, as in WA_StorageTime.
                    dblTempDouble_1 = DateDiff(DateInterval.Minute, dtmStartImpoundDate, AVRReturned, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + dblTempDouble_2 - RemoveStorage
                End If
            End If

            sglHoursAfterDays = dblTempDouble_1 Mod 1440
            dblTempDouble_1 = dblTempDouble_1 \ 1440

            Select Case sglHoursAfterDays
                Case 1 To 720
                    dblTempDouble_1 += 0.5
                Case 721 To 1440
                    dblTempDouble_1 += 1
            End Select
        End If

        Return dblTempDouble_1

    End Function

    ''' <summary>
    ''' Next WA lien step. A negative HoldDays, or a positive one with HoldDeposit, returns 101 (on
    ''' hold) before anything else. Vehicles out of inventory get a closing code from their release
    ''' and auction dates. Vehicles still in inventory go through NOVI print, the abandonment wait,
    ''' AVR print, AVR return and NOCAS print in that order.
    ''' </summary>
    Friend Function WA_LienStatus(ByVal HoldDays As Double, ByVal PrintNOVI As Boolean, ByVal PrintAVR As Boolean, ByVal PrintNOCAS As Boolean, ByVal ReleaseDate As Date, ByVal AuctionDate As Date, ByVal AVRReturn As Date, ByVal AbandonDate As Date, ByVal HoldDeposit As Boolean, ByVal IsInInventory As Boolean) As Integer

        ' Lien Statuses
        '1xx = Hold, notices, auction and release steps

        Dim HoldCalcDays As Boolean = True

        ' HoldCalcDays is set on each path, but the hold cases return immediately, so the block
        ' below runs only with it True.
        If HoldDays < 0 Then
            HoldCalcDays = False
            Return 101
        Else
            ' A positive hold without a deposit does not block the lien steps.
            If HoldDays > 0 Then
                If HoldDeposit Then
                    HoldCalcDays = False
                    Return 101
                Else
                    HoldCalcDays = True
                End If
            Else
                HoldCalcDays = True
            End If
        End If

        If HoldCalcDays Then
            ' Out of inventory: 112 if released, 111 if an auction date exists without a release
            ' date, 113 if neither is recorded.
            If IsInInventory = False Then
                If ReleaseDate = #1/1/1901# Then
                    If AuctionDate = #1/1/1901# Then
                        Return 113 'Missing Release Date and Auction Date
                    Else
                        Return 111 'Sold at Auction
                    End If
                Else
                    Return 112 'Released
                End If
            Else
                If ReleaseDate = #1/1/1901# Then
                    If AuctionDate = #1/1/1901# Then
                        ' Still Active
                        If PrintNOVI = False Then Return 102 'Print NOVI
                        ' Abandonment must have passed, meaning AbandonDate is at or before now,
                        ' before the AVR print step is reported.
                        If AbandonDate > Now Then Return 103 ' Waiting for abandoned time to lapse
                        If PrintAVR = False Then Return 104 'Print AVR
                        ' An unset AVR return holds the status at 105; a recorded return moves on
                        ' to the NOCAS print check.
                        If AVRReturn = #1/1/1901# Then Return 105 'Waiting for the AVR response
                        If PrintNOCAS = False Then Return 106 'Print NOCAS
                        Return 107    ' Waiting for Auction Date
                    Else
                        ' An auction date at or before now returns 109 regardless of the notice
                        ' steps. A future auction date reruns the notice checks and ends at 108
                        ' instead of 107.
                        If AuctionDate <= Now Then
                            Return 109    ' Auction date passed
                        Else
                            If PrintNOVI = False Then Return 102 'Print NOVI
                            If AbandonDate > Now Then Return 103 ' Waiting for abandoned time to lapse
                            If PrintAVR = False Then Return 104 'Print AVR
                            If AVRReturn = #1/1/1901# Then Return 105 'Waiting for the AVR response
                            If PrintNOCAS = False Then Return 106 'Print NOCAS Report
                            Return 108    ' Waiting for auction date
                        End If
                    End If
                Else
                    ' Still in inventory with a release date recorded.
                    Return 110  ' Release date set
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Text for WA_LienStatus codes by verbosity 1 to 3. Code 0 is the unknown state, and unmatched
    ''' codes or levels give "*Error 4".
    ''' </summary>
    Friend Function WA_LienStatusText(ByVal LienStatus As Integer, ByVal VerboseLevel As Integer) As String

        Dim TempString As String = ""

        Select Case LienStatus
            Case Is = 0 '= "Unknown"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Unknown"
                    Case 2 : TempString = "Unable to determine Lien History."
                    Case 3 : TempString = "Unable to determine Lien History."
                End Select

            Case Is = 101 '= "Vehicle is on hold"
                Select Case VerboseLevel
                    Case 1 : TempString = "On Hold"
                    Case 2 : TempString = "This vehicle presently is on Hold."
                    Case 3 : TempString = "This vehicle presently is on Hold. You are unable to process the lien on this vehicle until the hold has been lifted."
                End Select

            Case Is = 102 '= "Notice Needs to be Printed"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print NOVI"
                    Case 2 : TempString = "Need to print the Notice of Vehicle Impound."
                    Case 3 : TempString = "Need to print the Notice of Vehicle Impound (aka '24-hour notice')."
                End Select

            Case Is = 103 '= "Pending Abandonment Time"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Abandonment"
                    Case 2 : TempString = "Pending Abandonment."
                    Case 3 : TempString = "This vehicle is pending abandonment."
                End Select

            Case Is = 104 '= "Notice Needs to be Printed
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print AVR"
                    Case 2 : TempString = "The Abandoned Vehicle Report needs to be printed/filed."
                    Case 3 : TempString = "The Abandoned Vehicle Report needs to be printed and fax/mailed, or filed on IVIPS."
                End Select

            Case Is = 105 '= "Pending Response from Notice
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending AVR"
                    Case 2 : TempString = "Pending a response to the AVR"
                    Case 3 : TempString = "Pending a response to the Abandoned Vehicle Report"
                End Select

            Case Is = 106 '= "Notice Needs to be Printed
                Select Case VerboseLevel
                    Case 1 : TempString = "*Print NOCAS"
                    Case 2 : TempString = "Need to print the Notice of Custody and Sale report."
                    Case 3 : TempString = "AVR has been returned, now you need to print the Notice of Custody and Sale report."
                End Select

            Case Is = 107 '= "Pending Auction Date
                Select Case VerboseLevel
                    Case 1 : TempString = "*Auction Not Set"
                    Case 2 : TempString = "NOCAS has been sent, but no auction date has been set."
                    Case 3 : TempString = "NOCAS has been sent, but no auction date has been set."
                End Select

            Case Is = 108 '= "Pending On Notice of Auction"
                Select Case VerboseLevel
                    Case 1 : TempString = "Pending Auction"
                    Case 2 : TempString = "NOCAS has been sent, now pending the auction date."
                    Case 3 : TempString = "NOCAS has been sent, now pending the auction date or vehicle release."
                End Select

            Case Is = 109 '= "Auction is past due date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Auction Passed"
                    Case 2 : TempString = "The auction date has passed, but the vehicle is still in the inventory."
                    Case 3 : TempString = "The auction date has passed, but the vehicle is still in the inventory."
                End Select

            Case Is = 110 '= "Release date set"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Release Date Set"
                    Case 2 : TempString = "The release date has been set, but the vehicle is still in the inventory."
                    Case 3 : TempString = "The release date has been set, but the vehicle is still in the inventory."
                End Select

            Case Is = 111 '= "Sold at Auction and out of inventory past auction date"
                Select Case VerboseLevel
                    Case 1 : TempString = "Auctioned"
                    Case 2 : TempString = "Vehcile has been sold at auction and released from the inventory."
                    Case 3 : TempString = "Vehcile has been sold at auction and released from the inventory."
                End Select

            Case Is = 112 '= "Released"
                Select Case VerboseLevel
                    Case 1 : TempString = "Released"
                    Case 2 : TempString = "Vehicle has been released from the inventory."
                    Case 3 : TempString = "Vehicle has been released from the inventory."
                End Select

            Case Is = 113 '= "Missing release and auction date"
                Select Case VerboseLevel
                    Case 1 : TempString = "*Missing"
                    Case 2 : TempString = "Vehicle is marked as release with NO release or auction date set."
                    Case 3 : TempString = "Vehicle is marked as release with NO release or auction date set."
                End Select

        End Select

        If TempString = "" Then Return "*Error 4"
        Return TempString

    End Function

    ''' <summary>
    ''' Holds the figures one print row produces; pcal_CoreInitialization fills them and the pcalc_
    ''' formatting functions read them. RowData, PropertyData and StateData_CA are the rows the
    ''' figures come from, and the Auction fields hold storage measured to the auction date.
    ''' </summary>
    Public Class pcalc_Core
        Public HoursWorked, TowingFee As Single
        Public StorageTime, StorageCharges As Single
        Public PickupCharges, DropCharges As Single
        Public LienAmount, LienNoTax As Single
        Public BalanceDue, BalanceDueNoTax As Single
        Public SurplusFunds As Single

        ''' <summary>
        ''' Typed row of the impound print query for the current record, read by nearly every pcalc_
        ''' formatting function.
        ''' </summary>
        Public RowData As DS_IMP_Print_Data.qry_IMPOUND_PRINT_DATARow
        Public PropertyData As DS_IMP_Print_Data.tbl_PROPERTYRow
        ''' <summary>
        ''' CA lien row matched by invoice number, or a blank unattached row when none matches.
        ''' </summary>
        Public StateData_CA As DS_IMP_Print_Data.tbl_LIEN_CARow

        ''' <summary>
        ''' Storage days and charge measured to the auction date by the state's _Auction function.
        ''' </summary>
        Public StorageTimeAuction As Single
        Public StorageChargesAuction As Single

    End Class

    ''' <summary>
    ''' Fills parCore from the row at parRowPosition. It clears the figures, picks the print row and
    ''' its matching property row (by agent name) and CA lien row (by invoice number), then computes
    ''' hours, tow fee, storage days and charges, tax, lien totals, balances and surplus. Returns
    ''' True when the figures were computed. Returns False when there are no rows or a step throws,
    ''' leaving whatever was assigned before the failure.
    ''' </summary>
    Friend Function pcal_CoreInitialization(ByRef parCore As pcalc_Core, parDS_IMP_Print_Data As DS_IMP_Print_Data, parRowPosition As Integer) As Boolean

        Try
            ' Reset
            parCore.RowData = Nothing
            ' Only these figures are reset here; PropertyData, StateData_CA, BalanceDueNoTax and
            ' the two auction fields are overwritten further down during a successful load.
            parCore.HoursWorked = 0
            parCore.TowingFee = 0
            parCore.StorageTime = 0
            parCore.StorageCharges = 0
            parCore.LienAmount = 0
            parCore.LienNoTax = 0
            parCore.BalanceDue = 0
            parCore.SurplusFunds = 0

            ' Load
            If parDS_IMP_Print_Data.qry_IMPOUND_PRINT_DATA.Count > 0 Then

                ' Prevent Row if Null
                If Not IsDBNull(parDS_IMP_Print_Data.qry_IMPOUND_PRINT_DATA(parRowPosition)) Then

                    ' A position outside the table throws, and the Catch turns that into False.
                    parCore.RowData = parDS_IMP_Print_Data.qry_IMPOUND_PRINT_DATA(parRowPosition)

                    ' If the typed row comes back as Nothing, a fresh row from the table's schema
                    ' stands in, so later field reads have a row to work on.
                    If IsNothing(parCore.RowData) Then
                        Dim rowForced = parDS_IMP_Print_Data.Tables("qry_IMPOUND_PRINT_DATA").NewRow
                        parCore.RowData = rowForced
                    End If

                    ' First property row whose name equals the print row's AGENT_NAME; under
                    ' Option Compare Text this = ignores case.
                    parCore.PropertyData = parDS_IMP_Print_Data.tbl_PROPERTY _
                        .Where(Function(x) x.PROPERTY_NAME = parDS_IMP_Print_Data.qry_IMPOUND_PRINT_DATA(parRowPosition).AGENT_NAME) _
                        .FirstOrDefault

                    If IsNothing(parCore.PropertyData) Then

                        Dim rowForced = parDS_IMP_Print_Data.Tables("tbl_PROPERTY").NewRow
                        parCore.PropertyData = rowForced

                    End If

                    ' The CA lien row is looked up by invoice number for every state, not only CA.
                    parCore.StateData_CA = parDS_IMP_Print_Data.tbl_LIEN_CA _
                        .Where(Function(x) x.CA_INVOICE_NUMBER = parDS_IMP_Print_Data.qry_IMPOUND_PRINT_DATA(parRowPosition).INVOICE_NUMBER) _
                        .FirstOrDefault

                    If IsNothing(parCore.StateData_CA) Then

                        ' Blank unattached row; the pcalc_CA helpers check its table's row count
                        ' before reading from it.
                        Dim rowForced = parDS_IMP_Print_Data.Tables("tbl_LIEN_CA").NewRow
                        parCore.StateData_CA = rowForced

                    End If

                    ' Calculate
                    parCore.HoursWorked = HoursWorked(parCore.RowData.IMPOUND_START,
                                                      parCore.RowData.IMPOUND_END,
                                                      parCore.RowData.AGENCY_FLAT)

                    ' The tow fee is the hourly rate times HoursWorked with the same arguments, so
                    ' the quarter-hour and minimum rules of HoursWorked carry into the fee.
                    parCore.TowingFee = pcalc_BaseTowingCharge(CSng(parCore.RowData.AGENCY_HOURLY_RATE),
                                                               parCore.RowData.IMPOUND_START,
                                                               parCore.RowData.IMPOUND_END,
                                                               parCore.RowData.AGENCY_FLAT)

                    ' The state picks the storage pair: CA, FL, IN and TX measure from
                    ' IMPOUND_START, while WA and the default rule measure from IMPOUND_END.
                    Select Case StateName
                        Case "CA"
                            ' The fixed date literal passed as the INF1128 print date is later
                            ' than the sentinel, so CA caps here use the 60 and 120 limits.
                            ' FooBarDate receives the effective release date, and the auction call
                            ' below overwrites it.
                            parCore.StorageTime = CA_StorageTime(parCore.RowData.INVOICE_NUMBER _
                                                                , parCore.RowData.IMPOUND_START _
                                                                , parCore.RowData.SALVAGE_VALUE _
                                                                , #1/1/2001# _
                                                                , parCore.RowData.REMOVE_STORAGE _
                                                                , parCore.RowData.RELEASE_DATE _
                                                                , parCore.RowData.AUCTION_DATE _
                                                                , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                , False _
                                                                , FooBarDate)

                            parCore.StorageTimeAuction = CA_StorageTime_Auction(parCore.RowData.INVOICE_NUMBER _
                                                                               , parCore.RowData.IMPOUND_START _
                                                                               , parCore.RowData.SALVAGE_VALUE _
                                                                               , #1/1/2001# _
                                                                               , parCore.RowData.REMOVE_STORAGE _
                                                                               , parCore.RowData.RELEASE_DATE _
                                                                               , parCore.RowData.AUCTION_DATE _
                                                                               , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                               , False _
                                                                               , FooBarDate)

                        Case "FL"
                            parCore.StorageTime = FL_StorageTime(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_START _
                                                                 , parCore.RowData.SALVAGE_VALUE _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                 , False _
                                                                 , FooBarDate)

                            parCore.StorageTimeAuction = FL_StorageTime_Auction(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_START _
                                                                 , parCore.RowData.SALVAGE_VALUE _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                 , False _
                                                                 , FooBarDate)
                        Case "IN"
                            parCore.StorageTime = IN_StorageTime(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_START _
                                                                 , parCore.RowData.SALVAGE_VALUE _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                 , False _
                                                                 , FooBarDate)

                            parCore.StorageTimeAuction = IN_StorageTime_Auction(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_START _
                                                                 , parCore.RowData.SALVAGE_VALUE _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                 , False _
                                                                 , FooBarDate)
                        Case "TX"
                            parCore.StorageTime = TX_StorageTime(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_START _
                                                                 , parCore.RowData.SALVAGE_VALUE _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                 , False _
                                                                 , FooBarDate)

                            parCore.StorageTimeAuction = TX_StorageTime_Auction(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_START _
                                                                 , parCore.RowData.SALVAGE_VALUE _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , parCore.RowData.VEHICLE_LICENSE_STATE _
                                                                 , False _
                                                                 , FooBarDate)

                        ' WA also passes AVR_RETURNED and NO_STORAGE_LIMIT, which drive the 15-day
                        ' post-AVR limit.
                        Case "WA"
                            parCore.StorageTime = WA_StorageTime(
                                parCore.RowData.INVOICE_NUMBER _
                      , parCore.RowData.IMPOUND_END _
                      , parCore.RowData.AVR_RETURNED _
                      , parCore.RowData.REMOVE_STORAGE _
                      , parCore.RowData.RELEASE_DATE _
                      , parCore.RowData.AUCTION_DATE _
                      , parCore.RowData.NO_STORAGE_LIMIT _
                      , False _
                      , FooBarDate)

                            parCore.StorageTimeAuction = WA_StorageTime_Auction(
                                 parCore.RowData.INVOICE_NUMBER _
                      , parCore.RowData.IMPOUND_END _
                      , parCore.RowData.AVR_RETURNED _
                      , parCore.RowData.REMOVE_STORAGE _
                      , parCore.RowData.RELEASE_DATE _
                      , parCore.RowData.AUCTION_DATE _
                      , parCore.RowData.NO_STORAGE_LIMIT _
                      , False _
                      , FooBarDate)

                        Case Else

                            parCore.StorageTime = Default_StorageTime(parCore.RowData.INVOICE_NUMBER _
                                                                          , parCore.RowData.IMPOUND_END _
                                                                          , parCore.RowData.REMOVE_STORAGE _
                                                                          , parCore.RowData.RELEASE_DATE _
                                                                          , parCore.RowData.AUCTION_DATE _
                                                                          , False _
                                                                          , FooBarDate)

                            parCore.StorageTimeAuction = Default_StorageTime_Auction(parCore.RowData.INVOICE_NUMBER _
                                                                 , parCore.RowData.IMPOUND_END _
                                                                 , parCore.RowData.REMOVE_STORAGE _
                                                                 , parCore.RowData.RELEASE_DATE _
                                                                 , parCore.RowData.AUCTION_DATE _
                                                                 , False _
                                                                 , FooBarDate)

                    End Select


                    ' Both charges go through StorageDue, so the IN caps apply to each;
                    ' IMPOUND_END is passed where a string is expected and parsed back inside.
                    parCore.StorageCharges = StorageDue(parCore.StorageTime,
                                                        CDbl(parCore.RowData.AGENCY_DAILY_RATE),
                                                        parCore.RowData.IMPOUND_END)

                    parCore.StorageChargesAuction = StorageDue(parCore.StorageTimeAuction,
                                                               CDbl(parCore.RowData.AGENCY_DAILY_RATE),
                                                               parCore.RowData.IMPOUND_END)


                    Dim TempData As Single
                    ' Tax is the stored TOTAL_TAX plus TAX_RATE percent of the tow fee, storage
                    ' and mileage. With rate 8, tow 100, storage 50, no mileage and TOTAL_TAX 2,
                    ' that is 2 + 8 + 4 = 14.
                    TempData = CSng(parCore.RowData.TOTAL_TAX)
                    TempData += parCore.TowingFee * (parCore.RowData.TAX_RATE / 100)
                    TempData += parCore.StorageCharges * (parCore.RowData.TAX_RATE / 100)
                    ' Mileage is pickup rate times pickup distance plus drop rate times drop
                    ' distance, for example 3.5 x 10 + 3.5 x 4 = 49.
                    TempData += (CSng(parCore.RowData.PICKUP_RATE) * parCore.RowData.PICKUP_DISTANCE + CSng(parCore.RowData.DROP_RATE) * parCore.RowData.DROP_DISTANCE) * (parCore.RowData.TAX_RATE / 100)

                    ' TOTAL_CHARGE fills the Charges slot, and the mileage expression is computed
                    ' again here and in the next call rather than stored.
                    parCore.LienAmount = CSng(AmountOfLien(parCore.RowData.TOTAL_CHARGE,
                                                           TempData,
                                                           CDbl(parCore.TowingFee),
                                                           CDbl(parCore.StorageCharges),
                                                           CSng(parCore.RowData.PICKUP_RATE) * parCore.RowData.PICKUP_DISTANCE + CSng(parCore.RowData.DROP_RATE) * parCore.RowData.DROP_DISTANCE,
                                                           CDbl(parCore.RowData.TAX_RATE)))


                    parCore.LienNoTax = CSng(AmountOfLienNoTax(parCore.RowData.TOTAL_CHARGE,
                                                               CDbl(parCore.TowingFee),
                                                               CDbl(parCore.StorageCharges),
                                                               CSng(parCore.RowData.PICKUP_RATE) * parCore.RowData.PICKUP_DISTANCE + CSng(parCore.RowData.DROP_RATE) * parCore.RowData.DROP_DISTANCE,
                                                               CDbl(parCore.RowData.TAX_RATE)))


                    ' COLLECTIONS is passed as the discount, so the balance is lien minus payments
                    ' minus collections, each rounded to cents first.
                    parCore.BalanceDue = BalanceDue(parCore.LienAmount,
                                                    parCore.RowData.PAYMENTS_TOTAL,
                                                    parCore.RowData.COLLECTIONS)


                    parCore.BalanceDueNoTax = BalanceDue(parCore.LienNoTax,
                                                        CSng(parCore.RowData.PAYMENTS_TOTAL),
                                                        CSng(parCore.RowData.COLLECTIONS))

                    ' Surplus exists when the base payment exceeds the untaxed lien: a base of
                    ' 1200 against a lien of 950 gives 250.
                    If parCore.LienNoTax < CSng(parCore.RowData.PAYMENT_BASE_AMOUNT) Then
                        parCore.SurplusFunds = CSng(parCore.RowData.PAYMENT_BASE_AMOUNT) - parCore.LienNoTax
                    Else
                        parCore.SurplusFunds = FormatCurrency("0")
                    End If

                    Return True
                End If
            End If

            ' Reached when the print table is empty or the entry at the position is DBNull.
            Return False
        Catch ex As Exception
            ' Any exception, such as reading a null field through a typed property or a bad row
            ' position, ends the load with False.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' First space-separated word of parAuctionName; a value with no spaces comes back whole.
    ''' </summary>
    Friend Function pcalc_AuctionFirstName(ByVal parAuctionName As String) As String
        Dim values As String() = Split(parAuctionName, " ")
        If values.Count > 0 Then
            Return values(0)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Second space-separated word, not the last one: three words return the middle word, and a
    ''' double space between words yields an empty string.
    ''' </summary>
    Friend Function pcalc_AuctionLastName(ByVal parAuctionName As String) As String
        Dim values As String() = Split(parAuctionName, " ")
        If values.Count > 1 Then
            Return values(1)
        Else
            Return ""
        End If
    End Function

    Friend Function pcalc_BaseTowingCharge(
        ByVal parBaseRate As Single,
        ByVal parStartTime As Date,
        ByVal parEndTime As Date,
        ByVal parSwapAgencyRateType As Boolean) As Single

        ' Rate times billable hours: rate 120 with a 135-minute WA tow (flag False) gives 120 x
        ' 2.25 = 270.
        Return parBaseRate * HoursWorked(parStartTime, parEndTime, parSwapAgencyRateType)

    End Function

    ''' <summary>
    ''' Area-code part of COMPANY_PHONE. For values longer than 8 characters, brackets are removed,
    ''' ends trimmed, spaces turned into dashes and the first three characters kept, so "(AAA)
    ''' BBB-CCCC" gives "AAA". A null value, "." or 8 characters or fewer give an empty string.
    ''' </summary>
    Friend Function pcalc_PHONE_PREFIX(ByVal parPCore As pcalc_Core) As String

        If Not IsDBNull(parPCore.RowData.Item("COMPANY_PHONE")) AndAlso parPCore.RowData.COMPANY_PHONE <> "." Then

            If parPCore.RowData.COMPANY_PHONE.Length > 8 Then
                Return Left(parPCore.RowData.COMPANY_PHONE.Replace("(", "").Replace(")", "").Trim.Replace(" ", "-"), 3)
            Else
                Return ""
            End If

        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Local part of COMPANY_PHONE: the last 8 characters, so "(AAA) BBB-CCCC" gives "BBB-CCCC".
    ''' Shorter values come back whole, and a null value or "." gives "-".
    ''' </summary>
    Friend Function pcalc_PHONE_BASE(ByVal parPCore As pcalc_Core) As String

        If Not IsDBNull(parPCore.RowData.Item("COMPANY_PHONE")) AndAlso parPCore.RowData.COMPANY_PHONE <> "." Then

            If parPCore.RowData.COMPANY_PHONE.Length > 8 Then

                Return Right(parPCore.RowData.COMPANY_PHONE, 8)

            Else
                Return parPCore.RowData.COMPANY_PHONE
            End If

        Else

            Return "-"
        End If

    End Function

    ''' <summary>
    ''' True before 12:00 on the same day; noon itself counts as PM in pcalc_IsPM.
    ''' </summary>
    Friend Function pcalc_IsAM(ByVal parDate As DateTime) As Boolean
        Return (parDate < New DateTime(parDate.Year, parDate.Month, parDate.Day, 12, 0, 0))
    End Function

    Friend Function pcalc_IsPM(ByVal parDate As DateTime) As Boolean
        Return Not (parDate < New DateTime(parDate.Year, parDate.Month, parDate.Day, 12, 0, 0))
    End Function


    ''' <summary>
    ''' Half CA lien fee: 35 below a salvage value of 4000, and 50 at 4000 and above.
    ''' </summary>
    Friend Function pcalc_CALienFeeHalf(ByVal parSalvageValue As Single) As Single
        If parSalvageValue < 4000 Then Return 35 Else Return 50
    End Function

    ''' <summary>
    ''' Full CA lien fee: 70 below a salvage value of 4000, and 100 at 4000 and above.
    ''' </summary>
    Friend Function pcalc_CALienFeeFull(ByVal parSalvageValue As Single) As Single
        If parSalvageValue < 4000 Then Return 70 Else Return 100
    End Function

    ''' <summary>
    ''' Total charge with the full or half lien fee taken out, floored at 0. A total of 150 and a
    ''' value of 3000 give 80 with the full fee and 115 with the half fee; a total of 60 with the
    ''' full fee gives 0.
    ''' </summary>
    Friend Function pcalc_CATotalChargeNoLien(ByVal parTotalCharge As Single, ByVal parSalvageValue As Single, ByVal parIsFull As Boolean) As Single
        If parIsFull Then
            If parTotalCharge >= pcalc_CALienFeeFull(parSalvageValue) Then
                Return parTotalCharge - pcalc_CALienFeeFull(parSalvageValue)
            Else
                Return 0
            End If
        Else
            If parTotalCharge >= pcalc_CALienFeeHalf(parSalvageValue) Then
                Return parTotalCharge - pcalc_CALienFeeHalf(parSalvageValue)
            Else
                Return 0
            End If
        End If
    End Function

    Friend Function pcalc_CAOppositionCourt(ByVal parPCore As pcalc_Core) As Boolean

        ' A DataRow object is not DBNull, so this test passes whenever StateData_CA holds a row;
        ' the row-count test is what guards the blank case.
        If Not IsDBNull(parPCore.StateData_CA) Then
            If parPCore.StateData_CA.Table.Rows.Count > 0 Then
                Return parPCore.StateData_CA.CA_OPP_CLEAR_COURT
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Court name when the opposition was cleared by court: COURT_NAME from the print row, or "-"
    ''' when it is null or ".". Returns "" when the opposition was not cleared by court or no CA
    ''' lien rows are loaded.
    ''' </summary>
    Friend Function pcalc_CAOppositionCourtName(ByVal parPCore As pcalc_Core) As String

        If Not IsDBNull(parPCore.StateData_CA) Then
            If parPCore.StateData_CA.Table.Rows.Count > 0 Then
                If parPCore.StateData_CA.CA_OPP_CLEAR_COURT Then
                    If Not IsDBNull(parPCore.RowData.Item("COURT_NAME")) AndAlso parPCore.RowData.COURT_NAME <> "." Then
                        Return parPCore.RowData.COURT_NAME.ToString
                    Else
                        Return "-"
                    End If
                Else
                    Return ""
                End If
            End If
        End If

        Return ""

    End Function

    ''' <summary>
    ''' Release flag from the CA lien row, or False when no CA lien rows are loaded.
    ''' </summary>
    Friend Function pcalc_CAOppositionRelease(ByVal parPCore As pcalc_Core) As Boolean

        If Not IsDBNull(parPCore.StateData_CA) Then
            If parPCore.StateData_CA.Table.Rows.Count > 0 Then
                Return parPCore.StateData_CA.CA_OPP_CLEAR_RELEASE
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' CVC22851 flag from the CA lien row, or False when no CA lien rows are loaded.
    ''' </summary>
    Friend Function pcalc_CAOppositionNoService(ByVal parPCore As pcalc_Core) As Boolean

        If Not IsDBNull(parPCore.StateData_CA) Then
            If parPCore.StateData_CA.Table.Rows.Count > 0 Then
                Return parPCore.StateData_CA.CA_OPP_CLEAR_CVC22851
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' True when the CA lien row shows no opposition and CA_DMV_RECORD is False; False otherwise or
    ''' when no CA lien rows are loaded.
    ''' </summary>
    Friend Function pcalc_CANoOpposition(ByVal parPCore As pcalc_Core) As Boolean

        If Not IsDBNull(parPCore.StateData_CA) Then
            If parPCore.StateData_CA.Table.Rows.Count > 0 Then
                If parPCore.StateData_CA.CA_OPPOSITION = False And parPCore.StateData_CA.CA_DMV_RECORD = False Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' True when there is no opposition and CA_DMV_RECORD is True; together with
    ''' pcalc_CANoOpposition it splits the no-opposition case by that flag.
    ''' </summary>
    Friend Function pcalc_CANoRecord(ByVal parPCore As pcalc_Core) As Boolean

        If Not IsDBNull(parPCore.StateData_CA) Then
            If parPCore.StateData_CA.Table.Rows.Count > 0 Then
                If parPCore.StateData_CA.CA_OPPOSITION = False And parPCore.StateData_CA.CA_DMV_RECORD = True Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' CA towing line as currency text: tow fee plus TOTAL_CHARGE, with the full lien fee taken out
    ''' when the charge exceeds it. Tow fee 270, charge 150 and value 3000 give 270 + 150 - 70 =
    ''' 350. A charge of 70 or less, or a null SALVAGE_VALUE, keeps the fee in.
    ''' </summary>
    Friend Function pcalc_TOWING_FEES_CA(ByVal parPCore As pcalc_Core) As String

        If Not IsDBNull(parPCore.RowData.Item("SALVAGE_VALUE")) Then

            Dim TempData_FullLienFee As Single

            ' SALVAGE_VALUE goes through text and an implicit conversion to Single for the fee
            ' lookup.
            TempData_FullLienFee = pcalc_CALienFeeFull(parPCore.RowData.Item("SALVAGE_VALUE").ToString)

            If parPCore.RowData.TOTAL_CHARGE > TempData_FullLienFee Then

                Return (parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE - TempData_FullLienFee).ToString("c")

            Else

                Return (parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE).ToString("c")

            End If

        Else

            Return (parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE).ToString("c")

        End If

    End Function

    ''' <summary>
    ''' Auction-time storage charge formatted as currency in the current culture.
    ''' </summary>
    Friend Function pcalc_STORAGE_CHARGES_CAAuction(ByVal parPCore As pcalc_Core) As String
        Return parPCore.StorageChargesAuction.ToString("c")
    End Function

    ''' <summary>
    ''' Full lien fee as currency, or "-" when SALVAGE_VALUE is null.
    ''' </summary>
    Friend Function pcalc_LIEN_FEE_Full(ByVal parPCore As pcalc_Core) As String

        If Not IsDBNull(parPCore.RowData.Item("SALVAGE_VALUE")) Then

            Return pcalc_CALienFeeFull(parPCore.RowData.Item("SALVAGE_VALUE").ToString).ToString("c")

        Else

            Return "-"

        End If

    End Function

    ''' <summary>
    ''' CA lien total: the tow-and-charge amount, less the fee when the charge exceeds it, plus
    ''' auction storage, with the full lien fee added back. Tow 270, charge 150, value 3000 and
    ''' auction storage 300 give 350 + 300 + 70 = 720. A null SALVAGE_VALUE leaves the fee at 0.
    ''' </summary>
    Friend Function pcalc_TOTAL_LIEN_CA(ByVal parPCore As pcalc_Core) As String

        Dim TempData_TotalTowAndStorage As Single = 0
        Dim TempData_FullLienFee As Single

        If Not IsDBNull(parPCore.RowData.Item("SALVAGE_VALUE")) Then

            TempData_FullLienFee = pcalc_CALienFeeFull(parPCore.RowData.Item("SALVAGE_VALUE").ToString)

            If parPCore.RowData.TOTAL_CHARGE > TempData_FullLienFee Then

                TempData_TotalTowAndStorage = (parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE) - TempData_FullLienFee

            Else

                TempData_TotalTowAndStorage = (parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE)

            End If

        Else

            TempData_TotalTowAndStorage = parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE

        End If

        ' Adding the fee back gives tow fee plus charge plus storage when the charge exceeds the
        ' fee, and tow fee plus charge plus storage plus fee when it does not.
        Return (TempData_TotalTowAndStorage + parPCore.StorageChargesAuction + TempData_FullLienFee).ToString("c")

    End Function

    ''' <summary>
    ''' Same total as pcalc_TOTAL_LIEN_CA less PAYMENT_BASE_AMOUNT: the 720 example with a base
    ''' payment of 500 gives 220. The result can be negative and then appears in the culture's
    ''' negative currency format.
    ''' </summary>
    Friend Function pcalc_TOTAL_BALANCE_CA(ByVal parPCore As pcalc_Core) As String

        Dim TempData_TotalTowAndStorage As Single = 0
        Dim TempData_FullLienFee As Single
        Dim TempData_TotalLienFees As Single

        If Not IsDBNull(parPCore.RowData.Item("SALVAGE_VALUE")) Then

            TempData_FullLienFee = pcalc_CALienFeeFull(parPCore.RowData.Item("SALVAGE_VALUE").ToString)

            If parPCore.RowData.TOTAL_CHARGE > TempData_FullLienFee Then

                TempData_TotalTowAndStorage = parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE - TempData_FullLienFee

            Else

                TempData_TotalTowAndStorage = (parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE)

            End If

        Else

            TempData_TotalTowAndStorage = parPCore.TowingFee + parPCore.RowData.TOTAL_CHARGE

        End If

        TempData_TotalLienFees = TempData_TotalTowAndStorage + parPCore.StorageChargesAuction + TempData_FullLienFee

        Return (TempData_TotalLienFees - CSng(parPCore.RowData.PAYMENT_BASE_AMOUNT)).ToString("c")

    End Function


End Module
