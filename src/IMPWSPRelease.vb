' Lets the user choose an agency and a date range, then prints the matching impound records
' through a shared print viewer. On load, it points the connection at the configured database,
' fills the agency dataset that feeds the combo box, and disables printing when security is active
' without print rights. Printing passes its settings to PRINT_VIEW through shared variables rather
' than arguments, so all of them must be set before the dialog is shown. A record qualifies when
' its release date or its auction date falls in the range and its agency name matches.
Public Partial Class IMPWSPRelease

    Private Sub IMPWSPRelease_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The flag is raised while the form initializes and lowered at the end of Load. A failed
        ' fill does not skip the lowering, because the error is caught.
        SubFormLoading = True

        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        Try
            ' A fill failure is logged and shown but does not stop the load, so the lists still
            ' bind against whatever the dataset holds.
            OleDbDataAdapter1.Fill(DS_Agency_Info1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay True only while the modal error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        BindLists(Me)
        If Security_Activate = True Then
            If Security_Print = False Then
                btnPrint.Enabled = False
            End If
        End If

        SubFormLoading = False

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim sMonth As String
        Dim sDay As String
        Dim sYear As String
        Dim eMonth As String
        Dim eDay As String
        Dim eYear As String
        Dim psSQLWhereClause As String

        sDay = DatePart(DateInterval.Day, DateTimePicker1.Value)
        sMonth = DatePart(DateInterval.Month, DateTimePicker1.Value)
        sYear = DatePart(DateInterval.Year, DateTimePicker1.Value)

        eDay = DatePart(DateInterval.Day, DateTimePicker2.Value)
        eMonth = DatePart(DateInterval.Month, DateTimePicker2.Value)
        eYear = DatePart(DateInterval.Year, DateTimePicker2.Value)

        ' Day and month are padded to two digits so the yyyymmdd keys compare correctly as text.
        ' For example, day 5 becomes 05 while month 11 stays 11, so 05 sorts before 11. The year
        ' is not padded, so it must already have four digits.
        If sDay < 10 Then
            sDay = "0" & sDay
        End If
        If sMonth < 10 Then
            sMonth = "0" & sMonth
        End If

        If eDay < 10 Then
            eDay = "0" & eDay
        End If
        If eMonth < 10 Then
            eMonth = "0" & eMonth
        End If

        psSQLWhereClause = PrintReleaseRangeSQL(sDay, sMonth, sYear, eDay, eMonth, eYear)

        Dim PrntView As PRINT_VIEW

        PrintPrev = False
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = "CR_WA_WSPRF"
        ReportSource = "CR_WA_WSPRF.rpt"
        SQLWhereClause = ""

        ' Each branch compares the record dates as fixed-width yyyymmdd strings with BETWEEN,
        ' which includes both ends. SQL Server builds the key with CONVERT style 112, while the
        ' other engines build the same key with FORMAT. Single quotes in the agency name are
        ' doubled so the literal stays intact.
        Select Case SQL_DatabaseType
            Case Is = "MDE"
                SQLSelectClause = _
            "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & _
            " FROM qry_IMPOUND_PRINT_DATA " & _
            "WHERE (((FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) " & _
            "BETWEEN '" & sYear & sMonth & sDay & "' AND '" & eYear & eMonth & eDay & "') " & _
            "OR ((FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) " & _
            "BETWEEN '" & sYear & sMonth & sDay & "' AND '" & eYear & eMonth & eDay & "')) " & _
            "AND AGENCY_NAME = '" & Replace(cboAgencyCode.Text, "'", "''") & "' ORDER BY IMPOUND_END ASC"
            Case Is = "SQL"
                SQLSelectClause = _
            "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & _
            " FROM qry_IMPOUND_PRINT_DATA " & _
            "WHERE (((CONVERT(VARCHAR, RELEASE_DATE, 112)) " & _
            "BETWEEN '" & sYear & sMonth & sDay & "' AND '" & eYear & eMonth & eDay & "') " & _
            "OR ((CONVERT(VARCHAR, AUCTION_DATE, 112)) " & _
            "BETWEEN '" & sYear & sMonth & sDay & "' AND '" & eYear & eMonth & eDay & "')) " & _
            "AND AGENCY_NAME = '" & Replace(cboAgencyCode.Text, "'", "''") & "' ORDER BY IMPOUND_END ASC"
            Case Else
                SQLSelectClause = _
            "SELECT " & FieldList_qry_IMPOUND_PRINT_DATA() & _
            " FROM qry_IMPOUND_PRINT_DATA " & _
            "WHERE (((FORMAT(YEAR(RELEASE_DATE), '000#') & FORMAT(MONTH(RELEASE_DATE), '0#') & FORMAT(DAY(RELEASE_DATE), '0#')) " & _
            "BETWEEN '" & sYear & sMonth & sDay & "' AND '" & eYear & eMonth & eDay & "') " & _
            "OR ((FORMAT(YEAR(AUCTION_DATE), '000#') & FORMAT(MONTH(AUCTION_DATE), '0#') & FORMAT(DAY(AUCTION_DATE), '0#')) " & _
            "BETWEEN '" & sYear & sMonth & sDay & "' AND '" & eYear & eMonth & eDay & "')) " & _
            "AND AGENCY_NAME = '" & Replace(cboAgencyCode.Text, "'", "''") & "' ORDER BY IMPOUND_END ASC"
        End Select

        ' The viewer is shown modally, so this handler waits until it is closed.
        PrntView = New PRINT_VIEW()
        PrntView.ShowDialog(Me)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub IMPWSPRelease_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        SubFormLoading = True
    End Sub

End Class
