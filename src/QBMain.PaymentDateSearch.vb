' Fills the payment list with impound and transport payments whose payment date falls in the
' picked range. The click handler turns both date pickers into yyyymmdd strings and builds a WHERE
' clause suited to the database type. It passes that clause to each table loader, then copies
' every loaded row into the list view. A shared process counter and WorkingBit flag bracket the
' work: only the first overlapping caller starts the ClassXProcessing progress display, and only
' the last one to finish clears the flag.
Option Strict Off
Option Explicit On

Partial Public Class QBMain
    Inherits System.Windows.Forms.Form


    Private Sub PMTbtnDateSearch_Click(sender As Object, e As EventArgs) Handles PMTbtnDateSearch.Click
        'Perform search based on specified dates
        AppendSB("Searching for payments from " & PMTdtpDateFrom.Text & " to " & PMTdtpDateTo.Text)

        'Start processing thread
        WorkingBit = True
        ' The counter is raised before the check below, so a search started while another is
        ' running sees a count above 1 and starts no second processing thread.
        XProcessCount += 1
        Dim xReturn As New ClassXProcessing(10)

        ' Clamping to 1 also recovers if the counter had drifted below zero.
        If XProcessCount <= 1 Then
            'This is the only processing thread
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xReturn.Start()
        End If

        Try

        ' DatePart returns a number that is stored as text under Option Strict Off, so the
        ' comparisons below convert it back.
        Dim XDateFrom_Day As String = DatePart(DateInterval.Day, PMTdtpDateFrom.Value)
        Dim XDateFrom_Month As String = DatePart(DateInterval.Month, PMTdtpDateFrom.Value)
        Dim XDateFrom_Year As String = DatePart(DateInterval.Year, PMTdtpDateFrom.Value)
        Dim XDateTo_Day As String = DatePart(DateInterval.Day, PMTdtpDateTo.Value)
        Dim XDateTo_Month As String = DatePart(DateInterval.Month, PMTdtpDateTo.Value)
        Dim XDateTo_Year As String = DatePart(DateInterval.Year, PMTdtpDateTo.Value)

        ' Zero padding gives each part a fixed width so the joined string sorts in date order; 5
        ' March 2024 becomes "20240305", whereas unpadded "202435" would compare wrongly.
        If XDateFrom_Day < 10 Then XDateFrom_Day = "0" & XDateFrom_Day
        If XDateFrom_Month < 10 Then XDateFrom_Month = "0" & XDateFrom_Month
        If XDateTo_Day < 10 Then XDateTo_Day = "0" & XDateTo_Day
        If XDateTo_Month < 10 Then XDateTo_Month = "0" & XDateTo_Month


        ' Both loops index items by a counter starting at 0, so the list must be empty first.
        PMTlvwPaymentList.Items.Clear()

        Dim XCount As Integer = 0
        Dim XCount2 As Integer
        Dim XCount3 As Integer

        Select Case SQL_DatabaseType
            ' Access rebuilds yyyymmdd text from the stored date, so BETWEEN compares strings and
            ' includes both end days.
            Case "MDE"
                'Access
                Load_tbl_PAYMENTS_IMPOUND(" WHERE " & _
                    "(FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & XDateFrom_Year & XDateFrom_Month & XDateFrom_Day & "' AND '" & XDateTo_Year & XDateTo_Month & XDateTo_Day & "' ORDER BY INVOICE_NUMBER")
            ' Style 112 yields yyyymmdd and drops the time, so payments late on the last day still
            ' match.
            Case "SQL"
                'SQL
                Load_tbl_PAYMENTS_IMPOUND(" WHERE " & _
                    "(CONVERT(VARCHAR, PAYMENT_DATE, 112)) BETWEEN '" & XDateFrom_Year & XDateFrom_Month & XDateFrom_Day & "' AND '" & XDateTo_Year & XDateTo_Month & XDateTo_Day & "' ORDER BY INVOICE_NUMBER")
            Case Else
                'Some other database - probably Access again
                Load_tbl_PAYMENTS_IMPOUND(" WHERE " & _
                    "(FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & XDateFrom_Year & XDateFrom_Month & XDateFrom_Day & "' AND '" & XDateTo_Year & XDateTo_Month & XDateTo_Day & "' ORDER BY INVOICE_NUMBER")
        End Select

        XCount2 = 0
        ' Row count comes from the binding manager over the table the loader just filled.
        XCount3 = Me.BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count

        AppendSB(XCount3.ToString & " impound payments found. Loading into export list...")

        ' Progress is sized to the row count plus 2, restarting at 1 for this table.
        SplashProgressMax = (XCount3 + 2)
        SplashProgress = 1

        'Load all impound payments into temporary listview
        Do While XCount2 < XCount3

            ' XCount2 indexes table rows, while XCount indexes list items and keeps counting
            ' across both loops, pointing at the item just added.
            PMTlvwPaymentList.Items.Add(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(XCount2).PAYMENT_ID.ToString)
            PMTlvwPaymentList.Items(XCount).SubItems.Add("I")
            PMTlvwPaymentList.Items(XCount).SubItems.Add(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(XCount2).INVOICE_NUMBER.ToString)
            PMTlvwPaymentList.Items(XCount).SubItems.Add(Format(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(XCount2).PAYMENT_DATE, "MM/dd/yy"))
            ' The amount column shows base plus tax as currency, e.g. 100.00 + 8.25 shows as
            ' $108.25 in a US culture.
            PMTlvwPaymentList.Items(XCount).SubItems.Add(FormatCurrency(Decimal.Add(DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(XCount2).PAYMENT_BASE_AMOUNT, DS_tbl_PAYMENTS_IMPOUND1.tbl_PAYMENTS_IMPOUND(XCount2).PAYMENT_TAX_PAID)))
            XCount2 += 1
            XCount += 1
            SplashProgress += 1

        Loop

        ' The transport table uses the same date filter and ordering as the impound table.
        Select Case SQL_DatabaseType
            Case "MDE"
                'Access
                Load_tbl_PAYMENTS_TRANSPORT(" WHERE " & _
                    "(FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & XDateFrom_Year & XDateFrom_Month & XDateFrom_Day & "' AND '" & XDateTo_Year & XDateTo_Month & XDateTo_Day & "' ORDER BY INVOICE_NUMBER")
            Case "SQL"
                'SQL
                Load_tbl_PAYMENTS_TRANSPORT(" WHERE " & _
                    "(CONVERT(VARCHAR, PAYMENT_DATE, 112)) BETWEEN '" & XDateFrom_Year & XDateFrom_Month & XDateFrom_Day & "' AND '" & XDateTo_Year & XDateTo_Month & XDateTo_Day & "' ORDER BY INVOICE_NUMBER")
            Case Else
                'Some other database - probably Access again
                Load_tbl_PAYMENTS_TRANSPORT(" WHERE " & _
                    "(FORMAT(YEAR(PAYMENT_DATE), '000#') & FORMAT(MONTH(PAYMENT_DATE), '0#') & FORMAT(DAY(PAYMENT_DATE), '0#')) BETWEEN '" & XDateFrom_Year & XDateFrom_Month & XDateFrom_Day & "' AND '" & XDateTo_Year & XDateTo_Month & XDateTo_Day & "' ORDER BY INVOICE_NUMBER")
        End Select

        ' XCount is not reset, so transport items are appended after the impound items.
        XCount2 = 0 'Now reset to 0
        XCount3 = Me.BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count

        AppendSB(XCount3.ToString & " transport payments found. Loading into export list...")

        SplashProgressMax = (XCount3 + 2)
        SplashProgress = 1

        'Load all transport payments into temporary listview
        Do While XCount2 < XCount3

            PMTlvwPaymentList.Items.Add(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(XCount2).PAYMENT_ID.ToString)
            ' "T" marks transport rows, in contrast to "I" for impound, since both share one list.
            PMTlvwPaymentList.Items(XCount).SubItems.Add("T")
            PMTlvwPaymentList.Items(XCount).SubItems.Add(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(XCount2).INVOICE_NUMBER.ToString)
            PMTlvwPaymentList.Items(XCount).SubItems.Add(Format(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(XCount2).PAYMENT_DATE, "MM/dd/yy"))
            PMTlvwPaymentList.Items(XCount).SubItems.Add(FormatCurrency(Decimal.Add(DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(XCount2).PAYMENT_BASE_AMOUNT, DS_tbl_PAYMENTS_TRANSPORT1.tbl_PAYMENTS_TRANSPORT(XCount2).PAYMENT_TAX_PAID)))
            XCount2 += 1
            XCount += 1
            SplashProgress += 1

        Loop

        AppendSB("Load complete!")
        LogGSB()

        Finally
        'End processing thread - back to normal
        XProcessCount -= 1
        ' Finally runs even when loading fails, so the counter always drops; only when no
        ' processing remains is WorkingBit cleared.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xReturn = Nothing
            GC.Collect()
        End If
        End Try


    End Sub

End Class
